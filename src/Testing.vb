Public Class Testing
    Dim Ticks As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Ticks = 0
        Timer1.Enabled = True
        ' Application.DoEvents lets Timer1_Tick run on this same UI thread; otherwise Ticks never
        ' changes.
        While Ticks < 50
            Application.DoEvents()

        End While
        Timer1.Enabled = False
        MsgBox("loop ended")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Ticks += 1
    End Sub
End Class
