Public Class Dialog3
    ' The program's name and version are those of Form1's title.
    Private Sub Dialog3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Form1.Text
    End Sub
End Class
