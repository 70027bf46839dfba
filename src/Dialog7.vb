Imports Microsoft.Win32
''' <summary>
''' The caption and text of the message Windows shows before logon. Both empty means no message.
''' </summary>
Public Class Dialog7
    Private Const Policies As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"

    ' The default instance is kept between showings, so each showing reads the registry again.
    Private Sub Dialog7_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Return
        TextBox1.Text = Registry.GetValue(Policies, "legalnoticecaption", "")
        TextBox2.Text = Registry.GetValue(Policies, "legalnoticetext", "")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Registry.SetValue(Policies, "legalnoticecaption", TextBox1.Text)
        Registry.SetValue(Policies, "legalnoticetext", TextBox2.Text)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
