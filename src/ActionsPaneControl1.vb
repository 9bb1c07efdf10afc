' Actions-pane control whose button shows the host document's full text in a message box.
<System.ComponentModel.ToolboxItem(False)> _
Partial Public Class ActionsPaneControl1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MessageBox.Show(Globals.ThisDocument.Content.Text)
    End Sub
End Class
