' Stand-in for Word, which can't be had here: it opens the plain text file named on its command line as the
' document (none named: an empty document), shows it editable with the actions pane at its side, serves the
' document runtime's services and starts the document's customization as Word does. It does Word's part and no more.
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.Tools.Applications.Runtime
Imports WordDocument1

Public Module Word
    Public Sub Main(ByVal args As String())
        Application.Run(New WordWindow(If(args.Length > 0, args(0), Nothing)))
    End Sub
End Module

Public Class WordWindow
    Inherits Form
    Implements IRuntimeServiceProvider, IHostItemProvider, Microsoft.Office.Interop.Word.Application, Microsoft.Office.Interop.Word.Document, Microsoft.Office.Interop.Word.Range

    Public ReadOnly DocumentBox As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
    Public ReadOnly TaskPane As New Panel With {.Width = 160, .Dock = DockStyle.Right}
    Public ReadOnly Customization As ThisDocument

    Public Sub New(ByVal path As String)
        Text = If(path, "Document") & " - Word"
        Size = New System.Drawing.Size(640, 400)
        If path IsNot Nothing Then DocumentBox.Text = File.ReadAllText(path)
        Controls.Add(DocumentBox)
        Controls.Add(TaskPane)
        Customization = New ThisDocument(Me)
        Customization.Initialize()
        Customization.InitializeDataBindings()
        Customization.FinishInitialization()
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        Customization.OnShutdown()
        MyBase.OnFormClosed(e)
    End Sub

    ' No ICachedDataProvider: nothing in the document is cached.
    Private Function GetRuntimeService(ByVal serviceType As Type) As Object Implements IRuntimeServiceProvider.GetService
        Return If(serviceType Is GetType(IHostItemProvider), Me, Nothing)
    End Function

    ' The Application and the Document are this window; the pane that the actions pane joins is TaskPane.
    Public Sub GetHostObject(ByVal primaryType As String, ByVal primaryCookie As String, ByRef hostObject As Object) Implements IHostItemProvider.GetHostObject
        hostObject = If(primaryType = GetType(Control).FullName, CObj(TaskPane), Me)
    End Sub

    Private ReadOnly Property Content() As Microsoft.Office.Interop.Word.Range Implements Microsoft.Office.Interop.Word.Document.Content
        Get
            Return Me
        End Get
    End Property

    Private ReadOnly Property ContentText() As String Implements Microsoft.Office.Interop.Word.Range.Text
        Get
            Return DocumentBox.Text
        End Get
    End Property
End Class
