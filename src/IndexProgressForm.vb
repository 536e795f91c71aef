''' <summary>
''' Sets the shared Module1.StopRequested flag when Stop is clicked, disabling the button, and
''' restores the button and status text whenever the form closes.
''' </summary>
Public Class IndexProgressForm

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' This form never clears the flag, so it stays True after closing.
        Module1.StopRequested = True
        Me.lblStatus.Text = "מבצע עצירה ..."
        Me.btnStop.Enabled = False
    End Sub

    Private Sub IndexProgressForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any error while resetting the controls is swallowed, so closing still proceeds.
        Try
            Me.btnStop.Enabled = True
            Me.btnStop.Text = "עצור"
            Me.lblStatus.Text = ""
        Catch ex As Exception

        End Try

    End Sub
End Class
