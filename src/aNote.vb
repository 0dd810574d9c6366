''' <summary>
''' Holds one note in the Text setting: form load fills TextBox1 from it, and clicking Button1
''' copies the box's text back.
''' </summary>
Public Class aNote

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Text = TextBox1.Text
    End Sub

    Private Sub aNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.Text
    End Sub
End Class
