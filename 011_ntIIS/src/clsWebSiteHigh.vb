''' <summary>
''' Holds twelve web-site settings for a property grid, split by Category into general, behaviour
''' and connection-limit groups with Korean captions and help text. Each property is an independent
''' field with a pass-through getter and setter, so values go in and out unchanged, with no
''' validation, conversion or change notification, in any order of calls. ID, bindings and name
''' carry ReadOnly(True), which locks them only in the designer, so code can still assign them.
''' Defaults declared by DefaultValue are not applied, and fields start at 0, False or Nothing.
''' </summary>
Public Class clsWebSiteHigh

#Region "클래스"

    ''' <summary>
    ''' The ID starts at 0. Duplicates and negative values are not rejected.
    ''' </summary>
    Private _i1 As Integer
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("0")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("ID")> _
    <System.ComponentModel.Description("[id] 사이트의 고유한 숫자 식별자입니다. 이 식별자는 로그 파일 및 추적 파일의 디렉터리 이름에 사용됩니다.")> _
    Public Property A1() As Integer
        Get
            Return _i1
        End Get
        Set(ByVal value As Integer)
            _i1 = value
        End Set
    End Property

    ''' <summary>
    ''' The binding is kept as one String. The default "http:*:80:" puts a protocol in front of the
    ''' colon-separated form that the FTP settings use in "*:21:", and nothing here splits the
    ''' parts.
    ''' </summary>
    Private _S2 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("http:*:80:")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("바인딩")> _
    <System.ComponentModel.Description("[bindings] HTTP 바인딩은 ip 주소, 포트 및 호스트 이름의 결합입니다. 여기서 ""호스트 이름""은 도메인 이름일 수 있습니다. HTTP.sys는 들어오는 요청을 IP/포트에서 수신합니다.")> _
    Public Property A2() As String
        Get
            Return _S2
        End Get
        Set(ByVal value As String)
            _S2 = value
        End Set
    End Property

    Private _S3 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("실제 경로")> _
    <System.ComponentModel.Description("[physicalPath] 가상 디렉터리의 콘텐츠에 대한 실제 경로입니다.")> _
    Public Property A3() As String
        Get
            Return _S3
        End Get
        Set(ByVal value As String)
            _S3 = value
        End Set
    End Property

    ''' <summary>
    ''' A single String covers what the description calls username and password. The class stores it
    ''' as given and does not split it into separate parts.
    ''' </summary>
    Private _S4 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("실제 경로 자격 증명")> _
    <System.ComponentModel.Description("[username, password] 가상 디렉터리의 실제 경로에 액세스 할 때 가장해야 하는 사용자 ID 자격 증명입니다.")> _
    Public Property A4() As String
        Get
            Return _S4
        End Get
        Set(ByVal value As String)
            _S4 = value
        End Set
    End Property

    ''' <summary>
    ''' The logon type is free text here, and nothing restricts it to a fixed set of values.
    ''' </summary>
    Private _S5 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("실제 경로 자격 증명 로그온 유형")> _
    <System.ComponentModel.Description("[logonmethod] LogonUser 호출을 통해 가장된 사용자 토큰을 얻어 가상 디렉터리의 실제 경로에 액세스하는 경우 수행할 로그온 작업 유형을 지정합니다.")> _
    Public Property A5() As String
        Get
            Return _S5
        End Get
        Set(ByVal value As String)
            _S5 = value
        End Set
    End Property

    ''' <summary>
    ''' Application pool name, stored verbatim. Empty text and Nothing are accepted.
    ''' </summary>
    Private _S6 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("응용 프로그램 풀")> _
    <System.ComponentModel.Description("[applicaonPool] 지정한 응용 프로그램 풀에서 실행되도록 이 응용 프로그램을 구성합니다.")> _
    Public Property A6() As String
        Get
            Return _S6
        End Get
        Set(ByVal value As String)
            _S6 = value
        End Set
    End Property

    Private _S7 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("이름")> _
    <System.ComponentModel.Description("[name] 사이트의 고유 이름입니다.")> _
    Public Property A7() As String
        Get
            Return _S7
        End Get
        Set(ByVal value As String)
            _S7 = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False although DefaultValue names True. The value changes only when a caller uses
    ''' this setter.
    ''' </summary>
    Private _B8 As Boolean
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("자동 시작")> _
    <System.ComponentModel.Description("[autoStart] True인 경우 웹 사이트 생성 시 또는 IIS 시작 시 웹 사이트가 시작됩니다. 웹 사이트가 시작되면 이 속성이 True로 설정되고 웹 사이트가 중지되면 이 속성이 False로 설정됩니다.")> _
    Public Property A8() As Boolean
        Get
            Return _B8
        End Get
        Set(ByVal value As Boolean)
            _B8 = value
        End Set
    End Property

    ''' <summary>
    ''' The protocols are kept as one String with the designer default "http". The class does not
    ''' check, split or normalise what is stored.
    ''' </summary>
    Private _S9 As String
    <System.ComponentModel.Category("동작")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("http")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("사용할 수 있는 프로토콜")> _
    <System.ComponentModel.Description("요청에서 응용 프로그램에 액세스하는 데 사용할 수 있는 프로토콜을 지정합니다. 기본값인 'http'를 설정하면 HTTP와 HTTPS 프로토콜을 모두 사용할 수 있습니다. 'https'를 지정해도 HTTP와 HTTPS를 모두 사용할 수 있습니다.")> _
    Public Property A9() As String
        Get
            Return _S9
        End Get
        Set(ByVal value As String)
            _S9 = value
        End Set
    End Property

    ''' <summary>
    ''' Connection timeout in seconds with a designer default of 120. The Integer has no lower
    ''' bound, so 0 or negatives pass through.
    ''' </summary>
    Private _i10 As Integer
    <System.ComponentModel.Category("연결 제한")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("120")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("연결 시간 제한(초)")> _
    <System.ComponentModel.Description("[connection Timeout] 연결을 끊기 전에 비활성 상태로 유지할 수 있는 시간(초) 입니다.")> _
    Public Property A10() As Integer
        Get
            Return _i10
        End Get
        Set(ByVal value As Integer)
            _i10 = value
        End Set
    End Property

    ''' <summary>
    ''' Long, so both -1, which the description names as unlimited, and the default 4294967295 fit.
    ''' 4294967295 is above Integer.MaxValue, 2147483647.
    ''' </summary>
    Private _L11 As Long
    <System.ComponentModel.Category("연결 제한")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("4294967295")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("최대 대역폭(바이트/초)")> _
    <System.ComponentModel.Description("[maxbandwidth] 웹 시이트 트래픽이 조절되는 최대 네트워크 대역폭입니다. 값이 -1이면 대역폭이 무제한 입니다.")> _
    Public Property A11() As Long
        Get
            Return _L11
        End Get
        Set(ByVal value As Long)
            _L11 = value
        End Set
    End Property

    ''' <summary>
    ''' The connection limit is a Long for the same reason. The default 4294967295 equals 2^32 - 1,
    ''' and the setter takes any Long without checking it against the bandwidth value above.
    ''' </summary>
    Private _L12 As Long
    <System.ComponentModel.Category("연결 제한")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("4294967295")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("최대 동시 연결")> _
    <System.ComponentModel.Description("[maxConnections] HTTP.sys에서 허용하는 최대 동시 연결 수입니다. 이 제한을 초과하는 연결에서는 ""서비스 사용할 수 없음"" 응답(기본적으로 HTTP 503 오류)이 나타납니다.")> _
    Public Property A12() As Long
        Get
            Return _L12
        End Get
        Set(ByVal value As Long)
            _L12 = value
        End Set
    End Property

#End Region

End Class
