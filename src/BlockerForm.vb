''' <summary>
''' Window that cancels any close the user starts, such as the close box or Alt+F4, but closes for
''' every other close reason.
''' </summary>
Public Class BlockerForm

    Private Sub BlockerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub BlockerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
