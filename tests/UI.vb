Imports System.Runtime.ExceptionServices
Imports System.Threading
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
''' <summary>
''' Runs each test as the program runs: in the run folder (the working folder), on a thread of its
''' own so that it gets new default forms, with the stand-in drive laid anew. The registry is kept,
''' as Mono caches it in the process.
''' </summary>
Module UI
    Function Forms() As WindowsApplication1.My.MyProject.MyForms
        Return WindowsApplication1.My.MyProject.Forms
    End Function

    Sub Run(ByVal body As Action)
        ' The program does not wait for some of its cmd lines, which may still run from the last test.
        Shell("while pgrep -x cmd; do sleep 0.1; done; rm -rf C: suprt && ../stubs/setup .")
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    Forms.Form1.Show()
                                    body()
                                Catch ex As Exception
                                    failure = ExceptionDispatchInfo.Capture(ex)
                                End Try
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Function Shell(ByVal line As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", "-c """ & line & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Shell = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
    End Function

    ''' <summary>
    ''' Answers the modal windows that the next steps open, in order: each action gets the window (a
    ''' dialog, a message box or a file dialog) once it has waited for the user for a tick (Mono's
    ''' file dialog deadlocks when it is closed while it still makes its thumbnails). The action runs
    ''' after the tick, since Mono gives no tick while one runs and an action may open another window.
    ''' </summary>
    Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(actions)
        Dim seen As Form = Nothing, last As Form = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If top IsNot seen Then seen = top : Return
                                   If top Is Nothing OrElse top Is last Then Return
                                   last = top
                                   If queue.Count = 1 Then timer.Stop()
                                   Dim act As Action(Of Form) = queue.Dequeue()
                                   top.BeginInvoke(Sub() act(top))
                               End Sub
        timer.Start()
    End Sub

    ' Clicks the first button in the window that has this text.
    Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(f) Buttons(f).First(Function(b) b.Text = text).PerformClick()
    End Function

    Private Function Buttons(ByVal parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.OfType(Of Button).Concat(parent.Controls.Cast(Of Control).SelectMany(AddressOf Buttons))
    End Function

    ' Notes the caption of a message box and closes it.
    Function Note(ByVal captions As List(Of String)) As Action(Of Form)
        Return Sub(box)
                   captions.Add(box.Text)
                   box.Close()
               End Sub
    End Function

    ' Answers a file dialog with this file.
    Function PickFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Click("Open")(f)
               End Sub
    End Function

    ' A 1024x768 picture file of one colour, or of noise, which a JPEG can't make small.
    Function Picture(ByVal colour As Color, Optional ByVal noise As Boolean = False) As String
        Dim bmp As New Bitmap(1024, 768)
        Using gphx As Graphics = Graphics.FromImage(bmp)
            gphx.Clear(colour)
        End Using
        If noise Then
            Dim data As Imaging.BitmapData = bmp.LockBits(New Rectangle(Point.Empty, bmp.Size), Imaging.ImageLockMode.WriteOnly, Imaging.PixelFormat.Format32bppRgb)
            Dim bytes(data.Stride * data.Height - 1) As Byte
            Call New Random(1).NextBytes(bytes)
            Runtime.InteropServices.Marshal.Copy(bytes, 0, data.Scan0, bytes.Length)
            bmp.UnlockBits(data)
        End If
        ' A folder of their own, since Mono's file dialog opens where it was last and makes thumbnails.
        Picture = Directory.CreateDirectory("pictures").FullName & "/" & colour.ToArgb() & noise & ".png"
        bmp.Save(Picture, Imaging.ImageFormat.Png)
    End Function

    ' The colour in the middle of a resource of a stand-in DLL.
    Function Resource(ByVal dll As String, ByVal name As String) As Color
        Shell("tar --force-local -xOf " & dll & " " & name & " > resource")
        Using bmp As New Bitmap("resource")
            Return bmp.GetPixel(bmp.Width \ 2, bmp.Height \ 2)
        End Using
    End Function
End Module
