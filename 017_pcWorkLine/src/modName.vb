Module modName
    '目录
    Public pDirMain As String = "c:\icqatest\" '主目录
    Public pDirUserInfo As String = "c:\icqatest\userinfo\" '用户信息目录
    Public pDirUserData As String = "c:\icqatest\userdata\" '对比用户数据
    Public pDirbackup As String = "c:\icqatest\backdir\" '备份目录
    Public pDirExam As String = "c:\icqatest\exam\" '考试题库目录
    Public pDirExamTemp As String = "c:\icqatest\exam\temp\" '临时题库目录
    '文件
    Public pFileUserInfo As String = "userinfo.inf" '用户信息文件
    '变量
    Public pAdmin As String = "A0000000" '管理员密码
    Public pUseTime As Long '考试时间
    Public pExamID As String '考试编号
    Public pExamType As String '考试卷种
    Public pUserInfo() As String '登陆用户信息
    Public pSaveOk As Boolean '数据是否是保存成功
    Public pQKey() As String '答案索引
    Public pQValue() As String '答案值
    Public pdgView As DataView   '数据集视图
    Public vdgView As DataView   ' the nt tools' data view (ntDHCP, ntEvent, ntTerminal)
    ' pcBios
    Public pMsg As String        ' text of the message boxes
    Public pmsgSave As String    ' text of the saving box
    Public pMsgID As Integer     ' menu (kindsort) whose row the password box sets
    Public pStep As Integer      ' menu whose sub-menu is open
    Public pMenuSubN() As Integer ' item count of each menu's sub-menu
    Public pR2() As Integer      ' selected item of each menu's sub-menu
    ' pcDiskmgr
    Public pLastID As Integer    ' highest disk or volume id used
    Public pVolSel As Integer    ' selected row of the volume grid
    Public pDiskSel As Integer   ' selected row of the disk grid
    Public pOpenMode As Boolean  ' VHD: False = create, True = attach
    Public pDiskSize As Single   ' VHD size
    Public pDiskUnit As String   ' VHD size unit: MB, GB or TB
    Public pDir As String        ' VHD file path
    Public pDrive As String      ' drive letter "(X:)" or ""
    Public pVolum As String      ' volume label
    Public pFat As String        ' file system
    ' ntDHCP, ntTerminal
    Public pidx As String        ' idx of the row a dialog works on
    ' ntTerminal
    Public pNetname As String    ' server name
    Public pUser As String       ' user or group picked in frmUserGet
    Public vUserView As DataView ' users and groups (UName, UGroup)
    ' pcRegistry
    Public pRow As Integer = -1  ' row of frmMain.lvEx being edited, -1 = none
    ''' <summary>
    ''' Writes the tool's answer, c:\icqatest\userdata\<examID>_<NN>.ans, as the sibling tools do: asks before
    ''' overwriting an earlier answer, then writes the header line and the records (TagCheck'd) in UTF-8, and
    ''' opens the file in Notepad for the admin exam ID.
    ''' </summary>
    Public Function funWriteAnswer(ByVal vRecords As String) As Boolean
        Dim vSaveFile1 As String = pExamID & "_" & pUserInfo(3) & ".ans"
        Dim vtWriter As System.IO.TextWriter

        If System.IO.File.Exists(pDirUserData & vSaveFile1) Then
            If MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "저장") = MsgBoxResult.No Then
                Return True
            End If
        End If

        Dim vHead() As String = {pUserInfo(0), Chr(16), pUserInfo(1), Chr(16), pUserInfo(2), Chr(16), pUserInfo(3), Chr(16), pUseTime, Chr(16), pExamType, Chr(16), vbCrLf}
        vtWriter = New System.IO.StreamWriter(pDirUserData & vSaveFile1, False, System.Text.Encoding.UTF8)
        vtWriter.WriteLine(Join(vHead, "") & TagCheck(vRecords))
        vtWriter.Close()

        If pExamID = pAdmin Then
            Call Process.Start("notepad.exe", pDirUserData & vSaveFile1)
        End If
        Return True
    End Function
    '屏蔽危险标签函数
    Public Function TagCheck(ByVal strT As String) As String
        ' Nothing compares equal to "" in VB, so Nothing also returns "".
        If strT = "" Then
            TagCheck = ""
            Exit Function
        End If
        ' & is escaped first so the ampersands added by later escapes stay intact; "a<b,c" becomes
        ' "a&lt;b&#44;c".
        strT = Replace(strT, "&", "&amp;")
        strT = Replace(strT, "'", "&#39;")
        strT = Replace(strT, ",", "&#44;")
        strT = Replace(strT, """", "&#34;")
        ' Script tags are removed before < and > are escaped, since they would not match
        ' afterwards. Only exact lowercase tags match.
        strT = Replace(strT, "<script>", "")
        strT = Replace(strT, "</script>", "")
        strT = Replace(strT, "<", "&lt;")
        strT = Replace(strT, ">", "&gt;")
        TagCheck = strT
    End Function
    '还原危险标签函数
    Public Function DeTagCheck(ByVal strT As String) As String
        If strT = "" Then
            DeTagCheck = ""
            Exit Function
        End If
        strT = Replace(strT, "&#39;", "'")
        strT = Replace(strT, "&#44;", ",")
        strT = Replace(strT, "&#46;", ".")
        strT = Replace(strT, "&#34;", """")
        strT = Replace(strT, "&lt;", "<")
        strT = Replace(strT, "&gt;", ">")
        strT = Replace(strT, "&amp;", "&")
        DeTagCheck = strT
    End Function
End Module
