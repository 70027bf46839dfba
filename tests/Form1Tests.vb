Imports Microsoft.Win32
Imports System.Threading
''' <summary>What Form1 does itself, clicked as a user does.</summary>
Public Class Form1Tests
    ''' <summary>
    ''' Mono keeps the registry as XML files; this is the file for the LogonUI Background key, read
    ''' as text because another process writes it.
    ''' </summary>
    Private Const Background As String = "registry/LocalMachine/software/microsoft/windows/currentversion/authentication/logonui/background/values.xml"
    ''' <summary>
    ''' Where Button1 installs the picked background as a JPEG.
    ''' </summary>
    Private Const Installed As String = "C:/Windows/System32/oobe/info/backgrounds/backgrounddefault.jpg"

    ' OEMBackground is written by reg add in another process, which Button1 and Button2 don't wait for.
    Private Shared Sub AssertOEMBackground(ByVal value As Integer)
        ' Polls for up to 10 seconds until the value appears between tags, as ">1<" for 1.
        Assert.True(SpinWait.SpinUntil(Function() File.ReadAllText(Background).Contains(">" & value & "<"), 10000))
    End Sub

    ''' <summary>
    ''' Checks what Form1 shows as soon as it opens, before any button is clicked.
    ''' </summary>
    <Fact>
    Sub StartShowsTheExtractedPicturesAndTheDefaultBackground()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Assert.Equal(New Size(30, 30), form.PictureBox5.Image.Size)
                Assert.Equal(New Size(132, 132), form.PictureBox7.BackgroundImage.Size)
                Assert.Equal(New Size(167, 23), form.PictureBox4.Image.Size)
                ' PictureBox1 shows background.bmp, compared through one pixel.
                Assert.Equal(New Bitmap("C:/Windows/System32/oobe/background.bmp").GetPixel(5, 5), CType(form.PictureBox1.Image, Bitmap).GetPixel(5, 5))
                Assert.False(form.Button2.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' Button1 installs a picked picture and Button2 removes it; a cancelled pick writes nothing.
    ''' </summary>
    <Fact>
    Sub SelectedBackgroundIsInstalledAndRemoved()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Answer(PickFile(Picture(Color.Red)))
                form.Button1.PerformClick()
                Using jpeg As New Bitmap(Installed)
                    ' The picked PNG is 1024x768, and the installed JPEG keeps that size.
                    Assert.Equal(New Size(1024, 768), jpeg.Size)
                    ' JPEG is lossy, so red is checked as a high red channel rather than as an
                    ' exact colour.
                    Assert.True(jpeg.GetPixel(500, 400).R > 240)
                End Using
                AssertOEMBackground(1)
                ' Valmerio.jpg must not be left in the working folder.
                Assert.False(File.Exists("Valmerio.jpg"))

                form.Button2.PerformClick()
                AssertOEMBackground(0)
                Assert.Equal(New Bitmap("C:/Windows/System32/oobe/background.bmp").GetPixel(5, 5), CType(form.PictureBox1.Image, Bitmap).GetPixel(5, 5))

                ' Cancelling puts back nothing, though a file was picked before.
                File.Delete(Installed)
                Answer(Click("Cancel"))
                form.Button1.PerformClick()
                Assert.False(File.Exists(Installed))
            End Sub)
    End Sub

    ''' <summary>
    ''' Three refusals: no file, a file that is not an image, and a picture whose JPEG stays too
    ''' big.
    ''' </summary>
    <Fact>
    Sub BackgroundOverTheSizeLimitOrNotPickedIsRefused()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Dim captions As New List(Of String)
                Answer(Click("Cancel"))
                form.Button1.PerformClick()
                Assert.Equal("No image is selected", form.ErrorProvider1.GetError(form.Button1))

                File.WriteAllText("notes.txt", "not an image")
                Answer(PickFile(Path.GetFullPath("notes.txt")))
                form.Button1.PerformClick()
                Assert.Equal("The selected file is not an image", form.ErrorProvider1.GetError(form.Button1))

                ' Noise from Random(1) is the same on every run and does not compress, so its JPEG
                ' stays large; the refusal comes as a message box, noted by its caption.
                Answer(PickFile(Picture(Color.Red, True)), Note(captions))
                form.Button1.PerformClick()
                Assert.Equal({"Inavlid file Size"}, captions)
                Assert.False(File.Exists(Installed))
            End Sub)
    End Sub

    ''' <summary>
    ''' Works from whatever value the registry holds, since the registry is kept between tests; 1 -
    ''' before flips 0 and 1.
    ''' </summary>
    <Fact>
    Sub StartupSoundIsTurnedOffAndOn()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Dim key As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\BootAnimation"
                Dim before As Integer = Registry.GetValue(key, "DisableStartupSound", 0)
                form.Button8.PerformClick()
                Assert.Equal(1 - before, Registry.GetValue(key, "DisableStartupSound", 0))
                Assert.Equal(If(before = 0, "Enable Startup Sound", "Disable Startup Sound"), form.Button8.Text)
                form.Button8.PerformClick()
                Assert.Equal(before, Registry.GetValue(key, "DisableStartupSound", 0))
                Assert.Equal(If(before = 0, "Disable Startup Sound", "Enable Startup Sound"), form.Button8.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Set before Run, so Form1 reads an active saver when shown and labels Button9 to disable it.
    ''' </summary>
    <Fact>
    Sub ScreenSaverIsTurnedOff()
        Registry.SetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", "1")
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Assert.Equal("Disable Logon Screen Saver", form.Button9.Text)
                form.Button9.PerformClick()
                ' The default of 1 makes a missing value fail as well.
                Assert.Equal("0", Registry.GetValue("HKEY_USERS\.DEFAULT\Control Panel\Desktop", "ScreenSaveActive", 1))
                Assert.Equal("Enable Logon Screen Saver", form.Button9.Text)
            End Sub)
    End Sub
End Class
