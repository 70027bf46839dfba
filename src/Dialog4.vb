''' <summary>
''' Lists the titles of the items of the blog's RSS feed, whose address is the RssFeed setting.
''' </summary>
Public Class Dialog4
    Private Sub Dialog4_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Return
        ListBox1.Items.Clear()
        Try
            For Each title As XElement In XDocument.Load(My.Settings.RssFeed)...<item>.<title>
                ListBox1.Items.Add(title.Value)
            Next
        Catch ex As Exception
            MsgBox("The feed could not be read: " & ex.Message, MsgBoxStyle.Exclamation, "RSS")
        End Try
    End Sub
End Class
