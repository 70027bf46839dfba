Imports Microsoft.Win32
''' <summary>
''' Turns the logon screen saver on: the user picks one of the screen savers in System32 and a wait.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each saver As String In My.Computer.FileSystem.GetFiles("C:\Windows\System32", FileIO.SearchOption.SearchTopLevelOnly, "*.scr")
            ListBox1.Items.Add(IO.Path.GetFileName(saver))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Select a screen saver from the list", MsgBoxStyle.Exclamation, "No screen saver selected")
            Return
        End If
        ' HKEY_USERS\.DEFAULT holds the settings the logon desktop uses; Windows keeps them as text.
        Registry.SetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "SCRNSAVE.EXE", "C:\Windows\System32\" & ListBox1.SelectedItem)
        Registry.SetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveTimeOut", CStr(NumericUpDown1.Value * 60))
        Registry.SetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", "1")
        Form1.Button9.Text = "Disable Logon Screen Saver"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
