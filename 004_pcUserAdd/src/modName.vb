Friend Module modName
    ''' <summary>
    ''' "&amp;" is encoded first so the entities added later are not encoded again. For example,
    ''' "a&lt;b" becomes "a&amp;lt;b", not "a&amp;amp;lt;b".
    ''' </summary>
    Public Function TagCheck(ByVal strT As String) As String
        ' Nothing also compares equal to "" here, so it returns "".
        If strT = "" Then Return ""

        strT = Replace(strT, "&", "&amp;") '엠퍼셋
        strT = Replace(strT, "'", "&#39;") '작은 따옴표
        strT = Replace(strT, ",", "&#44;") '콤머
        strT = Replace(strT, """", "&#34;") '따옴표
        strT = Replace(strT, "<script>", "") '스크립트 입력 방지
        strT = Replace(strT, "</script>", "")
        strT = Replace(strT, "<", "&lt;") '부등호
        strT = Replace(strT, ">", "&gt;")

        Return strT
    End Function
    ''' <summary>
    ''' "&amp;" is decoded last, so an entity that was literal text before TagCheck stays literal.
    ''' Removed script tags are not restored.
    ''' </summary>
    Public Function DeTagCheck(ByVal strT As String) As String
        If strT = "" Then Return ""

        strT = Replace(strT, "&#39;", "'") '작은 따옴표
        strT = Replace(strT, "&#44;", ",") '콤머
        strT = Replace(strT, "&#46;", ".") '마침표
        strT = Replace(strT, "&#34;", """") '따옴표 
        strT = Replace(strT, "&lt;", "<") '부등호
        strT = Replace(strT, "&gt;", ">")
        strT = Replace(strT, "&amp;", "&") '엠퍼셋


        Return strT
    End Function

    Public pUseTime As Long '초로 입력되 있음 0분 0초 형식
    Public pExamID As String
    Public pExamType As String

    Public pUserInfo() As String
    Public pDirMain As String = "c:\icqatest\"              '개인정보 및 시험 정보 디렉토리
    ''' <summary>
    ''' Joined to pFileUserInfo with no separator, so it must end in a backslash.
    ''' </summary>
    Public pDirUserInfo As String = "c:\icqatest\userinfo\" '수험자 개인 정보 디렉토리
    Public pDirUserData As String = "c:\icqatest\userdata\" '수함자 데이터 저장 디렉토리
    Public pDirbackup As String = "c:\icqatest\backdir\"    '수험자 데이터 백업 디렉토리

    Public pDirExam As String = "c:\icqatest\exam\"         '시험 파일 보관 기본 디렉토리
    Public pDirExamTemp As String = "c:\icqatest\exam\temp\"         '시험 파일 임시 디렉토리

    Public pAdmin As String = "A0000000"


    Public pFileUserInfo As String = "userinfo.inf"

   
    Public pSaveOk As Boolean '데이터 전체 저장 여부 확인
    ''' <summary>
    ''' Parallel to pQValue, so index i of both arrays comes from the same question line.
    ''' </summary>
    Public pQKey() As String '문항 번호쪽 배열(PC형일경우 이것만 사용)
    Public pQValue() As String '정답 배열

    '------------------------------------------------------------------
    Public pdgUser As DataView

    Public pStepB As Boolean '단계별 시험 여부(True)

    ''' <summary>
    ''' Sets one field of the account a page works on (frmMain's, or frmStep7's when pStepB), marks the row
    ''' changed (Edit=2) and shows it again on that screen.
    ''' </summary>
    Public Sub subUserChange(ByVal vField As String, ByVal vValue As Object)
        Dim idxTemp As Integer

        If pStepB = False Then
            idxTemp = Val(frmMain.lblMainidx.Text)
        Else
            idxTemp = Val(frmStep7.lblMainidx.Text)
        End If

        pdgUser.RowFilter = "idx=" & idxTemp
        If pdgUser.Count > 0 Then
            pdgUser(0)(vField) = vValue
            pdgUser(0)("Edit") = 2
        End If
        pdgUser.RowFilter = ""

        If pStepB = False Then
            frmMain.subUserSet(idxTemp)
        Else
            frmStep7.subUserSet(idxTemp)
        End If
    End Sub


End Module
