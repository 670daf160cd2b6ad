Public Class Form1
    ''' <summary>
    ''' Progress counter shared by all three timers; each phase resets it to 0 before starting the
    ''' next.
    ''' </summary>
    Dim percent As String
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Label2.Text = "Checking files/settings..." + percent + "%"
        percent = percent + 1
        ' The label shows the value before the increment, so 99% is the last shown; the hundredth
        ' tick runs the check.
        If percent = 100 Then
            Timer1.Stop()
            ' Relative path, resolved against the current working directory.
            If My.Computer.FileSystem.FileExists("mgck_dck.exe") = True Then
                percent = 0
                Timer2.Start()
            Else
                ShowMissingFilesError()
            End If
        Else

        End If
    End Sub
    ''' <summary>
    ''' End terminates the whole process at once, so no later timer tick runs.
    ''' </summary>
    Public Sub ShowMissingFilesError()
        MsgBox("Some files/folders are missing that are needed to run Magic Dock Correctly, Try reinstalling this application to fix this problem", MsgBoxStyle.Critical, "Error")
        End
    End Sub
    ''' <summary>
    ''' Starts the chain: Timer1 checks the dock program, Timer2 the item list, Timer3 counts down
    ''' before exit.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        percent = 0
        Timer1.Start()
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Label2.Text = "Loading items..." + percent + "%"
        percent = percent + 1
        If percent = 100 Then
            Timer2.Stop()
            If My.Computer.FileSystem.FileExists("itemlist.conf") = True Then
                percent = 0
                ' The dock runs as a separate process, so the End in Timer3 does not close it.
                Process.Start("mgck_dck.exe")
                Timer3.Start()
            Else
                ShowMissingFilesError()
            End If
        End If
    End Sub

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Label2.Text = "Loading interface..." + percent + "%"
        percent = percent + 1
        If percent = 100 Then
            Timer3.Stop()
            End
        End If
    End Sub
End Class
