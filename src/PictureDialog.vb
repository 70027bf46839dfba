Imports System.Drawing.Imaging
''' <summary>
''' What the five picture dialogs share. Each shows the current pictures of one logon screen element
''' from the suprt folder and lets the user pick a picture file for any of them. OK saves the picks
''' over those files and puts them into the DLL that holds the element.
''' </summary>
Public Class PictureDialog
    ' The DLL's folder under %windir%, its name without ".dll", and the script that puts the suprt
    ' files into its working copy.
    Private ReadOnly folder, dll, script As String
    Private ReadOnly files() As String
    Private ReadOnly boxes As New List(Of PictureBox)
    ' The pictures picked since the dialog was shown, by their index in files.
    Private ReadOnly picked As New Dictionary(Of Integer, Bitmap)

    Protected Sub New(ByVal folder As String, ByVal dll As String, ByVal script As String, ByVal ParamArray files() As String)
        InitializeComponent()
        Me.folder = folder
        Me.dll = dll
        Me.script = script
        Me.files = files
        For i As Integer = 0 To files.Length - 1
            Dim index As Integer = i
            Dim box As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(132, 132), .BorderStyle = BorderStyle.FixedSingle}
            Dim browse As New Button With {.Text = "Browse", .Size = New Size(65, 25)}
            AddHandler browse.Click, Sub() Pick(index)
            boxes.Add(box)
            FlowLayoutPanel1.Controls.Add(box)
            FlowLayoutPanel1.Controls.Add(browse)
        Next
    End Sub

    ' The default instance is kept between showings, so each showing starts from the files as they are.
    Private Sub PictureDialog_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Return
        picked.Clear()
        ErrorProvider1.Clear()
        For i As Integer = 0 To files.Length - 1
            ' A copy, so the file is not kept locked while it is shown.
            Using file As New Bitmap(files(i))
                boxes(i).Image = New Bitmap(file)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Scales the picked file to the size of the picture it replaces.
    ''' </summary>
    Private Sub Pick(ByVal index As Integer)
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return
        ErrorProvider1.Clear()
        Dim bmp As New Bitmap(boxes(index).Image.Width, boxes(index).Image.Height)
        ' The filter lets any file through, and one that is not an image can't be loaded.
        Try
            Using file As New Bitmap(OpenFileDialog1.FileName), gphx As Graphics = Graphics.FromImage(bmp)
                gphx.DrawImage(file, 0, 0, bmp.Width, bmp.Height)
            End Using
        Catch ex As Exception
            ErrorProvider1.SetError(boxes(index), "The selected file is not an image")
            Return
        End Try
        picked(index) = bmp
        boxes(index).Image = bmp
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If picked.Count = 0 Then
            ErrorProvider1.SetError(OK_Button, "No picture is selected")
            Return
        End If
        For Each pick As KeyValuePair(Of Integer, Bitmap) In picked
            pick.Value.Save(files(pick.Key), ImageFormat.Bmp)
        Next
        Apply(folder, dll, script)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the suprt files into %windir%\folder\dll.dll by running script on a working copy. The
    ''' original is backed up once as dll_original.dll, which Form1's Restore puts back.
    ''' </summary>
    Friend Shared Sub Apply(ByVal folder As String, ByVal dll As String, ByVal script As String)
        Dim path As String = "%windir%\" & folder & dll
        If Not My.Computer.FileSystem.FileExists("C:\Windows\" & folder & dll & "_original.dll") Then
            Run("takeown /f " & path & ".dll && icacls " & path & ".dll /grant administrators:F")
            Run("copy " & path & ".dll " & path & "_original.dll")
        End If
        Run("Copy " & path & ".dll " & LCase(dll) & ".dll")
        Run("Lib_Bt.dll " & script)
        ' Explorer is stopped while the DLL is swapped, as Restore does.
        Run("taskkill /im explorer.exe /f")
        Run("copy /y " & LCase(dll) & ".dll " & path & ".dll")
        Run("explorer")
        Run("del " & LCase(dll) & ".dll")
        Form1.Button3.Enabled = True
    End Sub

    ' Runs one line through cmd, as Form1's Process1 does, and waits for it.
    Private Shared Sub Run(ByVal line As String)
        Process.Start(New ProcessStartInfo("cmd", "/c " & line) With {.CreateNoWindow = True, .WindowStyle = ProcessWindowStyle.Hidden}).WaitForExit()
    End Sub
End Class
