' Holds the program's shared state as public module fields, together with the helpers that work on
' it. The fields cover folder paths, connection values, exam settings and the current candidate's
' details. Text helpers escape and unescape strings for markup, and image helpers convert between
' streams, byte arrays and pictures. Process and form helpers find running tools and close exam
' view windows, while the decode functions turn Korean labels into short codes, each with a
' fallback code for unknown text. Callers read and write the fields directly, with no locking.
Imports dorteTro.AESUtil
Module modName

    '환경 변수
    Public pExSaveLocation As String = "C:\icqatest\"
    ''' <summary>
    ''' Every local folder path ends in a backslash, so a file name can be appended directly.
    ''' </summary>
    Public pExSaveinfo As String = "C:\icqatest\userinfo\"
    Public pExSaveUser As String = "C:\icqatest\userdata\"
    Public pExbackup As String = "C:\icqabackup\"
    Public pExSaveExam As String = "C:\icqatest\exam\"

    Public pUpFolder As String = "userexam/"

    Public pCerCode As String = "CER_CODE_PLACEHOLDER"
    Public pSecCode As String = "81"
    Public pWebpass As String = "WEB_PASSWORD_PLACEHOLDER"
    Public phttpAdd As String = "http://up3.exam-upload.example/"

    '전역 변수(시험관련)
    Public pExamxmlDS As DataSet = New DataSet
    Public pExLocal As String
    Public pExTime As Integer               '시험시간
    Public pExNo As Integer                 '시험문제수
    Public pReStart As Boolean
    Public pExTotal As Integer              '총문제수
    Public pTitle As String
    Public pUseTime As Int64
    Public pExTitle As String

    Public pzipPass() As String = {"ZIP_PASSWORD_1", "ZIP_PASSWORD_2", "ZIP_PASSWORD_3", "ZIP_PASSWORD_4", "ZIP_PASSWORD_5", "ZIP_PASSWORD_6", "ZIP_PASSWORD_7", "ZIP_PASSWORD_8", "ZIP_PASSWORD_9", "ZIP_PASSWORD_10"}

    '회원정보
    Public pUserName As String
    Public pExamID As String
    Public pNumber As String

    Public pPart As String
    Public pKind As String
    Public pLevels As String
    Public pPS As String

    Public pWebDir As String
    Public pWebFile As String
    Public pExFileLocation As String
    Public pDownProg As Int64
    Public pTemp As String

    Public pDrag As String             '재등록여부 1이면 재등록여부 물어보는 창나오지않고, 재등록됨

    Public pEView As Boolean
    ''' <summary>
    ''' Filled by the code that launches question tools; funProcesses reads it to find launched
    ''' copies that a lookup by name would not return.
    ''' </summary>
    Public pToolStarted As New List(Of Process)   ' the tools started for questions (funProcesses)

    Public pidxList As String
    Public pNumList As String
    Public pTitleList As String
    Public pCountList As String
    Public pTimeList As String
    Public pFileList As String


    ''' <summary>
    ''' End stops the process at once, without raising form closing events or running Finally blocks
    ''' elsewhere.
    ''' </summary>
    Public Sub subProgramEnd()
        End
    End Sub
    ''' <summary>
    ''' An empty input returns "" straight away. Otherwise the replacements run in a fixed order.
    ''' </summary>
    Public Function TagCheck(ByVal strT As String) As String
        '<, > <script></script> 처리
        If (strT = "") Then
            TagCheck = ""
        Else
            ' The ampersand has to be escaped first, or the "&" in every entity added below would
            ' be escaped a second time.
            strT = Replace(strT, "&", "&amp;")
            strT = Replace(strT, "'", "&#39;")
            strT = Replace(strT, ",", "&#44;")
            strT = Replace(strT, ".", "&#46;")
            strT = Replace(strT, Chr(34), "&#34;")
            ' Script tags are removed before angle brackets are escaped, because after escaping
            ' "<script>" would no longer match. For example, "a<script>b" becomes "ab", and "a<b"
            ' becomes "a&lt;b".
            strT = Replace(strT, "<script>", "")
            strT = Replace(strT, "</script>", "")
            strT = Replace(strT, "<", "&lt;")
            strT = Replace(strT, ">", "&gt;")
            TagCheck = strT
        End If
    End Function

    ''' <summary>
    ''' Reverses the entity replacements made by TagCheck; an empty input returns "".
    ''' </summary>
    Public Function DeTagCheck(ByVal strT As String) As String
        If (strT = "") Then
            DeTagCheck = ""
        Else
            strT = Replace(strT, "&#39;", "'")
            strT = Replace(strT, "&#44;", ",")
            strT = Replace(strT, "&#46;", ".")
            strT = Replace(strT, "&#34;", Chr(34))
            strT = Replace(strT, "&lt;", "<")
            strT = Replace(strT, "&gt;", ">")
            ' "&amp;" is restored last, so an escaped entity comes back as literal text. For
            ' example, "&amp;lt;" does not match "&lt;" in the steps above and ends here as
            ' "&lt;", not "<".
            strT = Replace(strT, "&amp;", "&")
            DeTagCheck = strT
        End If
    End Function

    ''' <summary>
    ''' Converts millimetres to inches (25.4 mm per inch) and multiplies by the device's horizontal
    ''' DPI. For example, 10 mm at 96 DPI gives about 37.8 px.
    ''' </summary>
    Public Function MillimetersToPixelsX(ByVal mm As Single, ByRef g As System.Drawing.Graphics) As Single
        Return (mm / 25.4F) * g.DpiX
    End Function

    ''' <summary>
    ''' Same as the X version, but uses the vertical DPI, since a device's two DPI values can
    ''' differ.
    ''' </summary>
    Public Function MillimetersToPixelsY(ByVal mm As Single, ByRef g As System.Drawing.Graphics) As Single
        Return (mm / 25.4F) * g.DpiY
    End Function

    ''' <summary>
    ''' A copy of the picture in the stream, which stays usable after the stream is closed (an image read
    ''' with FromStream needs its stream for as long as it is used).
    ''' </summary>
    Public Function funStreamToImage(ByVal vStream As System.IO.Stream) As System.Drawing.Image
        Using vSrc As System.Drawing.Image = System.Drawing.Image.FromStream(vStream)
            Return New System.Drawing.Bitmap(vSrc)
        End Using
    End Function

    ''' <summary>
    ''' Returns Nothing instead of throwing when the bytes are not a readable image.
    ''' </summary>
    Public Function funBytetoImage(ByVal vByte() As Byte) As System.Drawing.Image
        Try
            Dim vMem As New System.IO.MemoryStream(vByte)
            Dim vImg As System.Drawing.Image
            vImg = System.Drawing.Image.FromStream(vMem)

            Return vImg
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Redraws the image into a new Bitmap and saves it as PNG, so the returned bytes are PNG
    ''' whatever the source format was. funBytetoImage can read them back.
    ''' </summary>
    Public Function ImageToByteArray(ByVal vimg As Image) As Byte()
        Dim bAr As Byte()
        Dim ms As New System.IO.MemoryStream
        Dim tmpbitmap As New Bitmap(vimg)
        tmpbitmap.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
        tmpbitmap.Dispose()
        Dim binReader As New System.IO.BinaryReader(ms)

        bAr = ms.ToArray()
        ms.Close()

        Return bAr
    End Function

    ''' <summary>
    ''' The running copies of a tool, by its name without ".exe": those Process.GetProcessesByName finds, and those
    ''' this program started (pToolStarted), which under Mono run in processes named after the runtime.
    ''' </summary>
    Public Function funProcesses(ByVal vName As String) As Process()
        Dim vList As New List(Of Process)(Process.GetProcessesByName(vName))
        For Each p As Process In pToolStarted
            ' A started process is added only if its launch path ends in "\name.exe" (compared
            ' case-insensitively), it is still running, and its Id is not already in the list.
            ' This way no process appears twice.
            If p IsNot Nothing AndAlso p.StartInfo.FileName.EndsWith("\" & vName & ".exe", StringComparison.OrdinalIgnoreCase) _
                AndAlso Not p.HasExited AndAlso Not vList.Exists(Function(q) q.Id = p.Id) Then vList.Add(p)
        Next
        Return vList.ToArray()
    End Function

    Public Sub subExamViewFormClose()
        ' Closing a form removes it from OpenForms, so both loops walk backwards to keep the
        ' remaining indexes valid.
        Dim fc As System.Windows.Forms.FormCollection = My.Application.OpenForms
        Dim i, co As Integer
        co = fc.Count

        ' Zoom windows are closed first, in their own pass.
        For i = co - 1 To 0 Step -1
            If fc(i).Name = "frmExamViewZoom" Then
                fc(i).Close()
            End If
        Next i
        ' The count is read again because the first pass may have shrunk the collection.
        co = fc.Count
        For i = co - 1 To 0 Step -1
            If fc(i).Name = "frmExamView" Then
                fc(i).Close()
            End If
        Next
    End Sub


    ''' <summary>
    ''' The input text is matched exactly. Any unlisted value, including "", maps to "et".
    ''' </summary>
    Public Function PartDecode(ByVal strT As String) As String
        Dim tmpDT As String
        tmpDT = strT
        Select Case tmpDT
            Case "정기"
                PartDecode = "no"
            Case "단체"
                PartDecode = "gr"
            Case "특별"
                PartDecode = "sp"
            Case "군장병"
                PartDecode = "so"
            Case "교정기관"
                PartDecode = "pr"
            Case Else
                PartDecode = "et"
        End Select
    End Function
    ''' <summary>
    ''' Any unlisted kind, including "", maps to "ET".
    ''' </summary>
    Public Function KindDecode(ByVal strT As String) As String
        Dim tmpDT As String
        tmpDT = strT
        Select Case tmpDT
            Case "PC정비사"
                KindDecode = "PC"
            Case "네트워크관리사"
                KindDecode = "NT"
            Case "인터넷보안전문가"
                KindDecode = "SP"
            Case "컴퓨터소양"
                KindDecode = "CK"
            Case "지능형로봇"
                KindDecode = "MR"
            Case "유비쿼터스마스터"
                KindDecode = "UB"
            Case "모바일로보틱스"
                KindDecode = "RB"
            Case "스마트폰앱개발자"
                KindDecode = "SD"
            Case "인터넷보안관리사"
                KindDecode = "SA"
            Case "스마트홈관리사"
                KindDecode = "SH"
            Case "영상정보관제사"
                KindDecode = "VI"
            Case Else
                KindDecode = "ET"
        End Select

    End Function

    ''' <summary>
    ''' Any value other than the two listed, including "", maps to "A".
    ''' </summary>
    Public Function PSDecode(ByVal strT As String) As String
        Dim tmpDT As String
        tmpDT = strT
        Select Case tmpDT
            Case "필기"
                PSDecode = "P"
            Case "실기"
                PSDecode = "S"
            Case Else
                PSDecode = "A"
        End Select
    End Function
    ''' <summary>
    ''' Matches on strT directly, so tmpDT plays no part in the result. Any unlisted level maps to
    ''' "0".
    ''' </summary>
    Public Function LEVELSDecode(ByVal strT As String) As String
        Dim tmpDT As String
        tmpDT = strT
        Select Case strT
            Case "1급"
                LEVELSDecode = "1"
            Case "2급"
                LEVELSDecode = "2"
            Case "3급"
                LEVELSDecode = "3"
            Case Else
                LEVELSDecode = "0"
        End Select
    End Function
End Module
