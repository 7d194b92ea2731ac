' Shows one exam question as a page of videos and an image in a web control, next to an answer
' box, and writes that answer to a .ans file. Load reads shared globals (pExNo, pTitle, pTemp,
' pDrag, pKind), fills the labels and passes pTemp to subSetWeb, which builds the HTML. Timer1
' copies a parent form's timer label each second. btnClose runs picSave_Click first, and vSaveOk
' carries the save result from that call back to btnClose, which decides whether to ask before
' closing.
Imports System.Text
Imports System.IO
Public Class frmMainQCam
    ''' <summary>
    ''' Reset to False in Load and set True only after picSave_Click has written the file; btnClose
    ''' reads it to choose between closing at once and asking first.
    ''' </summary>
    Private vSaveOk As Boolean
    Private Sub frmMainQCam_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The timer is stopped before Dispose so Tick no longer writes to lblTime once the form is
        ' going away.
        Timer1.Enabled = False
        Me.Dispose()
    End Sub
    Private Sub frmMainQCam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vstring As String
        Dim aa As Integer

        Me.WindowState = FormWindowState.Maximized
        Me.tpanelMain.Dock = DockStyle.Fill

        ' Str puts a leading space before positive numbers, which Trim removes; one digit is then
        ' padded, so 7 becomes "07" while 12 stays "12".
        vstring = Trim(Str(pExNo))
        If Len(vstring) = 1 Then vstring = "0" & vstring

        lblInfo.Text = pUserName & " " & pExamID   '이름 수험번호
        ' InStr is 1-based, so Left keeps the title up to and including the first "회" and Mid
        ' takes the rest onto a second line; if there is no "회", aa is 0, the first line is empty
        ' and the whole title goes on the second.
        aa = Strings.InStr(pTitle, "회")
        lblTitle.Text = Strings.Left(pTitle, aa) & vbCrLf & Mid(pTitle, aa + 1)
        lblExNo.Text = vstring
        lblTime.Text = ""
        If pDrag <> "" Then
            txtAns.Text = DeTagCheck(pDrag)
        Else
            txtAns.Text = ""
        End If

        ' The image comes from frmMainVI only when pKind is "VI" and pExNo is 3 or less, and from
        ' frmMain otherwise; Timer1_Tick picks its source form by the same rule.
        If pKind = "VI" Then
            If pExNo > 3 Then  '2012
                subSetWeb(DeTagCheck(pTemp), frmMain.funAnalyGetImage)
            Else    '2011이전
                subSetWeb(DeTagCheck(pTemp), frmMainVI.funAnalyGetImage)
            End If
        Else
            subSetWeb(DeTagCheck(pTemp), frmMain.funAnalyGetImage)
        End If

        vSaveOk = False
        subFormResize()
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Centers each inner panel in its backing panel; "/" gives a Double that is rounded on
    ''' assignment, so a 1000-wide back and a 301-wide panel give Left = 350 (349.5 rounded to
    ''' even).
    ''' </summary>
    Private Sub subFormResize()
        panTop.Left = (panTopBack.Width - panTop.Width) / 2
        panTop.Top = (panTopBack.Height - panTop.Height) / 2
        panBottom.Left = (panBottomBack.Width - panBottom.Width) / 2
        panBottom.Top = (panBottomBack.Height - panBottom.Height) / 2
    End Sub
    ''' <summary>
    ''' Parses vSub into videos and titles, then writes a whole HTML page with one iframe, a button
    ''' per video, a hidden URL per button and an optional image, and hands it to Web1.
    ''' </summary>
    Private Sub subSetWeb(ByVal vSub As String, ByVal vimage As Image)
        Dim vHtml As String
        Dim i, vnum As Integer
        Dim arrSplit() As String
        Dim varrV(), vVideo1, varrT(), vTitle As String
        Dim varrVT(), vvv As String
        Dim Intvideowidth As Integer = 800
        Dim Intvideoheight As Integer = 500

        ' Line breaks are removed before splitting on "|", so an entry broken across lines joins
        ' back into one; empty entries and entries without "http" are skipped.
        arrSplit = Split(Replace(vSub, vbCrLf, ""), "|")
        vVideo1 = ""
        vTitle = ""
        ' The default title is taken by the entry's index in arrSplit, not by the count of videos
        ' found, so skipped entries shift the names; entries past the tenth get an empty title.
        Dim arrIn() As String = {"통합영상1", "CAM1", "CAM2", "CAM3", "CAM4", "통합영상2", "CAM5", "CAM6", "CAM7", "CAM8"}
        varrVT = arrIn

        If vSub <> "" Then
            vnum = arrSplit.Length
            For i = 0 To (vnum - 1)
                vvv = arrSplit(i)
                If vvv <> "" Then
                    If InStr(LCase(vvv), "http") > 0 Then
                        If InStr(LCase(vvv), "youtube.com") > 0 Then
                            ' An entry of the form "title@url" supplies its own title. For
                            ' YouTube, the id is everything after the first "=", so
                            ' ".../watch?v=abc" becomes ".../embed/abc"; with no "=", InStr gives
                            ' 0 and the whole URL is kept.
                            If InStr(vvv, "@") > 0 Then
                                varrV = Split(vvv, "@")
                                ' Each video and title is appended with a trailing "|" in the same
                                ' step, so the two lists stay aligned index for index.
                                vVideo1 = vVideo1 & "https://www.youtube.com/embed/" & Mid(varrV(1), InStr(varrV(1), "=") + 1) & "?autoplay=1&rel=0&modestbranding=1|"
                                vTitle = vTitle & varrV(0) & "|"
                            Else
                                vVideo1 = vVideo1 & "https://www.youtube.com/embed/" & Mid(vvv, InStr(vvv, "=") + 1) & "?autoplay=1&rel=0&modestbranding=1|"
                                vTitle = vTitle & If(i < varrVT.Length, varrVT(i), "") & "|"
                            End If
                        Else
                            If InStr(vvv, "@") > 0 Then
                                varrV = Split(vvv, "@")
                                vVideo1 = vVideo1 & varrV(1) & "|"
                                vTitle = vTitle & varrV(0) & "|"
                            Else
                                vVideo1 = vVideo1 & vvv & "|"
                                vTitle = vTitle & If(i < varrVT.Length, varrVT(i), "") & "|"
                            End If
                        End If

                    End If
                End If
            Next
        End If

        vHtml = "<html><head>" & vbCrLf
        vHtml = vHtml & "<meta content='IE=Edge' http-equiv='X-UA-Compatible'/>" & vbCrLf
        vHtml = vHtml & "<script language='javascript'>" & vbCrLf
        vHtml = vHtml & "<!--" & vbCrLf
        ' funView loads the hidden URL hid<vi> into the iframe, resets buttons 0 to hidcount-1 to
        ' the base color and highlights the chosen one.
        vHtml = vHtml & "   function funView(vi)  {" & vbCrLf
        vHtml = vHtml & "       var vn=document.getElementById('hidcount').value;" & vbCrLf
        vHtml = vHtml & "       var vurl=document.getElementById('hid' + vi).value;" & vbCrLf
        vHtml = vHtml & "       document.getElementById('video').src=vurl;" & vbCrLf
        vHtml = vHtml & "       for (var i=0; i<vn; i++) {" & vbCrLf
        vHtml = vHtml & "           document.getElementById('btn' + i).style.backgroundColor='#bb8055';" & vbCrLf
        vHtml = vHtml & "       };" & vbCrLf
        vHtml = vHtml & "       document.getElementById('btn' + vi).style.backgroundColor='#ff8000';" & vbCrLf
        vHtml = vHtml & "   }" & vbCrLf
        vHtml = vHtml & "//-->" & vbCrLf
        vHtml = vHtml & "</script>" & vbCrLf
        vHtml = vHtml & "<style type='text/css'>" & vbCrLf
        vHtml = vHtml & ".btncam    {width:80px; height: 30px; background-color:#bb8055; color:white;font-size: 12px;border:0;}" & vbCrLf
        vHtml = vHtml & ".btncam:hover {cursor:pointer;}" & vbCrLf
        vHtml = vHtml & "</style>" & vbCrLf
        vHtml = vHtml & "<body>" & vbCrLf
        vHtml = vHtml & "<center>" & vbCrLf
        vHtml = vHtml & "<p></p>" & vbCrLf

        If vVideo1 <> "" Then
            ' The trailing "|" is cut before splitting so neither list ends with an empty element.
            vVideo1 = Strings.Left(vVideo1, Len(vVideo1) - 1)
            varrV = Split(vVideo1, "|")
            vTitle = Strings.Left(vTitle, Len(vTitle) - 1)
            varrT = Split(vTitle, "|")
            If varrV(0) <> "" Then
                vHtml = vHtml & "<iframe id='video' src='" & varrV(0) & "' width='" & CStr(Intvideowidth) & "' height='" & CStr(Intvideoheight) & "' frameborder='0' allowfullscreen='true' menu='false'></iframe>" & vbCrLf
                vHtml = vHtml & "<p></p>" & vbCrLf
                ' Buttons, hidden fields and hidcount are written only when there are two or more
                ' videos; a single video gets the iframe alone.
                If varrV.Length > 1 Then
                    vnum = varrV.Length
                    vHtml = vHtml & "<table cellpadding='0' cellspacing='0' border='0' width='100%' height='40'>" & vbCrLf
                    vHtml = vHtml & "   <tr><td align='center' valign='middle'>" & vbCrLf
                    vHtml = vHtml & "       <table cellpadding='0' cellspacing='0' border='0' width='500px'>" & vbCrLf
                    vHtml = vHtml & "           <tr>" & vbCrLf
                    ' The grid has at least ten cells, five in the first row. With more than five videos the
                    ' row breaks after the fifth cell and empty cells pad the rest. For example,
                    ' seven videos give buttons 0 to 6 and three empty cells. With five or fewer
                    ' there is one row and no padding.
                    For i = 0 To Math.Max(9, vnum - 1)
                        If i < vnum Then
                            vHtml = vHtml & "           <td width='100px;' align='center'>" & vbCrLf
                            If i = 0 Then
                                ' Only button 0 starts highlighted, matching the iframe, which
                                ' starts on video 0.
                                vHtml = vHtml + "               <input type='button' id='" & "btn" & CStr(i) & "' value='" & varrT(i) & "' class='btncam' onclick=funView('" & CStr(i) & "') style='background-color:#ff8000;' />" & vbCrLf
                            Else
                                vHtml = vHtml + "               <input type='button' id='" & "btn" & CStr(i) & "' value='" & varrT(i) & "' class='btncam' onclick=funView('" & CStr(i) & "') />" & vbCrLf
                            End If
                            vHtml = vHtml + "               <input type='hidden' id='" & "hid" & CStr(i) & "' value='" & varrV(i) & "' />" & vbCrLf
                            vHtml = vHtml & "           </td>" & vbCrLf
                        Else
                            If vnum > 5 Then
                                vHtml = vHtml & "           <td width='100px;'></td>" & vbCrLf
                            End If
                        End If
                        If vnum > 5 And i = 4 Then
                            vHtml = vHtml & "           </tr>" & vbCrLf
                            vHtml = vHtml & "           <tr style='height:4px;'><td colspan='5'></td>" & vbCrLf
                            vHtml = vHtml & "           <tr>" & vbCrLf
                        End If
                    Next
                    vHtml = vHtml & "           </tr>" & vbCrLf
                    vHtml = vHtml & "       </table>" & vbCrLf
                    vHtml = vHtml & "   </td></tr>" & vbCrLf
                    vHtml = vHtml & "</table>" & vbCrLf
                    vHtml = vHtml & "<p></p>" & vbCrLf
                    vHtml = vHtml & "<input type='hidden' id='hidcount' value='" & vnum & "' />" & vbCrLf
                End If
            End If
        End If
        If Not IsNothing(vimage) Then
            Dim vnn As Integer = 1000
            ' The image is round-tripped through a byte array into a new Image, which is then
            ' saved as "1000.jpg" under pExSaveinfo.
            Dim vms As MemoryStream = New MemoryStream(ImageToByteArray(vimage))
            Dim vtimage As Image = Image.FromStream(vms)
            Try
                vtimage.Save(pExSaveinfo & Trim(Str(vnn)) & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            Catch ex As Exception
                Randomize()
                ' If the first save throws, one retry uses a random name from 1 to 1000 (Rnd is
                ' below 1); a second failure propagates after Finally disposes both objects.
                vnn = Int((1000 * Rnd()) + 1)
                vtimage.Save(pExSaveinfo & Trim(Str(vnn)) & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            Finally
                vtimage.Dispose()
                vms.Dispose()
            End Try
            ' vnn holds whichever name was saved last, so the img tag points at the file that was
            ' written.
            vHtml = vHtml + "<img id='imgsub' name='imgsub' src='file://" & pExSaveinfo & Trim(Str(vnn)) & ".jpg' />" & vbCrLf
        Else
            ' Without an image an img element with no src is still emitted.
            vHtml = vHtml + "<img id='imgsub' name='imgsub' style='display:hidden;' />" & vbCrLf
        End If
        vHtml = vHtml & "</center>"

        vHtml = vHtml & "</body></html>"

        Web1.DocumentText = vHtml

    End Sub

    ''' <summary>
    ''' Shows the parent form's timer label each second instead of counting here. The parent form is
    ''' chosen by pKind and pExNo, the same way as in Load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim vsTime As String
        If pKind = "VI" And pExNo <= 3 Then
            vsTime = frmMainVI.lblTimerA.Text
        Else
            vsTime = frmMain.lblTimerA.Text
        End If
        lblTime.Text = vsTime
    End Sub

    ''' <summary>
    ''' frmMain is maximized again before this form closes; FormClosing then stops the timer and
    ''' disposes.
    ''' </summary>
    Private Sub subWinClose()
        frmMain.WindowState = FormWindowState.Maximized
        Me.Close()
    End Sub

    ''' <summary>
    ''' Called only from btnClose. subExamViewFormClose runs first, even when the answer is empty
    ''' and nothing gets saved.
    ''' </summary>
    Private Sub picSave_Click()
        subExamViewFormClose()
        Dim vFilename, vAnswer As String
        Dim tWriter As TextWriter
        Dim vStr, vExNo, vLine As String

        vAnswer = TagCheck(Trim(txtAns.Text))
        ' An empty answer returns with vSaveOk unchanged, so btnClose will ask before closing.
        If vAnswer = "" Then Exit Sub
        ' The elapsed time is read before the overwrite prompt and is written into the header.
        pUseTime = frmMain.funMainTick

        ' lblExNo was already padded in Load, so this padding changes nothing for values set
        ' there.
        vStr = lblExNo.Text
        If Len(vStr) = 1 Then vStr = "0" & vStr
        vExNo = vStr

        ' pExSaveUser is joined without a separator, so it must end in one; exam "A1" and question
        ' "07" give "A1_07.ans".
        vFilename = pExamID & "_" & vExNo & ".ans"

        If File.Exists(pExSaveUser & vFilename) Then
            Dim vResult1 As Integer
            vResult1 = MsgBox("이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & vbCrLf & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "저장")
            ' Answering No keeps the old file and leaves vSaveOk as it was.
            If vResult1 = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        ' Header fields are each followed by Chr(16) and end with the literal "영상" and CRLF; the
        ' answer starts on the next line.
        vLine = pUserName & Chr(16) & pExamID & Chr(16) & pTitle & Chr(16) & vExNo & _
                Chr(16) & pUseTime & Chr(16) & "영상" & Chr(16) & vbCrLf

        ' False overwrites any existing file; Encoding.UTF8 writes a byte-order mark.
        tWriter = New StreamWriter(pExSaveUser & vFilename, False, Encoding.UTF8)
        tWriter.WriteLine(vLine & vAnswer)
        tWriter.Flush()
        tWriter.Close()
        tWriter = Nothing
        MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
        vSaveOk = True

    End Sub

    ''' <summary>
    ''' pEView tracks whether frmExamView is open; any exception from Close or Show is ignored.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Try
            If pEView = True Then
                frmExamView.Close()
                pEView = False
            Else
                pEView = True
                frmExamView.Show()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Dim vAnswer As String
        Dim vResult As Integer
        ' Every close first tries to save, so the overwrite and saved messages can appear before
        ' the close message.
        Call picSave_Click()
        If vSaveOk = True Then
            vAnswer = "현재 문제를 닫습니다."
            MsgBox(vAnswer, MsgBoxStyle.Exclamation, "문제 닫기")
            subWinClose()
        Else
            vAnswer = "답안을 저장하지 않았습니다. 정말로 닫으시겠습니까?"
            vResult = MsgBox(vAnswer, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "문제 닫기")
            If Windows.Forms.DialogResult.Yes = vResult Then
                subWinClose()
            End If
        End If
    End Sub
End Class
