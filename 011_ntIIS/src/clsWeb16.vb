''' <summary>
''' Holds thirteen ASP-related settings for display in a property grid, grouped by Category into
''' behaviour, limit and session sections with Korean captions. Each member is a backing field plus
''' accessors, with no validation or change events. A1 alone has no setter and an initialised field,
''' so it stays fixed at True. A6 exposes an Integer field through a String property and relies on
''' Visual Basic's implicit conversions. The three time limits are kept as "hh:mm:ss" text that
''' nothing here parses.
''' </summary>
Public Class clsWeb16

#Region "클래스"

    ''' <summary>
    ''' Initialised to True and assigned nowhere else, so A1 returns True for the object's whole
    ''' life. Its ReadOnly(True) attribute matches the missing setter.
    ''' </summary>
    Private _B1 As Boolean = True
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("HTML 대체 사용")> _
    <System.ComponentModel.Description("요청 큐가 가득 찬 경우 ASP 동작을 제어합니다. True로 설정하면 ASP에서 파일 이름에 _asp가 추가된 HTML 파일을 검색하고 발견된 파일을 반환합니다. 예를 들어 요청된 .asp 파일의 이름이 Hello.asp인 경우 반환되는 .htm 파일의 이름은 Hello_asp.htm입니다.")> _
    Public ReadOnly Property A1() As Boolean
        Get
            Return _B1
        End Get
    End Property

    ''' <summary>
    ''' Starts False even though its DefaultValue names True, because the attribute does not
    ''' initialise the field.
    ''' </summary>
    Private _B2 As Boolean
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("구성 변경 시 다시 시작")> _
    <System.ComponentModel.Description("ASP 응용 프로그램을 자동으로 다시 시작될 수 있는지 여부를 결정합니다.")> _
    Public Property A2() As Boolean
        Get
            Return _B2
        End Get
        Set(ByVal value As Boolean)
            _B2 = value
        End Set
    End Property

    ''' <summary>
    ''' Short limits the locale ID to -32768 through 32767. Assigning a larger Integer such as 40000
    ''' throws an OverflowException during the implicit conversion to Short, before this field
    ''' changes.
    ''' </summary>
    Private _S3 As Short
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("0")> _
    <System.ComponentModel.Bindable(False)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("로캘 ID")> _
    <System.ComponentModel.Description("응용 프로그램의 기본 LCID(로캘 식별자)를 설정합니다. LCID는 날짜, 시간 및 통화 형식이 지정되는 방식을 정의합니다.")> _
    Public Property A3() As Short
        Get
            Return _S3
        End Get
        Set(ByVal value As Short)
            _S3 = value
        End Set
    End Property

    Private _B4 As Boolean
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("버퍼링 사용")> _
    <System.ComponentModel.Description("ASP 응용 프로그램의 출력을 버퍼링할지 여부를 지정합니다.")> _
    Public Property A4() As Boolean
        Get
            Return _B4
        End Get
        Set(ByVal value As Boolean)
            _B4 = value
        End Set
    End Property

    Private _B5 As Boolean
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("부모 경로 사용")> _
    <System.ComponentModel.Description("ASP 페이지에서 ...\ 표기법을 사용하여 현재 디렉터리의 상대 경로를 허용하거나 현재 디렉터리의 상위 경로를 허용할지 여부를 지정합니다.")> _
    Public Property A5() As Boolean
        Get
            Return _B5
        End Get
        Set(ByVal value As Boolean)
            _B5 = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer field sits behind a String property. The getter turns 0 into "0", and the setter
    ''' parses text, so "42" stores 42 and Nothing stores 0.
    ''' </summary>
    Private _i6 As Integer
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("0")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("코드 페이지")> _
    <System.ComponentModel.Description("ASP 응용 프로그램의 기본 코드 페이지를 지정합니다.")> _
    Public Property A6() As String
        Get
            Return _i6
        End Get
        Set(ByVal value As String)
            ' Text that is not a number, including an empty string, throws InvalidCastException
            ' from the implicit String-to-Integer conversion, and the field keeps its previous
            ' value.
            _i6 = value
        End Set
    End Property

    ''' <summary>
    ''' Script timeout kept as text. The default "00:01:30" reads as hours:minutes:seconds, which is
    ''' 90 seconds, but the setter stores any string without checking that format.
    ''' </summary>
    Private _S7 As String
    <System.ComponentModel.Category("제한 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("00:01:30")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("스크립트 시간 제한")> _
    <System.ComponentModel.Description("ASP 페이지에서 스크립트를 중지하고 Windows 이벤트 로그에 이벤트를 기록하기 전에 스크립트가 실행되도록 허용할 기본 시간을 지정합니다.")> _
    Public Property A7() As String
        Get
            Return _S7
        End Get
        Set(ByVal value As String)
            _S7 = value
        End Set
    End Property

    ''' <summary>
    ''' Request queue timeout in the same unparsed text form. The default "00:00:00" is zero time.
    ''' </summary>
    Private _S8 As String
    <System.ComponentModel.Category("제한 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("00:00:00")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("요청 큐 시간 제한")> _
    <System.ComponentModel.Description("ASP 스크립트 요청이 큐에 대기할 수 있는 시간을 지정합니다.")> _
    Public Property A8() As String
        Get
            Return _S8
        End Get
        Set(ByVal value As String)
            _S8 = value
        End Set
    End Property

    ''' <summary>
    ''' Long, so the byte limit can go past Integer range. The default 4194304 is 4 x 1024 x 1024
    ''' bytes, which is 4 MiB.
    ''' </summary>
    Private _L9 As Long
    <System.ComponentModel.Category("제한 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("4194304")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("응답 버퍼링 제한")> _
    <System.ComponentModel.Description("ASP 버퍼의 최대 크기를 설정합니다. 응답 버퍼링이 설정되어 있으면 이 속성이 ASP 페이지에서 플러시 전에 응답 버퍼에 쓸 수 있는 최대 바이트 수를 제어합니다.")> _
    Public Property A9() As Long
        Get
            Return _L9
        End Get
        Set(ByVal value As Long)
            _L9 = value
        End Set
    End Property

    ''' <summary>
    ''' The two session flags below start False regardless of their True defaults. Bindable(False)
    ''' marks them as not meant for data binding.
    ''' </summary>
    Private _B10 As Boolean
    <System.ComponentModel.Category("세션 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(False)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("보안 연결의 새 ID")> _
    <System.ComponentModel.Description("비보안 연결에서 보안 연결로 전환될 때 새 쿠키를 생성합니다.")> _
    Public Property A10() As Boolean
        Get
            Return _B10
        End Get
        Set(ByVal value As Boolean)
            _B10 = value
        End Set
    End Property

    Private _B11 As Boolean
    <System.ComponentModel.Category("세션 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(False)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("세션 상태 사용")> _
    <System.ComponentModel.Description("ASP 응용 프로그램에 대해 세션 상태가 지속되도록 합니다.")> _
    Public Property A11() As Boolean
        Get
            Return _B11
        End Get
        Set(ByVal value As Boolean)
            _B11 = value
        End Set
    End Property

    ''' <summary>
    ''' Session timeout as text. The default "00:20:00" is 20 minutes in the same hh:mm:ss form, and
    ''' nothing here parses or checks it.
    ''' </summary>
    Private _S12 As String
    <System.ComponentModel.Category("세션 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("00:20:00")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("시간 제한")> _
    <System.ComponentModel.Description("세션 개체와 관련된 요청이 마지막으로 발생한 후 세션 개체가 유지되는 시간을 지정합니다.")> _
    Public Property A12() As String
        Get
            Return _S12
        End Get
        Set(ByVal value As String)
            _S12 = value
        End Set
    End Property

    ''' <summary>
    ''' Long because the 4294967295 default exceeds Integer.MaxValue. Any Long, negative values
    ''' included, is stored unchanged.
    ''' </summary>
    Private _L13 As Long
    <System.ComponentModel.Category("세션 속성")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("4294967295")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("최대 세션")> _
    <System.ComponentModel.Description("IIS에서 허용할 최대 동시 세션 수를 지정합니다.")> _
    Public Property A13() As Long
        Get
            Return _L13
        End Get
        Set(ByVal value As Long)
            _L13 = value
        End Set
    End Property

#End Region

End Class
