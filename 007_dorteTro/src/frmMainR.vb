' Runs a timed three-question exam screen. On load it reads the first table of pExamxmlDS, adds up
' the three rows' colTime values into a countdown in seconds, and shows question 1. Each numbered
' button switches the current question, rewriting two JPEG files from that row's picture columns
' and reopening frmExamView. Timer1 lowers vTicksA by one per tick; at zero, subExamClose writes
' one answer file per row and hands over to frmCheckQ1, and the close button reaches the same path
' after a Yes answer. Rows 0 to 2 of the table must exist, because every path indexes them
' directly.
Imports System
Imports System.IO
Imports dorteTro.modName
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Public Class frmMainR
    ''' <summary>
    ''' Starting countdown in seconds, set once on load; vTicksA holds the remaining count that the
    ''' timer lowers.
    ''' </summary>
    Dim vTick As Integer
    Dim vTicksA As Integer
    Dim dgViewQu As New DataView

    Private Sub frmTop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping the timer first keeps Tick from updating labels while the form is being
        ' disposed.
        Timer1.Enabled = False
        Me.Dispose()
    End Sub

    Private Sub frmTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim scrResolution As Size = System.Windows.Forms.SystemInformation.PrimaryMonitorSize
        Dim newH As Integer = scrResolution.Height
        Dim newPoint As Point
        Dim T0 As Integer
        Dim newW As Integer = scrResolution.Width
        ' Centres the form horizontally and pins it to the top edge; a 1920-wide screen and an
        ' 800-wide form give X = 560.
        newPoint = New Point(Math.Round((newW - Me.Width) / 2, 0), 0)
        Me.Location = newPoint
        T0 = 0
        dgViewQu = pExamxmlDS.Tables(0).DefaultView
        ' colTime values are added as minutes; Val returns 0 for text that does not start with a
        ' number, so a bad cell shortens the countdown rather than raising an error.
        T0 = Val(dgViewQu.Table.Rows(0).Item("colTime").ToString)
        T0 = T0 + Val(dgViewQu.Table.Rows(1).Item("colTime").ToString)
        T0 = T0 + Val(dgViewQu.Table.Rows(2).Item("colTime").ToString)
        lblInfo.Text = pUserName & "  " & pExamID
        lblTitle.Text = Replace(pTitle, "없음", "")
        lblExNo.Text = dgViewQu.Table.Rows(0).Item("colNum").ToString

        ' Minutes to seconds: colTime values of 10, 15 and 20 give T0 = 45 and vTick = 2700, which
        ' is shown as "45:00".
        vTick = T0 * 60
        vTicksA = vTick
        lblTime.Text = TimeConvert(vTicksA)
        subChangeNum(1)
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ex As Exception
        Try
            vTicksA = vTicksA - 1
            ' Clamped at zero so a tick that arrives after the end never shows a negative time.
            If vTicksA <= 0 Then vTicksA = 0
            Application.DoEvents()
            lblTime.Text = TimeConvert(vTicksA)
            Application.DoEvents()
            ' The timer is disabled before subExamClose, so no later tick can start the closing
            ' path a second time.
            If vTicksA = 0 Then
                lblTime.Text = "00:00:00"
                Timer1.Enabled = False
                Call subExamClose()
            Else
                ' Uses equality, not <=, so the colour changes once, when 60 ticks remain.
                If vTicksA = 60 Then
                    lblTime.ForeColor = Color.Red
                End If
            End If
        Catch ex
        End Try
    End Sub

    ''' <summary>
    ''' Formats seconds as MM:SS, or HH:MM:SS once an hour is reached, zero-padding each part to two
    ''' digits; 3725 gives mm = 62 and ss = 5, then hh = 1 and mm = 2, so the result is "01:02:05".
    ''' </summary>
    Private Function TimeConvert(ByVal sec As Integer) As String
        Dim mmss As Integer
        Dim hh As Integer
        Dim mm As Integer
        Dim ss As Integer
        Dim ReStr As String
        On Error Resume Next
        If sec >= 60 Then
            hh = 0
            mm = Math.Truncate(sec / 60)
            ss = Convert.ToInt32(Math.Truncate(sec Mod 60))
            If mm >= 60 Then
                hh = Math.Truncate(mm / 60)
                mm = Convert.ToInt32(Math.Truncate(mm Mod 60))
            End If
        Else
            hh = 0
            mm = 0
            ss = sec
        End If
        If hh > 0 Then
            ' Hours above 99 are not padded, so 360000 seconds gives "100:00:00".
            If hh > 99 Then
                ReStr = hh & ":" & StrDup(2 - Len(CStr(mm)), "0") & mm & ":" & StrDup(2 - Len(CStr(ss)), "0") & CStr(ss)
            Else
                ReStr = StrDup(2 - Len(CStr(hh)), "0") & hh & ":" & StrDup(2 - Len(CStr(mm)), "0") & mm & ":" & StrDup(2 - Len(CStr(ss)), "0") & CStr(ss)
            End If
        Else
            ' Under an hour only minutes and seconds appear: 45 gives "00:45".
            ReStr = StrDup(2 - Len(CStr(mm)), "0") & mm & ":" & StrDup(2 - Len(CStr(ss)), "0") & CStr(ss)
        End If
        TimeConvert = ReStr
    End Function

    Private Sub btnR1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnR1.Click
        Call subChangeNum(1)
    End Sub

    Private Sub btnR2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnR2.Click
        Call subChangeNum(2)
    End Sub

    Private Sub btnR3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnR3.Click
        Call subChangeNum(3)
    End Sub

    ''' <summary>
    ''' vNo is 1-based (1 to 3) and selects table row vNo - 1; it also highlights the matching
    ''' button and sets pExTitle from colExamText.
    ''' </summary>
    Private Sub subChangeNum(ByVal vNo As Integer)
        Dim Ex As Exception
        Dim inStream As MemoryStream
        Dim i As Integer
        Dim howMany As Integer
        Dim btns() As Button
        Dim viewImage As Image
        Dim vPicNam1 As String
        Dim vPicNam2 As String

        btns = New Button() {btnR1, btnR2, btnR3}
        howMany = btns.Length
        For i = 0 To howMany - 1
            If i = vNo - 1 Then
                btns(i).BackColor = Color.Aquamarine
            Else
                btns(i).BackColor = Color.LightSeaGreen
            End If
        Next
        lblExNo.Text = dgViewQu.Table.Rows(vNo - 1).Item("colNum").ToString
        pExTitle = dgViewQu.Table.Rows(vNo - 1).Item("colExamText").ToString
        pExTitle = Replace(pExTitle, "없음", "")
        vPicNam1 = pExSaveinfo & "bmp1.jpg"
        vPicNam2 = pExSaveinfo & "bmp2.jpg"
        ' Old images are removed first so that a row without a picture does not leave behind the
        ' previous question's file; delete failures are ignored.
        If File.Exists(vPicNam1) Then
            Try
                File.Delete(vPicNam1)
            Catch Ex
            End Try
        End If
        If File.Exists(vPicNam2) Then
            Try
                File.Delete(vPicNam2)
            Catch Ex
            End Try
        End If
        If Not IsDBNull(dgViewQu.Table.Rows(vNo - 1).Item("colPic1")) Then
            viewImage = funBytetoImage(CType(dgViewQu.Table.Rows(vNo - 1).Item("colPic1"), Byte()))
            ' The decoded image is turned back into bytes and reloaded from a new stream before it
            ' is saved as JPEG, so the saved Image does not depend on the first decoded object,
            ' which is disposed.
            inStream = New MemoryStream(ImageToByteArray(viewImage))
            viewImage.Dispose()
            viewImage = System.Drawing.Image.FromStream(inStream)
            viewImage.Save(vPicNam1, System.Drawing.Imaging.ImageFormat.Jpeg)
            viewImage.Dispose()
            inStream.Dispose()
        End If
        If Not IsDBNull(dgViewQu.Table.Rows(vNo - 1).Item("colPic2")) Then
            viewImage = funBytetoImage(CType(dgViewQu.Table.Rows(vNo - 1).Item("colPic2"), Byte()))
            inStream = New MemoryStream(ImageToByteArray(viewImage))
            viewImage.Dispose()
            viewImage = System.Drawing.Image.FromStream(inStream)
            viewImage.Save(vPicNam2, System.Drawing.Imaging.ImageFormat.Jpeg)
            viewImage.Dispose()
            inStream.Dispose()
        End If
        ' Closes an already open frmExamView and shows it again after the files and pExTitle have
        ' been replaced; pEView records that it has been opened.
        Try
            If pEView = True Then
                frmExamView.Close()
            End If
        Catch Ex
        End Try
        pEView = True
        frmExamView.Show()
    End Sub

    Private Sub subExamClose()
        Dim strAns As String
        Dim strNam As String
        Dim txtOut As TextWriter = Nothing
        Dim txtOut1 As TextWriter = Nothing
        Dim txtOut2 As TextWriter = Nothing
        Timer1.Enabled = False
        pUseTime = pExTime - vTick
        ' Question numbers are padded to two digits: a colNum of "7" gives the file name
        ' pExamID_07.ans in pExSaveUser.
        strAns = Trim(dgViewQu.Table.Rows(0).Item("colNum").ToString)
        If Len(strAns) = 1 Then
            strAns = "0" & strAns
        End If
        strNam = pExamID & "_" & strAns & ".ans"
        ' One record per file: user, exam ID, title, question number, used time and a fixed label,
        ' each followed by character code 16, then a CRLF in addition to the one WriteLine adds.
        strAns = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & strAns & ChrW(16) & pUseTime & ChrW(16) & "라우터콘솔" & ChrW(16) & vbCrLf
        ' The False argument overwrites any earlier file with this name; the text is written as
        ' UTF-8.
        txtOut = New StreamWriter(pExSaveUser & strNam, False, System.Text.Encoding.UTF8)
        txtOut.WriteLine(strAns)
        txtOut.Flush()
        txtOut.Close()
        txtOut = Nothing
        ' Rows 1 and 2 repeat the same record and differ only in question number and file name.
        strAns = Trim(dgViewQu.Table.Rows(1).Item("colNum").ToString)
        If Len(strAns) = 1 Then
            strAns = "0" & strAns
        End If
        strNam = pExamID & "_" & strAns & ".ans"
        strAns = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & strAns & ChrW(16) & pUseTime & ChrW(16) & "라우터콘솔" & ChrW(16) & vbCrLf
        txtOut1 = New StreamWriter(pExSaveUser & strNam, False, System.Text.Encoding.UTF8)
        txtOut1.WriteLine(strAns)
        txtOut1.Flush()
        txtOut1.Close()
        txtOut1 = Nothing
        strAns = Trim(dgViewQu.Table.Rows(2).Item("colNum").ToString)
        If Len(strAns) = 1 Then
            strAns = "0" & strAns
        End If
        strNam = pExamID & "_" & strAns & ".ans"
        strAns = pUserName & ChrW(16) & pExamID & ChrW(16) & pTitle & ChrW(16) & strAns & ChrW(16) & pUseTime & ChrW(16) & "라우터콘솔" & ChrW(16) & vbCrLf
        txtOut2 = New StreamWriter(pExSaveUser & strNam, False, System.Text.Encoding.UTF8)
        txtOut2.WriteLine(strAns)
        txtOut2.Flush()
        txtOut2.Close()
        txtOut2 = Nothing
        Dim ex As Exception
        Try
            If pEView = True Then
                frmExamView.Close()
            End If
        Catch ex
        End Try
        ' Shows frmCheckQ1 before closing this form; Me.Close raises FormClosing, which stops the
        ' timer and disposes the form.
        frmCheckQ1.Show()
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Dim myMsg As Integer
        Call subExamViewFormClose()
        myMsg = MsgBox("라우터 문제를 종료 합니다. 라우터 문제를 종료 하기 전에 라우터 애뮬레이터를 먼저 종료 하십시오." & vbCrLf & "라우터 문제를 종료 후에는 다시 이 문제를 실행 할 수 없습니다. 다음 문제로 이동하여 시험을 계속 진행 하시겠습니까?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "라우터 종료")
        ' Any other answer than Yes leaves the question open.
        If myMsg = vbYes Then
            Call subExamClose()
        End If
    End Sub
End Class
