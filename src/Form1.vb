' Drives a tool for customizing the Windows logon screen: it reads logon settings from the
' registry, replaces the logon background, toggles the startup sound and the logon screen saver,
' and restores backed-up copies of authui.dll and basebrd.dll. Background and system-file changes
' go through Process1, which is reused for every step by replacing StartInfo.Arguments and
' starting it again. Most of those steps wait for exit so that each one finishes before the next
' begins. On load, and again after a restore, it copies authui.dll and basebrd.dll into the
' working directory, runs Lib_Bt.dll with the .bru scripts and deletes the copies. It then
' composes preview images from bitmaps in the suprt folder, and several buttons redraw a preview
' from those same files after their dialog closes.
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Public Class Form1
    Dim quote As Char

    ''' <summary>
    ''' Replaces the logon background with a picture the user picks, then enables Button2 so the
    ''' change can be undone.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
       
        OpenFileDialog1.Filter = "Picture files (*.*)|*.*"
        ' A cancelled dialog leaves FileName as it was (the designer sets "OpenFileDialog1"), so
        ' the dialog's result tells whether a file was chosen this time.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            ErrorProvider1.SetError(Button1, "No image is selected")
        Else
            ErrorProvider1.Clear()
            If OpenFileDialog1.FileName = "" Then

            Else
                ' The filter lets any file through, and one that is not an image can't be loaded.
                Try
                    PictureBox1.Load(OpenFileDialog1.FileName)
                Catch ex As Exception
                    ErrorProvider1.SetError(Button1, "The selected file is not an image")
                    Exit Sub
                End Try
                ' Every source is stretched to exactly 1024x768 whatever its shape, so an 800x600
                ' picture is scaled by 1.28 on both axes, while a 1000x500 one is scaled unevenly
                ' and ends up distorted.
                Dim bmp As New Bitmap(1024, 768)
                Using gphx As Graphics = Graphics.FromImage(bmp)
                    gphx.DrawImage(PictureBox1.Image, 0, 0, bmp.Width, bmp.Height)
                End Using
                ' The resized copy replaces the loaded image, so the preview shows what is written
                ' to disk rather than the original file.
                PictureBox1.Image = bmp
                ' The relative name places the JPEG in the current working directory, which is
                ' where the size check and the later copy and delete commands look for it.
                bmp.Save("Valmerio.jpg", Drawing.Imaging.ImageFormat.Jpeg)
                ' The limit is measured on the encoded JPEG, not on the picked file, so a large
                ' source can still pass once it has been resized and compressed; a 260,000-byte
                ' result is refused, and nothing is copied.
                If FileLen("Valmerio.jpg") > 255000 Then
                    
                    MsgBox("The selected file size is more than 250 kb.It is only allowed to add a file of size less than 250 kb", MsgBoxStyle.Exclamation, "Inavlid file Size")
                Else
                    ' The background directory is created and the OEMBackground flag is set before
                    ' the old JPEGs are removed and the new one is copied in; the copy is named
                    ' backgrounddefault.jpg, the same path Form1_Load reads when the flag is 1.
                    Process1.StartInfo.Arguments = "/c md C:\windows\system32\oobe\info\backgrounds"
                    Process1.Start()

                    Process1.StartInfo.Arguments = "/c reg add HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background /v OEMBackground /t REG_DWORD /d 1 /f"
                    Process1.Start()

                    Process1.StartInfo.Arguments = "/c del C:\windows\system32\oobe\info\backgrounds\*.jpg"
                    Process1.Start()
                    Process1.WaitForExit()

                    Process1.StartInfo.Arguments = "/c copy Valmerio.jpg %windir%\system32\oobe\info\backgrounds\backgrounddefault.jpg"
                    Process1.Start()
                    Process1.WaitForExit()

                    ' Removing the temporary JPEG waits for exit, so Button2 is enabled only after
                    ' the whole sequence has run.
                    Process1.StartInfo.Arguments = "/c del Valmerio.jpg"
                    Process1.Start()
                    Process1.WaitForExit()
                    Button2.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning a String to a Char keeps only the first character of the label's text.
        quote = Label3.Text
        ' Registry.GetValue returns the default 0 when the value is absent, so a missing
        ' DisableStartupSound counts as the sound being on, and the button then offers to disable
        ' it.
        If Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\BootAnimation", "DisableStartupSound", 0) = 0 Then
            Button8.Text = "Disable Startup Sound"
        Else
            Button8.Text = "Enable Startup Sound"
        End If
        ' The button text shows the action a click will take, so it is the opposite of the current
        ' ScreenSaveActive state.
        If Registry.GetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", 0) = 0 Then
            Button9.Text = "Enable Logon Screen Saver"
        Else
            Button9.Text = "Disable Logon Screen Saver"
        End If
        ' Button3 (restore) is enabled only while the backup authui_original.dll exists, since
        ' that file is what Button3_Click renames back into place.
        If My.Computer.FileSystem.FileExists("C:\Windows\System32\authui_original.dll") Then
            Button3.Enabled = True
        End If
        ' Each WaitForExit keeps these steps in strict order: copy the system DLL locally, run the
        ' Lib_Bt.dll script steps, and only then delete the working copies and go on to read the
        ' suprt bitmaps.
        Process1.StartInfo.Arguments = "/c Copy %windir%\System32\authui.dll authui.dll"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrip.bru"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrips.bru"
        Process1.Start()
        Process1.WaitForExit()

        Process1.StartInfo.Arguments = "/c Copy %windir%\Branding\Basebrd\Basebrd.dll basebrd.dll"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrip2.bru"
        Process1.Start()
        Process1.WaitForExit()
        ' Deletes both working copies made above in a single command.
        Process1.StartInfo.Arguments = "/c del basebrd.dll,authui.dll"
        Process1.Start()
        Process1.WaitForExit()
        ' OEMBackground = 1 means a custom background is active, so that JPEG is shown and Button2
        ' is offered to revert it; otherwise the stock background.bmp is shown and there is
        ' nothing to revert.
        If Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background", "OEMBackground", 0) = 1 Then
            PictureBox1.Load("C:\windows\system32\oobe\info\backgrounds\backgrounddefault.jpg")
            Button2.Enabled = True
        Else
            PictureBox1.Load("C:\Windows\System32\oobe\background.bmp")
            Button2.Enabled = False
        End If

        Dim easeOfAccessPreview As New Bitmap(35, 28)
        Dim base1 As Bitmap = New Bitmap("suprt\file1a.bmp")
        Dim base4 As Bitmap = New Bitmap("suprt\file4a.bmp")
        Dim easeOfAccessGraphics As Graphics
        ' All the bitmaps are given the same 100 DPI so that DrawImage at a point draws each layer
        ' at its pixel size; with mismatched DPI the layers would be scaled.
        easeOfAccessPreview.SetResolution(100, 100)
        base1.SetResolution(100, 100)
        base4.SetResolution(100, 100)
        easeOfAccessGraphics = Graphics.FromImage(easeOfAccessPreview)
        easeOfAccessGraphics.DrawImage(base1, 0, 0)
        ' The second layer sits 6 px right and 2 px down on the 35x28 canvas, over the base layer
        ' drawn at the origin.
        easeOfAccessGraphics.DrawImage(base4, 6, 2)
        easeOfAccessGraphics.Dispose()

        PictureBox6.Image = easeOfAccessPreview
        ' The source bitmaps are disposed once they are drawn, which releases the files; the
        ' composed preview stays alive because PictureBox6 now holds it.
        base1.Dispose()
        base4.Dispose()

        ' The 58x28 canvas holds two layered pairs: base1s at x 0 and base1sl at x 38, with base4s
        ' drawn over them at (7,2) and base4sl at (43,10).
        Dim shutdownPreview As New Bitmap(58, 28)
        Dim base1s As Bitmap = New Bitmap("suprt\file1s.bmp")
        Dim base1sl As Bitmap = New Bitmap("suprt\file1sl.bmp")
        Dim base4s As Bitmap = New Bitmap("suprt\file4s.bmp")
        Dim base4sl As Bitmap = New Bitmap("suprt\file4sl.bmp")
        Dim shutdownGraphics As Graphics
        shutdownPreview.SetResolution(100, 100)
        base1s.SetResolution(100, 100)
        base1sl.SetResolution(100, 100)
        base4s.SetResolution(100, 100)
        base4sl.SetResolution(100, 100)
        shutdownGraphics = Graphics.FromImage(shutdownPreview)
        shutdownGraphics.DrawImage(base1s, 0, 0)
        shutdownGraphics.DrawImage(base1sl, 38, 0)
        shutdownGraphics.DrawImage(base4s, 7, 2)
        shutdownGraphics.DrawImage(base4sl, 43, 10)
        shutdownGraphics.Dispose()
        PictureBox3.Image = shutdownPreview
        base1s.Dispose()
        base1sl.Dispose()
        base4s.Dispose()
        base4sl.Dispose()

        PictureBox5.Load("suprt\file1.bmp")
        PictureBox4.Load("Suprt\Back.bmp")
        ' The image is decoded from an in-memory copy of the bytes, so it does not keep UIF.bmp
        ' open, and the same file can be read again after Dialog6 closes.
        PictureBox7.BackgroundImage = Image.FromStream(New IO.MemoryStream(My.Computer.FileSystem.ReadAllBytes("Suprt\UIF.bmp")))
    End Sub

    ''' <summary>
    ''' Sets OEMBackground back to 0 and shows the stock background; the custom JPEG stays on disk
    ''' and is not deleted.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process1.StartInfo.Arguments = "/c reg add HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background /v OEMBackground /t REG_DWORD /d 0 /f"
        Process1.Start()

        PictureBox1.Load("C:\Windows\System32\oobe\background.bmp")
        Button2.Enabled = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' ShowDialog blocks until the dialog closes, so the reload that follows picks up Back.bmp
        ' as it is after the dialog.
        Dialog5.ShowDialog()
        PictureBox4.Load("Suprt\Back.bmp")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dialog1.ShowDialog()
        PictureBox5.Load("Suprt\file1.bmp")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' After the dialog closes, the shutdown preview is rebuilt with the same layering and
        ' offsets that Form1_Load uses.
        Dialog2.ShowDialog()
        Dim shutdownPreview As New Bitmap(58, 28)
        Dim base1s As Bitmap = New Bitmap("suprt\file1s.bmp")
        Dim base1sl As Bitmap = New Bitmap("suprt\file1sl.bmp")
        Dim base4s As Bitmap = New Bitmap("suprt\file4s.bmp")
        Dim base4sl As Bitmap = New Bitmap("suprt\file4sl.bmp")
        Dim shutdownGraphics As Graphics
        shutdownPreview.SetResolution(100, 100)
        base1s.SetResolution(100, 100)
        base1sl.SetResolution(100, 100)
        base4s.SetResolution(100, 100)
        base4sl.SetResolution(100, 100)
        shutdownGraphics = Graphics.FromImage(shutdownPreview)
        shutdownGraphics.DrawImage(base1s, 0, 0)
        shutdownGraphics.DrawImage(base1sl, 38, 0)
        shutdownGraphics.DrawImage(base4s, 7, 2)
        shutdownGraphics.DrawImage(base4sl, 43, 10)
        shutdownGraphics.Dispose()
        PictureBox3.Image = shutdownPreview
        base1s.Dispose()
        base1sl.Dispose()
        base4s.Dispose()
        base4sl.Dispose()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dialog3.ShowDialog()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        Dialog4.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dialog6.ShowDialog()
        PictureBox7.BackgroundImage = Image.FromStream(New IO.MemoryStream(My.Computer.FileSystem.ReadAllBytes("Suprt\UIF.bmp")))

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dialog7.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' After the dialog closes, the ease-of-access preview is rebuilt with the same layering
        ' and offsets that Form1_Load uses.
        Dialog8.ShowDialog()
        Dim easeOfAccessPreview As New Bitmap(35, 28)
        Dim base1 As Bitmap = New Bitmap("suprt\file1a.bmp")
        Dim base4 As Bitmap = New Bitmap("suprt\file4a.bmp")
        Dim easeOfAccessGraphics As Graphics
        easeOfAccessPreview.SetResolution(100, 100)
        base1.SetResolution(100, 100)
        base4.SetResolution(100, 100)
        easeOfAccessGraphics = Graphics.FromImage(easeOfAccessPreview)
        easeOfAccessGraphics.DrawImage(base1, 0, 0)
        easeOfAccessGraphics.DrawImage(base4, 6, 2)
        easeOfAccessGraphics.Dispose()

        PictureBox6.Image = easeOfAccessPreview
        base1.Dispose()
        base4.Dispose()
    End Sub


    ''' <summary>
    ''' Puts back whichever backups exist, then repeats the load-time script steps and redraws every
    ''' preview, so the form reflects the restored files.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If My.Computer.FileSystem.FileExists("C:\Windows\System32\authui_original.dll") Then
           
            ' With &&, icacls runs only if takeown succeeds; ownership and full control let the
            ' following del replace the system file.
            Process1.StartInfo.Arguments = "/c takeown /f %windir%\System32\authui.dll && icacls %windir%\System32\authui.dll /grant administrators:F"
            Process1.Start()
            Process1.WaitForExit()
            
            ' Explorer is stopped before the DLL swap and started again at the end of this block;
            ' that final start is not waited for.
            Process1.StartInfo.Arguments = "/c taskkill /im explorer.exe /f"
            Process1.Start()
            Process1.WaitForExit()
            Process1.StartInfo.Arguments = "/c del %windir%\System32\authui.dll"
            Process1.Start()
            Process1.WaitForExit()
            Process1.StartInfo.Arguments = "/c ren %windir%\System32\authui_original.dll authui.dll"
            Process1.Start()
            Process1.WaitForExit()

            Process1.StartInfo.Arguments = "/c explorer"
            Process1.Start()

            ' A successful rename removes the _original name, so if that file still exists the
            ' swap did not happen.
            If My.Computer.FileSystem.FileExists("C:\Windows\System32\authui_original.dll") Then
                MsgBox("Failed to restore files please Reboot your computer and continue", MsgBoxStyle.Critical, "Process failed")
            Else
                MsgBox("All settings reset to default", MsgBoxStyle.Information, "Process completed")
            End If
            ' With the backup used up, the restore button is turned off to match the check in
            ' Form1_Load.
            Button3.Enabled = False
        End If
        ' This block runs on its own, whether or not authui was restored; it is skipped when no
        ' basebrd backup exists.
        If My.Computer.FileSystem.FileExists("C:\Windows\Branding\Basebrd\Basebrd_original.dll") Then
          
            Process1.StartInfo.Arguments = "/c del %windir%\Branding\Basebrd\Basebrd.dll"
            Process1.Start()
            Process1.WaitForExit()
            
            Process1.StartInfo.Arguments = "/c ren %windir%\Branding\Basebrd\Basebrd_original.dll Basebrd.dll"
            Process1.Start()
            Process1.WaitForExit()
            
            ' Reruns the Scrip2.bru step on the restored basebrd.dll, through the same copy,
            ' script and delete order used on load.
            Process1.StartInfo.Arguments = "/c Copy %windir%\Branding\Basebrd\Basebrd.dll basebrd.dll"
            Process1.Start()
            Process1.WaitForExit()
            Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrip2.bru"
            Process1.Start()
            Process1.WaitForExit()
            Process1.StartInfo.Arguments = "/c del basebrd.dll"
            Process1.Start()
            Process1.WaitForExit()

        End If
        ' The same sequence as in Form1_Load, run on whatever DLLs are now in place.
        Process1.StartInfo.Arguments = "/c Copy %windir%\System32\authui.dll authui.dll"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrip.bru"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrips.bru"
        Process1.Start()
        Process1.WaitForExit()

        Process1.StartInfo.Arguments = "/c Copy %windir%\Branding\Basebrd\Basebrd.dll basebrd.dll"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c Lib_Bt.dll Scrip2.bru"
        Process1.Start()
        Process1.WaitForExit()
        Process1.StartInfo.Arguments = "/c del basebrd.dll,authui.dll"
        Process1.Start()
        Process1.WaitForExit()

        Dim shutdownPreview As New Bitmap(58, 28)
        Dim base1s As Bitmap = New Bitmap("suprt\file1s.bmp")
        Dim base1sl As Bitmap = New Bitmap("suprt\file1sl.bmp")
        Dim base4s As Bitmap = New Bitmap("suprt\file4s.bmp")
        Dim base4sl As Bitmap = New Bitmap("suprt\file4sl.bmp")
        Dim shutdownGraphics As Graphics
        shutdownPreview.SetResolution(100, 100)
        base1s.SetResolution(100, 100)
        base1sl.SetResolution(100, 100)
        base4s.SetResolution(100, 100)
        base4sl.SetResolution(100, 100)
        shutdownGraphics = Graphics.FromImage(shutdownPreview)
        shutdownGraphics.DrawImage(base1s, 0, 0)
        shutdownGraphics.DrawImage(base1sl, 38, 0)
        shutdownGraphics.DrawImage(base4s, 7, 2)
        shutdownGraphics.DrawImage(base4sl, 43, 10)
        shutdownGraphics.Dispose()
        PictureBox3.Image = shutdownPreview
        base1s.Dispose()
        base1sl.Dispose()
        base4s.Dispose()
        base4sl.Dispose()
        PictureBox5.Load("Suprt\file1.bmp")

        Dim easeOfAccessPreview As New Bitmap(35, 28)
        Dim base1 As Bitmap = New Bitmap("suprt\file1a.bmp")
        Dim base4 As Bitmap = New Bitmap("suprt\file4a.bmp")
        Dim easeOfAccessGraphics As Graphics
        easeOfAccessPreview.SetResolution(100, 100)
        base1.SetResolution(100, 100)
        base4.SetResolution(100, 100)
        easeOfAccessGraphics = Graphics.FromImage(easeOfAccessPreview)
        easeOfAccessGraphics.DrawImage(base1, 0, 0)
        easeOfAccessGraphics.DrawImage(base4, 6, 2)
        easeOfAccessGraphics.Dispose()
        PictureBox6.Image = easeOfAccessPreview
        base1.Dispose()
        base4.Dispose()

        PictureBox7.BackgroundImage = Image.FromStream(New IO.MemoryStream(My.Computer.FileSystem.ReadAllBytes("Suprt\UIF.bmp")))
        PictureBox4.Load("Suprt\Back.bmp")

    End Sub

    ''' <summary>
    ''' Flips DisableStartupSound between 0 and 1 and relabels the button; a missing value reads as
    ''' 0, so the first click writes 1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\BootAnimation", "DisableStartupSound", 0) = 0 Then
            Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\BootAnimation", "DisableStartupSound", 1)
            Button8.Text = "Enable Startup Sound"
        Else
            Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\BootAnimation", "DisableStartupSound", 0)
            Button8.Text = "Disable Startup Sound"
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Turning the screen saver on is handed to Form2, whereas turning it off writes "0" here
        ' as a string value and relabels the button directly.
        If Registry.GetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", 0) = 0 Then
            Form2.ShowDialog()
        Else
            Registry.SetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", "0")
            Button9.Text = "Enable Logon Screen Saver"
        End If

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Animate.ShowDialog()
    End Sub
End Class
