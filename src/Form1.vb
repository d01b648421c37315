''' <summary>
''' Runs a clock in Label1: one button starts Timer1, whose ticks write the current time, and
''' another stops it and restores the idle prompt and position. Other buttons open Form2 windows or
''' exit.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Start()
        ' The timestamp is wider than the idle text, so the label moves left while the clock runs.
        Label1.Location = New Point(174, 21)


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' HH gives 24-hour time, so 2:05:09 PM shows as 14:05:09; the first tick comes one
        ' interval after Start.
        Label1.Text = (Format(Now(), "yyyy-MM-dd HH:mm:ss"))

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Timer1.Stop()
        Label1.Text = "Click a button"
        Label1.Location = New Point(264, 22)


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Each click creates a separate instance, so several windows can be open at once.
        Dim newForm2 As New Form2
        newForm2.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Application.Exit()
    End Sub


End Class
