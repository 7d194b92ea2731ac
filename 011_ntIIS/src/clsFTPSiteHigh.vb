''' <summary>
''' Holds one FTP site's settings as sixteen independent field-backed properties for a property grid
''' or data binding. The Category attributes sort them into general, connection and file-handling
''' groups, and DisplayName and Description supply the Korean captions and help text that a grid
''' shows instead of the names A1 to A16. No property validates, converts or raises a change event,
''' so a read returns exactly what was last assigned, and callers may set them in any order. The
''' ReadOnly attribute on ID, bindings and name only locks those rows in the designer grid, because
''' their public setters still let code fill them in. DefaultValue attributes assign nothing, so
''' every field starts at 0, False or Nothing until a setter runs.
''' </summary>
Public Class clsFTPSiteHigh

#Region "클래스"

    ''' <summary>
    ''' Backing field for the site ID. It is 0 on a new instance and changes only through the setter
    ''' of A1.
    ''' </summary>
    Private _i1 As Integer
    ''' <summary>
    ''' ReadOnly(True) only greys the row out in a PropertyGrid. The Set accessor below stays
    ''' public, so loading code can still assign the ID.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("0")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.DisplayName("ID")> _
    <System.ComponentModel.Description("[id] 사이트의 고유한 숫자 식별자입니다. 이 식별자는 로그 파일 및 추적 파일의 디렉터리 이름에 사용됩니다.")> _
    Public Property A1() As Integer
        Get
            Return _i1
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is stored, including 0 and negatives. Nothing here checks that the ID is
            ' positive or unique among sites.
            _i1 = value
        End Set
    End Property

    ''' <summary>
    ''' A new instance holds False here. The DefaultValue of "True" below only tells the designer
    ''' which value counts as the default, and it does not assign it.
    ''' </summary>
    Private _B2 As Boolean
    <System.ComponentModel.Description("[allowUTF8] UTF8 작업을 허용할지 여부를 지정합니다. 여기에는 UTF8 파일 이름이 포함됩니다.")> _
    <System.ComponentModel.DisplayName("UTF8 허용")> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.ReadOnly(False)> _
    Public Property A2() As Boolean
        Get
            Return _B2
        End Get
        Set(ByVal value As Boolean)
            _B2 = value
        End Set
    End Property

    ''' <summary>
    ''' The binding is kept as a single String. A value shaped like the default "*:21:" and text in
    ''' any other form are stored alike, because nothing here splits out address, port or host.
    ''' </summary>
    Private _S3 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("*:21:")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("바인딩")> _
    <System.ComponentModel.Description("[bindings] 바인딩은 ip 주소, 포트 및 호스트 이름의 결합입니다. 여기서 ""호스트 이름""은 도메인 이름일 수 있습니다. HTTP.sys는 들어오는 요청을 IP/포트에서 수신합니다.")> _
    Public Property A3() As String
        Get
            Return _S3
        End Get
        Set(ByVal value As String)
            ' Empty text and Nothing are accepted. Before this setter first runs, the getter
            ' returns Nothing.
            _S3 = value
        End Set
    End Property

    Private _S4 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("실제 경로")> _
    <System.ComponentModel.Description("[physicalPath] 가상 디렉터리의 콘텐츠에 대한 실제 경로입니다.")> _
    Public Property A4() As String
        Get
            Return _S4
        End Get
        Set(ByVal value As String)
            _S4 = value
        End Set
    End Property

    ''' <summary>
    ''' Site name, which starts as Nothing. Like the ID and bindings, it is locked only in the
    ''' designer and not against code.
    ''' </summary>
    Private _S5 As String
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.DisplayName("이름")> _
    <System.ComponentModel.Description("[name] 사이트의 고유 이름입니다.")> _
    Public Property A5() As String
        Get
            Return _S5
        End Get
        Set(ByVal value As String)
            _S5 = value
        End Set
    End Property

    ''' <summary>
    ''' The description says the value flips to True on start and to False on stop. This class never
    ''' changes it by itself, though, and only stores what a caller sets.
    ''' </summary>
    Private _B6 As Boolean
    <System.ComponentModel.Category("(일반)")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("True")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("자동으로 시작")> _
    <System.ComponentModel.Description("[serverAutoStart] True인 경우 사이트를 만들거나 FTP를 시작할 때 사이트가 시작됩니다. 사이트를 시작하면 이 속성이 True로 설정되고 사이트를 중지하면 이 속성이 False로 설정됩니다.")> _
    Public Property A6() As Boolean
        Get
            Return _B6
        End Get
        Set(ByVal value As Boolean)
            _B6 = value
        End Set
    End Property

    ''' <summary>
    ''' Timeout in seconds per its description. As a plain Integer it accepts 0 or negative values
    ''' with no range check.
    ''' </summary>
    Private _i7 As Integer
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("30")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("데이터 채널 시간 제한")> _
    <System.ComponentModel.Description("[dataChannelTimeout] 사용하지 않아 데이터 채널이 초과되는 시간 제한(초)을 지정합니다. 데이터 채널 연결만 끊습니다.")> _
    Public Property A7() As Integer
        Get
            Return _i7
        End Get
        Set(ByVal value As Integer)
            _i7 = value
        End Set
    End Property

    ''' <summary>
    ''' Backlog count, stored as given, so 0 or a negative number reaches whatever reads it
    ''' unchanged.
    ''' </summary>
    Private _i8 As Integer
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("60")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("서버 수신 대기 백로그")> _
    <System.ComponentModel.Description("[serverListenBacklog] 큐에 대기할 수 있는 처리되지 않은 소켓 수를 지정합니다.")> _
    Public Property A8() As Integer
        Get
            Return _i8
        End Get
        Set(ByVal value As Integer)
            _i8 = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of A3. Nothing here looks at the binding string to decide whether
    ''' pooling applies.
    ''' </summary>
    Private _B9 As Boolean
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("소켓 풀링 사용 안 함")> _
    <System.ComponentModel.Description("[disableSocketPooling] 소켓 풀링이 포트 번호 또는 호스트 이름이 아닌 IP 주소로 구분되는 사이트에 사용될지 여부를 지정합니다.")> _
    Public Property A9() As Boolean
        Get
            Return _B9
        End Get
        Set(ByVal value As Boolean)
            _B9 = value
        End Set
    End Property

    ''' <summary>
    ''' Seconds allowed between connecting and authenticating. No bounds are enforced on the
    ''' Integer.
    ''' </summary>
    Private _i10 As Integer
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("30")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("인증되지 않은 시간 제한")> _
    <System.ComponentModel.Description("[unauthentivatedTimeout] 새 연결이 설정된 시간과 인증을 시도하는 시간 사이의 시간 제한(초)을 지정합니다. FTP 세션의 연결을 끊습니다.")> _
    Public Property A10() As Integer
        Get
            Return _i10
        End Get
        Set(ByVal value As Integer)
            _i10 = value
        End Set
    End Property

    ''' <summary>
    ''' Long rather than Integer because the designer default 4294967295 (2^32 - 1) is above
    ''' Integer.MaxValue, 2147483647, so an Integer field could not hold it.
    ''' </summary>
    Private _L11 As Long
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("4294967295")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("최대 연결 수")> _
    <System.ComponentModel.Description("[maxConnections] 서버에 대한 최대 동시 연결 수를 지정합니다.")> _
    Public Property A11() As Long
        Get
            Return _L11
        End Get
        Set(ByVal value As Long)
            ' Any Long is accepted, so values above 4294967295 or below zero are stored as well.
            _L11 = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of A11. Setting this flag neither reads nor changes the connection limit.
    ''' </summary>
    Private _B12 As Boolean
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("최대 연결 수일 때 다시 설정")> _
    <System.ComponentModel.Description("[resetOnMaxConnections] 최대 연결 수에 대한 응답을 보낼 때 FTP 세션의 연결을 끊을지 여부를 지정합니다.")> _
    Public Property A12() As Boolean
        Get
            Return _B12
        End Get
        Set(ByVal value As Boolean)
            _B12 = value
        End Set
    End Property

    ''' <summary>
    ''' The default of 120 seconds is two minutes, four times the 30-second defaults of the data
    ''' channel and unauthenticated timeouts above. The class keeps no relation between the three.
    ''' </summary>
    Private _i13 As Integer
    <System.ComponentModel.Category("연결")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("120")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("컨트롤 채널 시간 제한")> _
    <System.ComponentModel.Description("[controlChannelTimeout] 사용하지 않아 연결 시간이 초과되는 시간 제한(초)을 지정합니다. FTP 세션의 연결을 끊습니다.")> _
    Public Property A13() As Integer
        Get
            Return _i13
        End Get
        Set(ByVal value As Integer)
            _i13 = value
        End Set
    End Property

    ''' <summary>
    ''' The three file-handling flags below are separate Booleans. Setting one has no effect on the
    ''' others.
    ''' </summary>
    Private _B14 As Boolean
    <System.ComponentModel.Category("파일 처리")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("부분 업로드 유지")> _
    <System.ComponentModel.Description("[keepPartialUploads] 부분적으로 업로드된 파일을 유지할지 여부를 지정합니다.")> _
    Public Property A14() As Boolean
        Get
            Return _B14
        End Get
        Set(ByVal value As Boolean)
            _B14 = value
        End Set
    End Property

    Private _B15 As Boolean
    <System.ComponentModel.Category("파일 처리")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("업로드하는 동안 파일 읽기 허용")> _
    <System.ComponentModel.Description("[allowReadUploadsInProgress] 서버에 전달하는 동안 파일을 읽을 수 있는지 여부를 지정합니다.")> _
    Public Property A15() As Boolean
        Get
            Return _B15
        End Get
        Set(ByVal value As Boolean)
            _B15 = value
        End Set
    End Property

    Private _B16 As Boolean
    <System.ComponentModel.Category("파일 처리")> _
    <System.ComponentModel.DesignOnly(False)> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.DefaultValue("False")> _
    <System.ComponentModel.Bindable(True)> _
    <System.ComponentModel.ReadOnly(False)> _
    <System.ComponentModel.DisplayName("이름을 바꿀 때 덮어쓰기 허용")> _
    <System.ComponentModel.Description("[allowReplaceOnrename] 파일 이름을 바꿀 때 다른 파일을 덮어쓸 수 있는지 여부를 지정합니다.")> _
    Public Property A16() As Boolean
        Get
            Return _B16
        End Get
        Set(ByVal value As Boolean)
            ' Like every setter in the class, this raises no event. Anything displaying the object
            ' sees the new value only when it reads the property again.
            _B16 = value
        End Set
    End Property

#End Region

End Class
