' Stand-in for Word's document runtime (Microsoft.Office.Tools and Microsoft.Office.Tools.Word): the host item
' that a customization's ThisDocument inherits, and the actions pane that the host shows beside the document.
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.Tools.Applications.Runtime

Namespace Microsoft.Office.Tools

    ' A Windows Forms container that puts itself into the host's pane named by primaryCookie.
    Public Class ActionsPane
        Inherits UserControl

        Public Sub New(ByVal hostItemProvider As IHostItemProvider, ByVal runtimeCallback As IRuntimeServiceProvider, ByVal primaryCookie As String, ByVal container As Object, ByVal identifier As String)
            Dim pane As Object = Nothing
            hostItemProvider.GetHostObject(GetType(Control).FullName, primaryCookie, pane)
            Dock = DockStyle.Fill
            CType(pane, Control).Controls.Add(Me)
        End Sub

        Public Sub BeginInit()
            SuspendLayout()
        End Sub

        Public Sub EndInit()
            ResumeLayout()
        End Sub
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Word

    ' The host item of a Word document: its content is the host's document named by primaryCookie.
    Public Class Document
        Private ReadOnly hostDocument As Microsoft.Office.Interop.Word.Document

        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        Public Sub New(ByVal hostItemProvider As IHostItemProvider, ByVal runtimeCallback As IRuntimeServiceProvider, ByVal primaryCookie As String, ByVal container As Object, ByVal identifier As String)
            Dim hostObject As Object = Nothing
            hostItemProvider.GetHostObject(GetType(Microsoft.Office.Interop.Word.Document).FullName, primaryCookie, hostObject)
            hostDocument = CType(hostObject, Microsoft.Office.Interop.Word.Document)
        End Sub

        Public ReadOnly Property Content() As Microsoft.Office.Interop.Word.Range
            Get
                Return hostDocument.Content
            End Get
        End Property

        Protected Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub OnShutdown()
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit()
        End Sub

        Public Sub EndInit()
        End Sub
    End Class

End Namespace
