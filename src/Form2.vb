''' <summary>
''' A window whose one button closes only this form; hovering swaps the caption to a confirmation
''' question, and leaving restores the normal caption.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button1_MouseEnter(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1.MouseEnter
        Button1.Text = "Are you sure you want to exit?"
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button1.MouseLeave
        Button1.Text = "Close this window"
    End Sub

End Class
