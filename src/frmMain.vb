''' <summary>
''' A launcher form that lets the user pick one of four partner-AI modes, remembers that mode and a
''' game executable name in application settings, and starts the game through a generated batch
''' file. On load, the saved mode is restored by checking a radio button, which raises that button's
''' CheckedChanged handler when its state changes. That handler sets the fonts, the description
''' label and the saved code. The executable name is reused from settings or found by scanning the
''' working directory, and Browse can replace it only with a file from that same directory. Play
''' builds the batch text from the mode and the name, writes and runs it, then minimizes the form.
''' </summary>
Public Class frmMain
    Dim fbold As Font = New Font("", 8.25, FontStyle.Bold)
    Dim fnorm As Font = New Font("", 8.25, FontStyle.Regular)
    Public mugen, ai As String
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case My.Settings._picked
            Case "a"
                rbP1.Checked = True
            Case "b"
                rbP2.Checked = True
            Case "c"
                rbVS.Checked = True
            Case Else
                rbNormal.Checked = True
        End Select

        ' The string "NULL" marks that no executable has been saved; otherwise the first file, in
        ' GetFiles order, whose path contains ".exe" but not "MugenAI.exe" is taken and stored. If
        ' no file matches, mugen stays Nothing.
        If My.Settings._exe = "NULL" Then
            Dim fileEntries As String() = System.IO.Directory.GetFiles(System.IO.Directory.GetCurrentDirectory())
            For Each fileName As String In fileEntries
                If fileName.Contains(".exe") And Not fileName.Contains("MugenAI.exe") = True Then
                    mugen = System.IO.Path.GetFileName(fileName)
                    My.Settings._exe = mugen
                    Exit For
                End If
            Next
        Else
            mugen = My.Settings._exe
        End If

        lblpath.Text = mugen
        Me.ShowInTaskbar = True
        Me.ShowIcon = True
        btnPlay.Focus()
    End Sub
    ''' <summary>
    ''' None of the four CheckedChanged handlers tests Checked, so each also runs when its button is
    ''' unchecked.
    ''' </summary>
    Private Sub rbP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP1.CheckedChanged
        rbP1.Font = fbold
        rbP2.Font = fnorm
        rbVS.Font = fnorm
        rbNormal.Font = fnorm
        My.Settings._picked = "a"
        lblInfo.Text = "Disable P1 partner's AI (P3)"
    End Sub
    Private Sub rbP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP2.CheckedChanged
        rbP1.Font = fnorm
        rbP2.Font = fbold
        rbVS.Font = fnorm
        rbNormal.Font = fnorm
        My.Settings._picked = "b"
        lblInfo.Text = "Disable P2 partner's AI (P4)"
    End Sub
    Private Sub rbVS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVS.CheckedChanged
        rbP1.Font = fnorm
        rbP2.Font = fnorm
        rbVS.Font = fbold
        rbNormal.Font = fnorm
        My.Settings._picked = "c"
        lblInfo.Text = "Disable both partner's AI (P3 and P4)"
    End Sub
    Private Sub rbNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNormal.CheckedChanged
        rbP1.Font = fnorm
        rbP2.Font = fnorm
        rbVS.Font = fnorm
        rbNormal.Font = fbold
        ' Load has no case for "e", so this code reaches Case Else there and in btnPlay_Click,
        ' both of which mean normal play.
        My.Settings._picked = "e"
        lblInfo.Text = "Normal gameplay"
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim myStream As System.IO.Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.Title = "Browse Executable Mugen"
        openFileDialog1.Filter = "Mugen game (*.exe)|*.exe|All Files|*.*"

        openFileDialog1.RestoreDirectory = True
        openFileDialog1.InitialDirectory = System.IO.Directory.GetCurrentDirectory()

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' The stream is opened only to confirm that the chosen file can be read, and it is
                ' closed at once.
                myStream = openFileDialog1.OpenFile()
                If Not (myStream Is Nothing) Then
                    ' The folder must equal the working directory exactly as a string; otherwise
                    ' mugen and the saved name keep their old values.
                    If Not System.IO.Path.GetDirectoryName(openFileDialog1.FileName) = System.IO.Directory.GetCurrentDirectory Then
                        MessageBox.Show("The game and this application must be together in the same folder in order for it to work.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        mugen = System.IO.Path.GetFileName(openFileDialog1.FileName)
                        My.Settings._exe = mugen
                    End If
                    myStream.Close()
                End If
            Catch Ex As Exception
                MsgBox(Ex.Message)
            End Try
            ' This runs after success, a warning or an error alike, so the label always shows
            ' whichever name is current.
            lblpath.Text = mugen
        End If
    End Sub
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' The batch file sits in the working directory and is rewritten on each Play.
        Dim batchPath As String = System.IO.Directory.GetCurrentDirectory() + "/ai_brinetix.bat"
        Select Case My.Settings._picked
            Case "a"    'just p1
                ' The empty quoted pair fills start's window-title argument, so the quoted exe
                ' name is read as the program. With game.exe, the line becomes start "" /d .
                ' "game.exe" -p1.ai 0 -p3.ai 0.
                ai = "@echo off" + vbCrLf + vbCrLf + _
                    "REM (" + lblInfo.Text + ") " + vbCrLf + vbCrLf + _
                    "start """" /d . """ + mugen + """ -p1.ai 0 -p3.ai 0" + vbCrLf + _
                    "exit /b"
            Case "b"    'just p2
                ai = "@echo off" + vbCrLf + vbCrLf + _
                    "REM (" + lblInfo.Text + ") " + vbCrLf + vbCrLf + _
                    "start """" /d . """ + mugen + """ -p2.ai 0 -p4.ai 0" + vbCrLf + _
                    "exit /b"
            Case "c"    'both p1 p2
                ai = "@echo off" + vbCrLf + vbCrLf + _
                    "REM (" + lblInfo.Text + ") " + vbCrLf + vbCrLf + _
                    "start """" /d . """ + mugen + """ -p1.ai 0 -p2.ai 0 -p3.ai 0 -p4.ai 0" + vbCrLf + _
                    "exit /b"
            Case Else   'Normal not to choose anything
                ' The same command with no -pN.ai flags, so no player's AI is changed.
                ai = "@echo off" + vbCrLf + vbCrLf + _
                        "REM (" + lblInfo.Text + ") " + vbCrLf + vbCrLf + _
                        "start """" /d . """ + mugen + """" + vbCrLf + _
                        "exit /b"
        End Select
        ' False overwrites the file instead of appending, so only the latest mode is ever run.
        My.Computer.FileSystem.WriteAllText(batchPath, ai, False)
        ' The bare file name is resolved against the working directory, the same folder batchPath
        ' used.
        System.Diagnostics.Process.Start("ai_brinetix.bat")
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Each radio Click handler moves focus back to Play.
    ''' </summary>
    Private Sub rbP1_Click(sender As Object, e As EventArgs) Handles rbP1.Click
        btnPlay.Focus()
    End Sub

    Private Sub rbP2_Click(sender As Object, e As EventArgs) Handles rbP2.Click
        btnPlay.Focus()
    End Sub

    Private Sub rbVS_Click(sender As Object, e As EventArgs) Handles rbVS.Click
        btnPlay.Focus()
    End Sub
    Private Sub rbNormal_Click(sender As Object, e As EventArgs) Handles rbNormal.Click
        btnPlay.Focus()
    End Sub
End Class
