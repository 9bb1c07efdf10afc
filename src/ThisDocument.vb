' Word document customization that, at startup, places its single actions-pane control into the
' document's actions pane and shows it.
Imports System
Imports Microsoft.Office.Tools.Word
Imports Microsoft.Office.Interop.Word

Public Class ThisDocument
    ''' <summary>
    ''' Created along with the document; Startup adds this same instance.
    ''' </summary>
    Public ap As ActionsPaneControl1 = New ActionsPaneControl1

    Private Sub ThisDocument_Startup(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Startup
        ActionsPane.Controls.Add(ap)
        ap.Show()

    End Sub

    Private Sub ThisDocument_Shutdown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shutdown

    End Sub

End Class
