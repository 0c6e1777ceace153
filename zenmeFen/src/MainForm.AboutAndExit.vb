' Handles the main form's about and exit buttons: one shows the about box, and the two exit
' buttons save settings and end the process with End. ExitButton2 also runs DisableAllTimers,
' SafeSettingReload and PowerDownProcess first, optionally after a Yes/No prompt.
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub AboutButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton2.Click
        My.Forms.AboutBox1.Show()
    End Sub

    Private Sub ExitButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton2.Click
        ' The prompt appears only when ConfirmExit is ticked; answering No leaves the application
        ' running.
        If ConfirmExit.Checked Then
            Dim result As Integer = MsgBox("Are you sure ?", MsgBoxStyle.YesNo, "Closing application")
            If result = MsgBoxResult.Yes Then
                DisableAllTimers()
                My.Settings.Save()
                SafeSettingReload()
                PowerDownProcess()
                End
            End If
        Else
            DisableAllTimers()
            My.Settings.Save()
            SafeSettingReload()
            PowerDownProcess()
            End
        End If
    End Sub
    ''' <summary>
    ''' This exit saves settings and closes RS232 but skips the timer, reload and power-down calls
    ''' that ExitButton2 makes.
    ''' </summary>
    Private Sub ExitButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton3.Click
        My.Settings.Save()
        RS232.Close()
        End
    End Sub
End Class
