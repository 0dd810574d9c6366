''' <summary>
''' Shows the time of day in Label1, rewritten as text on each Timer1 tick once form load starts the
''' timer.
''' </summary>
Public Class aClock

    Private Sub aClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = CStr(TimeOfDay)
    End Sub
End Class
