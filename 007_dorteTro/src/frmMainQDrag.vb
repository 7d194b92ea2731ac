' Runs a drag-and-drop exam question in a maximized form. On load it takes the main picture, six
' movable pictures and the running clock from the exam form chosen by pKind and pExNo, reads up to
' six target points from pTemp and restores a saved answer from pDrag. The mouse handlers let the
' user drag each small picture, which snaps onto a target only when dropped within 20 pixels of a
' free one and otherwise returns to its start place. Saving turns the picture places back into
' twips in subSaveAns and writes them under a header to pExamID_NN.ans in pExSaveUser. vStepN
' carries the picture being dragged from MouseDown to MouseMove and MouseUp, and vLocation holds
' the start places used by both the snap test and the return.
Imports System.Text
Imports System.IO
Imports System.Drawing.Imaging

Public Class frmMainQDrag
    Dim vSaveOk As Boolean                                          '답안저장 확인
    Dim vBasicSizeM As Point                                        '크기를 조절할 컨트롤 크기 저장-메인이미지
    Dim vBasicSizeS As Point                                        '크기를 조절할 컨트롤 크기 저장-선택이미지
    ''' <summary>
    ''' Seven start places captured in subDragSet: index 0 is picMain and index N is picSubN, so a
    ''' picture number can index it directly.
    ''' </summary>
    Dim vLocation(6) As Point                                       '선택이미지 위치
    ''' <summary>
    ''' Indexed by picture number minus one; True only between MouseDown and MouseUp on that
    ''' picture.
    ''' </summary>
    Dim vMove(5) As Boolean
    Dim vMovePoint(5) As Point                                       '이미지 이동중 여부 / 이동 좌표 -선택 6이미지
    ''' <summary>
    ''' Number of the picture being dragged, 1 to 6, taken from the picSubN control name; 0 means
    ''' none, which makes the move and up handlers do nothing.
    ''' </summary>
    Dim vStepN As Integer                                           '설문문장 단계별 조회화면 -문장 번호
    Dim vDragAns As String                                          '드래그앤드롭 답안 - 출력
    Dim vHostTime As Label
    ''' <summary>
    ''' Target points in pixels; entries not supplied by pTemp keep the default (0,0).
    ''' </summary>
    Dim vAnsLoc(5) As Point                                         '선택 이미지 답안의 접수체크좌표
#Region "#  메인 폼"
    Private Sub frmMainQDrag_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Enabled = False

        ' The form is disposed as it closes, so it is rebuilt each time it is shown.
        Me.Dispose()
    End Sub

    Private Sub frmMainQDrag_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        tpanelMain.Dock = DockStyle.Fill
        Dim vw, vh As Integer
        vw = Me.Width
        vh = Me.Height
        panTop.Left = Math.Round((vw - panTop.Width) / 2, 0)
        panDrag.Left = Math.Round((panCenter.Width - panDrag.Width) / 2, 0)
        panDrag.Top = Math.Round((panCenter.Height - panDrag.Height) / 2, 0)
        ' Str puts a leading space before a positive number, so Trim is needed before padding; for
        ' example 7 becomes "07".
        Dim vExNo As String = Trim(Str(pExNo))
        If Len(vExNo) = 1 Then
            vExNo = "0" & vExNo
        End If
        lblInfo.Text = pUserName & " " & pExamID
        ' Removes the word 없음 ("none") from the title.
        lblTitle.Text = Replace(pTitle, "없음", "")
        lblExNo.Text = vExNo
        lblTime.Text = ""
        vSaveOk = False
        vDragAns = "" '드래그앤드롭 답안 - 출력

        ' Must run before the timer starts, because it sets vHostTime, which Timer1_Tick reads.
        Call subDragSet()
        panDrag.Visible = True   '드래그앤드롭 화면 출력

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Takes the seven pictures and the clock from the exam form that opened this one, keeps their start places,
    ''' reads the targets from pTemp and puts the pictures of a saved answer (pDrag) back in place.
    ''' </summary>
    Private Sub subDragSet()
        Dim vImag() As PictureBox = {picMain, picSub1, picSub2, picSub3, picSub4, picSub5, picSub6}
        Dim vLabel() As Label = {lblSub1, lblSub2, lblSub3, lblSub4, lblSub5, lblSub6}
        Dim i As Integer
        Dim vArr(), vXY() As String
        For i = 0 To 6
            ' vHostTime is set on every pass but always to the same host form's clock label.
            If pKind = "SA" And pExNo <= 7 Then
                ' Picture i+1 from the host goes to vImag(i), so picMain gets 1 and picSub6 gets
                ' 7.
                vImag(i).Image = frmMainSA.funDragGetImage(i + 1)
                vHostTime = frmMainSA.lblTimerA
            ElseIf pKind = "VI" And pExNo <= 3 Then
                vImag(i).Image = frmMainVI.funDragGetImage(i + 1)
                vHostTime = frmMainVI.lblTimerA
            Else
                vImag(i).Image = frmMain.funDragGetImage(i + 1)
                vHostTime = frmMain.lblTimerA
            End If
            vLocation(i) = vImag(i).Location
        Next
        ' Math.Min keeps at most six targets; a pair without exactly one "|" is skipped, and Val
        ' turns text that is not numeric into 0.
        vArr = Split(Replace(pTemp, "##", ""), ",")
        For i = 0 To Math.Min(vArr.Length, 6) - 1
            vXY = Split(vArr(i), "|")
            If vXY.Length = 2 Then vAnsLoc(i) = New Point(funTwipsToPixel(Val(vXY(0)), True), funTwipsToPixel(Val(vXY(1)), False))
        Next
        ' Reads the comma list written by subSaveAns. An empty field splits into one part, so that
        ' picture stays at its start place.
        vArr = Split(Replace(pDrag, vbCrLf, ""), ",")
        For i = 0 To Math.Min(vArr.Length, 6) - 1
            vXY = Split(vArr(i), "|")
            If vXY.Length = 2 Then
                vImag(i + 1).Location = New Point(funTwipsToPixel(Val(vXY(0)), True), funTwipsToPixel(Val(vXY(1)), False))
                vLabel(i).Location = vImag(i + 1).Location
            End If
        Next
        For i = 1 To 6
            ' Handlers are added here rather than with Handles; since Load calls subDragSet once,
            ' each picture gets one of each.
            AddHandler vImag(i).MouseDown, AddressOf vPicSub_MouseDown
            AddHandler vImag(i).MouseMove, AddressOf vPicSub_MouseMove
            AddHandler vImag(i).MouseUp, AddressOf vPicSub_MouseUp
        Next
    End Sub

    Private Sub vPicSub_MouseDown(sender As Object, e As MouseEventArgs)
        ' The number comes from the control name, so renaming picSubN would break every array
        ' lookup below.
        vStepN = Val(Replace(sender.Name, "picSub", ""))
        vMove(vStepN - 1) = True
        ' The grab point is in the picture's own coordinates and is kept so the picture does not
        ' jump to the pointer.
        vMovePoint(vStepN - 1) = e.Location
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' This only mirrors the clock of the exam form that opened it. This form keeps no elapsed time of its own.
        lblTime.Text = vHostTime.Text
    End Sub

    Private Sub picSave_Click()
        Call subExamViewFormClose()
        Call subSaveAns()

        Dim vAnsText As String = vDragAns
        ' The stored time comes from frmMain even when the clock shown came from frmMainSA or
        ' frmMainVI.
        pUseTime = frmMain.funMainTick()
        Dim vExNo As String = lblExNo.Text
        If Len(vExNo) = 1 Then
            vExNo = "0" & vExNo
        End If

        Dim vFileName As String = pExamID & "_" & vExNo & ".ans"
        If File.Exists(pExSaveUser & vFileName) Then
            Dim msg, msgTitle As String
            Dim response As Integer

            msg = "이전에 작성한 답안이 존재 합니다. 덮어쓰기를 하시겠습니까?" & Chr(13) & Chr(10) _
            & "예(새로운 파일로 덮어쓰기), 아니오(기존 답안 파일 유지)"  ' Define message.
            msgTitle = "저장"   ' Define title.
            response = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, msgTitle) ' Display message.
            ' No keeps the old file, and vSaveOk stays False.
            If response = vbNo Then
                Exit Sub
            End If
        End If

        ' Header fields are separated by Chr(16) and end with a line break; the answer list
        ' follows on the next line.
        Dim vhead As String = pUserName & Chr(16) & pExamID & Chr(16) & pTitle & Chr(16) & vExNo & Chr(16) & pUseTime & Chr(16) & "드래그앤드롭" & Chr(16) & vbNewLine
        ' False overwrites any earlier file rather than appending to it.
        Dim tw As TextWriter = New StreamWriter(pExSaveUser & vFileName, False, System.Text.Encoding.UTF8)
        tw.WriteLine(vhead & vAnsText)
        tw.Flush()
        tw.Close()
        tw = Nothing

        MsgBox("사용자의 답안이 저장 되었습니다.", MsgBoxStyle.Information, "VALRIFEN7")
        vSaveOk = True
    End Sub

    Private Sub subWinClose()
        frmMain.WindowState = FormWindowState.Maximized
        Me.Close()
    End Sub

    ''' <summary>
    ''' Divides by 1440 twips per inch and multiplies by the screen DPI; at 96 DPI, 1440 twips give
    ''' 96 pixels and 100 twips give 6.67, which converts to 7.
    ''' </summary>
    Private Function funTwipsToPixel(ByVal vTwips As Long, vHorizontal As Boolean) As Long

        '------------------------------------------------------------
        ' 설명 : VB6 트윗치(Twip)단위를 Pixel로 변환
        ' 매개 : vTwips - (필수) Long, 트윅치
        '       vHorizontal - (필수) Boolean, 가로(True),세로(False)
        ' 리턴 : Long, 폭에 대한 픽셀
        ' 참고 : 트윗을 1/1440인치라 가정 (화면 1440x900 or 1440x1050 )
        Dim RatioTwip As Long = 1440 ' 1인치당 트윅 개수
        Dim ExampleGraphic As Graphics = Me.CreateGraphics()

        If vHorizontal = True Then
            funTwipsToPixel = (vTwips / RatioTwip) * ExampleGraphic.DpiX
        Else
            funTwipsToPixel = (vTwips / RatioTwip) * ExampleGraphic.DpiY
        End If
        ExampleGraphic.Dispose()
    End Function

    ''' <summary>
    ''' Inverse of funTwipsToPixel; at 96 DPI, 7 pixels give 105 twips, so a loaded value of 100 is
    ''' saved back as 105.
    ''' </summary>
    Private Function funPixelToTwips(ByVal vPixel As Long, vHorizontal As Boolean) As Long
        '------------------------------------------------------------
        ' 설명 : Pixel를 VB6 트윗치(Twip)단위로 변환
        ' 매개 : vPixel - (필수) Long, 픽셀
        '       vHorizontal - (필수) Boolean, 가로(True),세로(False)
        ' 리턴 : Long, 폭에 대한 트윅치
        ' 참고 : 트윗을 1/1440인치라 가정 (화면 1440x900 or 1440x1050 )
        Dim RatioTwip As Long = 1440 ' 1인치당 트윅 개수
        Dim ExampleGraphic As Graphics = Me.CreateGraphics()
        If vHorizontal = True Then
            funPixelToTwips = vPixel * RatioTwip / ExampleGraphic.DpiX
        Else
            funPixelToTwips = vPixel * RatioTwip / ExampleGraphic.DpiY
        End If
        ExampleGraphic.Dispose()

    End Function


    Private Sub vPicSub_MouseMove(sender As Object, e As MouseEventArgs)
        If vStepN > 0 Then
            If vMove(vStepN - 1) = True Then
                Dim vLabel() As Label = {lblSub1, lblSub2, lblSub3, lblSub4, lblSub5, lblSub6}
                ' Adds the pointer's offset from the grab point to the current place; for example,
                ' a grab at (10,10) and a move event at (25,12) shift the picture by (15,2).
                sender.Location = New Point(sender.Location.X + e.X - vMovePoint(vStepN - 1).X, sender.Location.Y + e.Y - vMovePoint(vStepN - 1).Y)
                ' The number label travels with its picture.
                vLabel(vStepN - 1).Location = sender.Location
            End If
        End If
    End Sub

    Private Sub vPicSub_MouseUp(sender As Object, e As MouseEventArgs)
        If vStepN > 0 Then
            vMove(vStepN - 1) = False '이용증 아님
            Dim bANImag As Boolean = False
            Dim vLabel() As Label = {lblSub1, lblSub2, lblSub3, lblSub4, lblSub5, lblSub6}
            Dim vImag() As PictureBox = {picSub1, picSub2, picSub3, picSub4, picSub5, picSub6}
            Dim bFind As Boolean = False
            Dim i, ii, iL, iM As Integer
            Dim vLoc As Point = New Point(sender.Location.x, sender.Location.y)
            iL = vAnsLoc.Length
            iM = vImag.Length
            ' Only the first target within range is tested; Exit For at the end of the match stops
            ' the search even when the snap is refused.
            For i = 0 To iL - 1
                ' Strict 20-pixel window on the top-left corner; with a target at (200,150), a
                ' drop at (215,140) snaps, while one at (220,150) does not.
                If vLoc.X > vAnsLoc(i).X - 20 And vLoc.X < vAnsLoc(i).X + 20 And _
                   vLoc.Y > vAnsLoc(i).Y - 20 And vLoc.Y < vAnsLoc(i).Y + 20 Then
                    Dim pAns As Point = vAnsLoc(i)
                    For ii = 0 To iM - 1
                        ' A target already occupied by another small picture refuses the drop.
                        If sender.name <> vImag(ii).Name And pAns = vImag(ii).Location Then
                            bANImag = True
                            Exit For
                        End If
                    Next
                    If bANImag = True Then
                        bFind = False
                        Exit For
                    End If
                    ' A target that equals a start place in vLocation(0) to vLocation(5) also
                    ' refuses the drop.
                    For ii = 0 To iM - 1
                        If vAnsLoc(i) = vLocation(ii) Then
                            bANImag = True
                            Exit For
                        End If
                    Next
                    If bANImag = True Then
                        bFind = False
                    Else
                        sender.Location = vAnsLoc(i)
                        vLabel(vStepN - 1).Location = sender.Location
                        bFind = True
                    End If

                    Exit For
                End If
            Next
            If bFind = False Then
                ' vLocation(vStepN) is the start place of this same picture, because index 0
                ' belongs to picMain.
                sender.Location = vLocation(vStepN)
                vLabel(vStepN - 1).Location = sender.Location
            End If
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub picMain_MouseDoubleClick(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles picMain.MouseDoubleClick

    End Sub


    Private Sub picMain_MouseDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles picMain.MouseDown
        ' Clearing vStepN here keeps the move and up handlers idle until a small picture is
        ' pressed again.
        vStepN = 0
    End Sub

    ''' <summary>
    ''' Builds vDragAns as six comma-separated fields, one for each of picSub1 to picSub6 in order,
    ''' for example "1500|900,,,,,".
    ''' </summary>
    Private Sub subSaveAns()
        Dim vImg(6) As PictureBox
        Dim vImgAns(5) As String
        Dim vPoin As Point
        Dim vText, vStr As String
        Dim i, il As Integer
        vImg = {picMain, picSub1, picSub2, picSub3, picSub4, picSub5, picSub6}
        vText = ""
        il = vImg.Length
        For i = 0 To il - 1
            vStr = ""
            If Not (IsNothing(vImg(i).Image)) And i > 0 And i <= vImgAns.Length Then
                vPoin = vImg(i).Location
                ' A picture whose coordinates fall outside 0 to picMain's width or height gives an
                ' empty field, which on reload leaves it at its start place.
                If vPoin.X < 0 Or vPoin.X > picMain.Width Or vPoin.Y < 0 Or vPoin.Y > picMain.Height Then

                Else
                    vStr = funPixelToTwips(vPoin.X, True) & "|" & funPixelToTwips(vPoin.Y, False)
                End If
            End If
            If i > 0 And i <= vImgAns.Length Then
                vText = vText & vStr & ","
            End If
        Next
        If Not vText = "" Then
            ' Drops the trailing comma, so six fields are joined by five commas.
            vText = Strings.Left(vText, Len(vText) - 1)
        End If
        vDragAns = vText
    End Sub
    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        Try
            ' pEView records whether the view form is shown, so the button toggles it; any error
            ' while opening or closing is ignored.
            If pEView Then
                frmExamView.Close()
                pEView = False
            Else
                pEView = True
                frmExamView.Show()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Saving runs first; declining to overwrite leaves vSaveOk False and leads to the
        ' close-without-saving question below.
        picSave_Click()
        If vSaveOk Then '답안이 저장 되었을 경우 창을 닫는다
            Dim vmsg As String = "현재 문제를 닫습니다."
            MsgBox(vmsg, MsgBoxStyle.Exclamation, "문제 닫기")
            subWinClose()
        Else '답안 미저장 경우 메세지 출력후 닫는다
            Dim vmsg As String = "답안을 저장하지 않았습니다. 정말로 닫으시겠습니까?"
            Dim vSel As Integer = MsgBox(vmsg, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "문제 닫기")
            If vSel = vbYes Then
                subWinClose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the picture in picShow centered on the form with a label built from the picture
    ''' number; clicking picShow hides both again.
    ''' </summary>
    Private Sub subImageZoom(vpic As PictureBox)
        If Not (IsNothing(vpic.Image)) Then
            Dim vpoin As Point = CType(vpic.Image.Size, Point)
            picShow.Image = vpic.Image
            picShow.Left = Math.Round((Me.Width - picShow.Width) / 2, 0)
            picShow.Top = Math.Round((Me.Height - picShow.Height) / 2, 0)
            picShow.Visible = True
            lblShow.Location = picShow.Location
            lblShow.Text = "그림" & Replace(vpic.Name, "picSub", "")
            lblShow.Visible = True
            lblShow.BringToFront()
        End If
    End Sub

    Private Sub picShow_Click(sender As Object, e As EventArgs) Handles picShow.Click
        picShow.Visible = False
        lblShow.Visible = False
    End Sub

    Private Sub picSub1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub1.MouseDoubleClick
        Call subImageZoom(picSub1)
    End Sub
    Private Sub picSub2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub2.MouseDoubleClick
        Call subImageZoom(picSub2)
    End Sub
    Private Sub picSub3_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub3.MouseDoubleClick
        Call subImageZoom(picSub3)
    End Sub
    Private Sub picSub4_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub4.MouseDoubleClick
        Call subImageZoom(picSub4)
    End Sub
    Private Sub picSub5_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub5.MouseDoubleClick
        Call subImageZoom(picSub5)
    End Sub
    Private Sub picSub6_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles picSub6.MouseDoubleClick
        Call subImageZoom(picSub6)
    End Sub


#End Region

End Class
