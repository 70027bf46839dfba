Imports Microsoft.Win32
''' <summary>The windows that Form1 opens, through the buttons and menus that open them.</summary>
Public Class DialogTests
    ''' <summary>
    ''' C: is a folder in the working folder that Run lays anew before each test, so these paths use
    ''' forward slashes and every test starts from the same DLLs.
    ''' </summary>
    Private Const Authui As String = "C:/Windows/System32/authui.dll"
    Private Const Basebrd As String = "C:/Windows/Branding/Basebrd/Basebrd.dll"
    ''' <summary>
    ''' The same keys that Form2 and Dialog7 write; the registry is kept between tests, so the
    ''' screen saver tests set ScreenSaveActive before they run.
    ''' </summary>
    Private Const Desktop As String = "HKEY_USERS\.DEFAULT\Control Panel\Desktop"
    Private Const Policies As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"

    ''' <summary>
    ''' Two rounds through the dialog that Button11 opens: each must reach the DLL and Form1, and
    ''' only the first may make the backup.
    ''' </summary>
    <Fact>
    Sub PicturePutIntoAuthuiIsShownAndTheOriginalBackedUpOnce()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Dim original As Color = Resource(Authui, "BITMAP/12201")
                For Each colour As Color In {Color.Red, Color.Blue}
                    ' Answer's actions go in order: Browse opens the file dialog, PickFile answers
                    ' it, and OK is clicked once the dialog is on top again.
                    Answer(Click("Browse"), PickFile(Picture(colour)), Click("OK"))
                    form.Button11.PerformClick()
                    Assert.Equal(colour.ToArgb(), Resource(Authui, "BITMAP/12201").ToArgb())
                    ' At start PictureBox5's image is 30x30, so (15, 15) lies in its middle.
                    Assert.Equal(colour.ToArgb(), CType(form.PictureBox5.Image, Bitmap).GetPixel(15, 15).ToArgb())
                Next
                ' Apply makes the backup only while authui_original.dll is missing, so after the
                ' blue round it still holds the colour read before the red one.
                Assert.Equal(original, Resource("C:/Windows/System32/authui_original.dll", "BITMAP/12201"))
                Assert.True(form.Button3.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' Button5's dialog puts its picture into Basebrd.dll, and the first Apply there makes that
    ''' DLL's own backup.
    ''' </summary>
    <Fact>
    Sub BrandingLogoGoesIntoBasebrd()
        Run(Sub()
                Answer(Click("Browse"), PickFile(Picture(Color.Red)), Click("OK"))
                Forms.Form1.Button5.PerformClick()
                Assert.Equal(Color.Red.ToArgb(), Resource(Basebrd, "BITMAP/121").ToArgb())
                Assert.True(File.Exists("C:/Windows/Branding/Basebrd/Basebrd_original.dll"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A file that is not an image, then OK with nothing picked: the dialog keeps both errors,
    ''' stays open, and no Apply runs.
    ''' </summary>
    <Fact>
    Sub PictureDialogWithNothingPickedStaysOpenAndChangesNothing()
        Run(Sub()
                Dim shown As String = Nothing
                File.WriteAllText("notes.txt", "not an image")
                ' The last action is a Sub rather than Click, because it reads the errors before
                ' and after OK and must close the dialog itself.
                Answer(Click("Browse"), PickFile(Path.GetFullPath("notes.txt")), Sub(f As Form)
                                                                                     Dim dialog As Dialog1 = f
                                                                                     ' The constructor adds each PictureBox before its
                                                                                     ' Browse button, so Controls(0) is the first
                                                                                     ' picture's box, where Pick sets the error.
                                                                                     shown = dialog.ErrorProvider1.GetError(dialog.FlowLayoutPanel1.Controls(0))
                                                                                     dialog.OK_Button.PerformClick()
                                                                                     ' OK_Button_Click returns before Close when picked
                                                                                     ' is empty, so Visible is still True.
                                                                                     shown &= "|" & dialog.ErrorProvider1.GetError(dialog.OK_Button) & "|" & dialog.Visible
                                                                                     dialog.Close()
                                                                                 End Sub)
                Forms.Form1.Button11.PerformClick()
                Assert.Equal("The selected file is not an image|No picture is selected|True", shown)
                Assert.False(File.Exists("C:/Windows/System32/authui_original.dll"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Two dialogs each put a red picture in; Restore must then bring back the DLLs, Form1's
    ''' pictures and the state with no backup.
    ''' </summary>
    <Fact>
    Sub RestoreBringsTheOriginalPicturesBack()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                ' Resource reads the middle pixel, and each picture put in is one colour, so one
                ' pixel per resource is enough to tell them apart.
                Dim originals() As Color = {Resource(Authui, "BITMAP/12202"), Resource(Basebrd, "BITMAP/121")}
                Dim captions As New List(Of String)
                Answer(Click("Browse"), PickFile(Picture(Color.Red)), Click("OK"))
                form.Button4.PerformClick()
                Answer(Click("Browse"), PickFile(Picture(Color.Red)), Click("OK"))
                form.Button5.PerformClick()
                ' Restore's message box is noted, so the test can check that it appeared once and
                ' what its caption was.
                Answer(Note(captions))
                form.Button3.PerformClick()
                Assert.Equal({"Process completed"}, captions)
                Assert.Equal(originals, {Resource(Authui, "BITMAP/12202"), Resource(Basebrd, "BITMAP/121")})
                Assert.Equal(originals(0), CType(form.PictureBox6.Image, Bitmap).GetPixel(1, 1))
                Assert.Equal(originals(1), CType(form.PictureBox4.Image, Bitmap).GetPixel(1, 1))
                ' Restore removes the authui backup, so the next Apply makes a new one.
                Assert.False(File.Exists("C:/Windows/System32/authui_original.dll"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Set before Run, since the registry is kept between tests and Form1 reads it when shown.
    ''' </summary>
    <Fact>
    Sub ScreenSaverIsTurnedOnWithTheChosenSaverAndWait()
        Registry.SetValue(Desktop, "ScreenSaveActive", "0")
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Answer(Sub(f As Form)
                           Dim saver As Form2 = f
                           saver.ListBox1.SelectedItem = "Mystify.scr"
                           ' Five minutes; Form2 writes Value * 60 as text, which gives "300".
                           saver.NumericUpDown1.Value = 5
                           saver.OK_Button.PerformClick()
                       End Sub)
                form.Button9.PerformClick()
                Assert.Equal("C:\Windows\System32\Mystify.scr", Registry.GetValue(Desktop, "SCRNSAVE.EXE", ""))
                Assert.Equal("300", Registry.GetValue(Desktop, "ScreenSaveTimeOut", ""))
                Assert.Equal("1", Registry.GetValue(Desktop, "ScreenSaveActive", ""))
                Assert.Equal("Disable Logon Screen Saver", form.Button9.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' OK with no saver selected only shows a message, and Cancel then closes Form2 with the
    ''' registry and Button9 unchanged.
    ''' </summary>
    <Fact>
    Sub ScreenSaverIsNotTurnedOnWithNoneChosen()
        Registry.SetValue(Desktop, "ScreenSaveActive", "0")
        Run(Sub()
                Dim captions As New List(Of String)
                ' Click OK opens the message box, and Note closes it so that Form2 is back on top,
                ' where Cancel is clicked.
                Answer(Click("OK"), Note(captions), Click("Cancel"))
                Forms.Form1.Button9.PerformClick()
                Assert.Equal({"No screen saver selected"}, captions)
                Assert.Equal("0", Registry.GetValue(Desktop, "ScreenSaveActive", ""))
                Assert.Equal("Enable Logon Screen Saver", Forms.Form1.Button9.Text)
            End Sub)
    End Sub

    <Fact>
    Sub StartupMessageIsWrittenAndShownWhenOpenedAgain()
        Run(Sub()
                Dim shown As String = Nothing
                Answer(Sub(f As Form)
                           Dim message As Dialog7 = f
                           message.TextBox1.Text = "Notice"
                           message.TextBox2.Text = "Authorised users only"
                           message.OK_Button.PerformClick()
                       End Sub)
                Forms.Form1.Button7.PerformClick()
                Assert.Equal("Notice", Registry.GetValue(Policies, "legalnoticecaption", ""))
                Assert.Equal("Authorised users only", Registry.GetValue(Policies, "legalnoticetext", ""))
                ' Drops the default instance, so the second showing is a new Dialog7 whose text
                ' boxes hold only what VisibleChanged reads from the registry.
                Forms.Dialog7 = Nothing
                Answer(Sub(f As Form)
                           Dim message As Dialog7 = f
                           shown = message.TextBox1.Text & "|" & message.TextBox2.Text
                           message.Close()
                       End Sub)
                Forms.Form1.Button7.PerformClick()
                Assert.Equal("Notice|Authorised users only", shown)
            End Sub)
    End Sub

    ''' <summary>
    ''' Three showings of Animate around an OK and a Restore, each noting the three combo boxes.
    ''' </summary>
    <Fact>
    Sub AnimationEffectsGoIntoTheMarkupAndRestoreClearsThem()
        Run(Sub()
                Dim form As Form1 = Forms.Form1
                Dim shown As New List(Of String)
                Dim effects = Function(f As Animate) f.ComboBox1.SelectedItem & "|" & f.ComboBox2.SelectedItem & "|" & f.ComboBox3.SelectedItem
                ' Reads the markup from authui.dll itself with tar, so it checks what Apply put in
                ' rather than suprt\UIFILE.xml.
                Dim markup = Function() XDocument.Parse(Shell("tar --force-local -xOf " & Authui & " UIFILE/12400"))...<element>.Select(Function(el) el.@animation)
                Dim look = Sub(f As Form)
                               shown.Add(effects(f))
                               f.Close()
                           End Sub
                Answer(Sub(f As Form)
                           Dim dialog As Animate = f
                           ' The expected first entry is None|None|None, because VisibleChanged
                           ' selects None where an element has no animation attribute.
                           shown.Add(effects(dialog))
                           dialog.ComboBox1.SelectedItem = "Fade"
                           dialog.ComboBox2.SelectedItem = "Slide"
                           dialog.ComboBox3.SelectedItem = "Zoom"
                           dialog.OK_Button.PerformClick()
                       End Sub)
                form.Button10.PerformClick()
                ' OK writes the three effects into suprt\UIFILE.xml and Apply puts that file into
                ' authui.dll, so the extracted markup now carries them.
                Assert.Equal({"Fade", "Slide", "Zoom"}, markup())
                ' A new instance for the second showing, which must read Fade, Slide and Zoom back
                ' from the file.
                Forms.Animate = Nothing
                Answer(look)
                form.Button10.PerformClick()
                Answer(Note(New List(Of String)))
                form.Button3.PerformClick()
                ' After Restore, no element of the DLL's markup has an animation attribute.
                Assert.Equal({Nothing, Nothing, Nothing}, markup())
                Answer(look)
                form.Button10.PerformClick()
                ' The third showing reads None again, so after Restore suprt\UIFILE.xml is also
                ' without the effects.
                Assert.Equal({"None|None|None", "Fade|Slide|Zoom", "None|None|None"}, shown)
            End Sub)
    End Sub

    ''' <summary>
    ''' Dialog4 reads a local RSS file whose path the test puts in the RssFeed setting.
    ''' </summary>
    <Fact>
    Sub RssListsTheTitlesOfTheFeed()
        Dim feed As String = "test.rss"
        File.WriteAllText(feed, "<rss><channel><item><title>One</title></item><item><title>Two</title></item></channel></rss>")
        WindowsApplication1.My.MySettings.Default("RssFeed") = feed
        Run(Sub()
                Dim titles As String = Nothing
                Answer(Sub(f As Form)
                           titles = String.Join("|", CType(f, Dialog4).ListBox1.Items.Cast(Of String))
                           f.Close()
                       End Sub)
                Forms.Form1.ContentsToolStripMenuItem.PerformClick()
                Assert.Equal("One|Two", titles)
            End Sub)
    End Sub

    <Fact>
    Sub RssThatCannotBeReadGivesAMessage()
        WindowsApplication1.My.MySettings.Default("RssFeed") = "missing.rss"
        Run(Sub()
                Dim captions As New List(Of String)
                ' The test expects two message boxes captioned RSS, and Note records and closes
                ' each one.
                Answer(Note(captions), Note(captions))
                Forms.Form1.ContentsToolStripMenuItem.PerformClick()
                Assert.Equal({"RSS", "RSS"}, captions)
            End Sub)
    End Sub
End Class
