' Unlocks and loads the exam on a maximized, centred password screen. OK requires a non-empty
' entry and then calls fununzip. fununzip extracts the downloaded archive into pExSaveExam and
' loads the first XML file found there into pExamxmlDS. On success the click handler picks the
' next form from pKind, pPS and pLevels and closes this one. Alt+F4 is caught on both the form and
' panBack and routed to subProgramEnd.
Imports System.IO
Imports System.Xml

Public Class frmCheck3
    Dim vPassN As Integer
    Private Sub frmCheck3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached to panBack in Load, because panBack holds focus and would otherwise take Alt+F4
    ''' without the form seeing it.
    ''' </summary>
    Private Sub panKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Alt = True Then
            If e.KeyCode = Keys.F4 Then
                subProgramEnd()
            End If
        End If
    End Sub

    Private Sub frmCheck3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = panBack
        AddHandler panBack.KeyDown, AddressOf panKeyDown
        Me.WindowState = FormWindowState.Maximized
        ' Runs after maximizing so Me.Width and Me.Height are the full-screen size when the panel
        ' is centred.
        panBack.Left = Math.Round((Me.Width - panBack.Width) / 2, 0)
        panBack.Top = Math.Round((Me.Height - panBack.Height) / 2, 0)
    End Sub

    Private Sub picOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseEnter
        picOk.Image = My.Resources.resControl.ok_on
    End Sub

    Private Sub picOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOk.MouseLeave
        picOk.Image = My.Resources.resControl.ok_off
    End Sub

    Private Sub picCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.Click
        Dim vDR As Integer
        vDR = MsgBox("프로그램을 종료 합니다. 정말 종료 하시겠습니까?", MsgBoxStyle.YesNo Or _
                     MsgBoxStyle.Critical Or MsgBoxStyle.Question, "종료")
        ' End stops the program at once.
        If vDR = vbYes Then
            End
        End If
    End Sub

    Private Sub picCancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseEnter
        picCancel.Image = My.Resources.resControl.cancel_on
    End Sub

    Private Sub picCancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCancel.MouseLeave
        picCancel.Image = My.Resources.resControl.cancel_off
    End Sub

    Private Sub picOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOk.Click


        ' Any runtime error in this handler, including one raised while showing the next form,
        ' jumps to the error message at JUMP.
        On Error GoTo JUMP
        Dim vTrim As String
        vTrim = Trim(txtPass.Text)

        If vTrim = "" Then
            MsgBox("입력란이 비었습니다.", MsgBoxStyle.Exclamation, "비밀번호오류")
            Exit Sub
        End If

        If fununzip() = False Then
            MsgBox("시험 문제 파일 확인중 오류가 발생했습니다. 더이상 진행 할 수 없습니다. Alt-F4를 눌러 강제 종료 하세요.", _
                   MsgBoxStyle.Critical, "에러")
            Exit Sub
        Else
            MsgBox("시험 비밀번호를 확인하였습니다. 시험을 시작 합니다.", MsgBoxStyle.Information, "시험시작")
        End If

        ' Set to 1 before any follow-up form is shown.
        pExNo = 1

        ' NT or PC with pPS "S" go to frmMain at level "1" and to frmCheckQ1 otherwise. SA and VI
        ' have their own forms, and every other kind goes to frmCheckQ2.
        If (pKind = "NT" Or pKind = "PC") And pPS = "S" Then
            If pLevels = "1" Then
                frmMain.Show()
            Else
                frmCheckQ1.Show()
            End If

        ElseIf pKind = "SA" Then
            frmCheckR.Show()
        ElseIf pKind = "VI" Then
            frmMainVI.Show()
        Else
            frmCheckQ2.Show()
        End If
        ' Exit Sub keeps the success path from falling through into the error label.
        Me.Close()
        Exit Sub
JUMP:
        MsgBox("비밀번호 확인중 오류가 발생했습니다. 더이상 진행 할 수 없습니다. Alt-F4를 눌러 강제 종료 하세요.", _
               MsgBoxStyle.Critical, "에러")

    End Sub

    Private Function fununzip() As Boolean
        Dim vReturn As Boolean
        Dim xmlReader As XmlTextReader = Nothing
        On Error GoTo JUMP

        vReturn = False

        Dim vXmlFile As String
        Dim vExamFile, vExSaveExamS, vExSaveExamD, vDownFile As String
        vDownFile = pWebFile
        ' Returns False unless the archive exists and its name has an underscore to take the
        ' password index from.
        If File.Exists(pExSaveExam & vDownFile) AndAlso InStr(vDownFile, "_") > 0 Then
            Dim vFileNo As String
            ' For "exam_3.zip" the Mid gives "3.zip" and the Left gives "3". Without a dot, Left
            ' gets length -1 and throws, which ends at JUMP.
            vFileNo = Mid(vDownFile, InStr(vDownFile, "_") + 1)
            vFileNo = Microsoft.VisualBasic.Left(vFileNo, InStrRev(vFileNo, ".") - 1)

            Dim vPath As String
            vPath = pExSaveExam & pWebFile

            vExSaveExamS = pExSaveExam
            Using zip As C1.C1Zip.C1ZipFile = New C1.C1Zip.C1ZipFile
                zip.Open(vPath)
                ' The string "3" is converted to a number, so it picks pzipPass(2), making the
                ' file numbers 1-based.
                zip.Password = pzipPass(vFileNo - 1)

                Dim vZpath As String
                For Each entry As C1.C1Zip.C1ZipEntry In zip.Entries
                    ' Entries with an uncompressed size of zero are not extracted.
                    If entry.SizeUncompressed > 0 Then
                        vZpath = vExSaveExamS & entry.FileName
                        ' An entry whose name resolves outside pExSaveExam is skipped without any
                        ' error.
                        If funInFolder(vExSaveExamS, vZpath) Then
                            zip.Entries.Extract(entry.FileName, vZpath) '열기
                        End If
                    End If
                Next
            End Using


            Dim vDirSave As New DirectoryInfo(pExSaveExam)
            Dim vFiles() As FileInfo

            vFiles = vDirSave.GetFiles("*.xml")

            ' Both testinfo.inc and at least one XML file must be present after extraction, or the
            ' result stays False.
            If File.Exists(pExSaveExam & "testinfo.inc") And vFiles.Length > 0 Then
                ' Only the first XML file GetFiles returns is read.
                vExamFile = vFiles(0).Name

                xmlReader = New XmlTextReader(pExSaveExam & vExamFile)
                xmlReader.XmlResolver = Nothing
                xmlReader.WhitespaceHandling = WhitespaceHandling.None

                pExamxmlDS.ReadXml(xmlReader, XmlReadMode.ReadSchema)
                xmlReader.Close()
                xmlReader = Nothing

                ' The XML file is deleted once its data is held in pExamxmlDS.
                If File.Exists(pExSaveExam & vExamFile) Then
                    File.Delete(pExSaveExam & vExamFile)
                End If

                If pKind = "NT" Then
                    Dim vSubTime As Integer
                    ' Rows 0 to 2 must exist. With colTime values 10, 15 and 20 the sum is 45, so
                    ' 2700 is subtracted from pExTime.
                    vSubTime = (Val(pExamxmlDS.Tables(0).DefaultView.Table.Rows(0).Item("colTime").ToString) + _
                                Val(pExamxmlDS.Tables(0).DefaultView.Table.Rows(1).Item("colTime").ToString) + _
                                Val(pExamxmlDS.Tables(0).DefaultView.Table.Rows(2).Item("colTime").ToString)) * 60
                    pExTime = pExTime - vSubTime

                    ' Deleting from index 2 down means indexes 1 and 0 still name their original
                    ' rows even if Delete removes rows from the collection.
                    pExamxmlDS.Tables(0).DefaultView.Table.Rows(2).Delete()
                    pExamxmlDS.Tables(0).DefaultView.Table.Rows(1).Delete()
                    pExamxmlDS.Tables(0).DefaultView.Table.Rows(0).Delete()
                    pExTotal = pExTotal - 3

                End If

                vReturn = True
            End If
        End If

        Return vReturn
JUMP:
        ' The reader is non-null only if the error came after it was opened, so the half-read XML
        ' file is removed as well.
        If xmlReader IsNot Nothing Then
            xmlReader.Close()
            xmlReader = Nothing
            If File.Exists(pExSaveExam & vExamFile) Then
                File.Delete(pExSaveExam & vExamFile)
            End If
        End If
        Return False
    End Function

    Private Function funInFolder(ByVal vBase As String, ByVal vTarget As String) As Boolean
        ' A backslash is a separator here as on Windows, also where the system's separator is "/".
        Dim vFullBase As String = Path.GetFullPath(If(String.IsNullOrEmpty(vBase), ".", vBase).Replace("\", Path.DirectorySeparatorChar))
        ' Adding the trailing separator stops a base of "C:\exam" from matching a target under
        ' "C:\exam2".
        If Not vFullBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            vFullBase &= Path.DirectorySeparatorChar
        End If
        Dim vFullTarget As String = Path.GetFullPath(vTarget.Replace("\", Path.DirectorySeparatorChar))
        ' The comparison ignores case, as Windows paths do.
        Return vFullTarget.StartsWith(vFullBase, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
