''' <summary>
''' One animation effect each for the Branding Logo, the Password Box and the Submit Button, kept as
''' the animation attribute of their elements in the logon UI markup, a resource of authui.dll that
''' the extraction puts in suprt\UIFILE.xml.
''' </summary>
Public Class Animate
    Private ReadOnly elements() As String = {"atom(Branding)", "atom(PasswordBox)", "atom(Submit)"}

    Private Function Boxes() As ComboBox()
        Return {ComboBox1, ComboBox2, ComboBox3}
    End Function

    Private Shared Function Element(ByVal markup As XDocument, ByVal id As String) As XElement
        Return markup...<element>.First(Function(el) el.@id = id)
    End Function

    ' The default instance is kept between showings, so each showing reads the markup again.
    Private Sub Animate_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Return
        Dim markup As XDocument = XDocument.Load("suprt\UIFILE.xml")
        For i As Integer = 0 To elements.Length - 1
            Dim effect As String = Element(markup, elements(i)).@animation
            Boxes(i).SelectedItem = If(effect, "None")
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim markup As XDocument = XDocument.Load("suprt\UIFILE.xml")
        For i As Integer = 0 To elements.Length - 1
            Dim effect As String = Boxes(i).SelectedItem
            Element(markup, elements(i)).SetAttributeValue("animation", If(effect = "None", Nothing, effect))
        Next
        markup.Save("suprt\UIFILE.xml")
        PictureDialog.Apply("System32\", "authui", "Repl.bru")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
