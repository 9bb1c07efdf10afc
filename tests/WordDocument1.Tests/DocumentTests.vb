Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports Xunit.Abstractions
Imports Xunit.Sdk

' Globals.ThisDocument is set once per process, so the tests share one document, opened by the Word stand-in
' as a user would open it, and run in name order: the job that closes it comes last.
Public Class OpenDocument
    ''' <summary>
    ''' The one window all tests share; it stays open from the first test until Job3 closes it.
    ''' </summary>
    Public ReadOnly Window As WordWindow

    Public Sub New()
        ' The temporary file gives the document a known text, which Job1 and Job2 check word for
        ' word.
        Dim documentPath As String = Path.GetTempFileName()
        File.WriteAllText(documentPath, "Hello from the document.")
        Window = New WordWindow(documentPath)
        ' Showing the window matters: a control reports Visible as true only once its parents are
        ' shown.
        Window.Show()
    End Sub
End Class

Public Class ByName
    Implements ITestCaseOrderer

    Public Function OrderTestCases(Of TTestCase As ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements ITestCaseOrderer.OrderTestCases
        ' Ordinal order puts ASecondDocument before Job1, Job2 and Job3, since A sorts before J
        ' and 1 before 2 before 3.
        Return testCases.OrderBy(Function(testCase) testCase.TestMethod.Method.Name, StringComparer.Ordinal)
    End Function
End Class

''' <summary>
''' xUnit loads the orderer by this type name and assembly name, so both must stay in step with
''' ByName.
''' </summary>
<TestCaseOrderer("WordDocument1.Tests.ByName", "WordDocument1.Tests")> _
Public Class DocumentTests
    Implements IClassFixture(Of OpenDocument)

    Private ReadOnly window As WordWindow

    Public Sub New(ByVal document As OpenDocument)
        window = document.Window
    End Sub

    <Fact> _
    Public Sub ASecondDocument_InitializeThrowsNotSupportedException()
        ' A second window builds a second ThisDocument and starts it while the fixture's document
        ' is still open.
        Assert.Throws(Of NotSupportedException)(Function() New WordWindow(Nothing))
    End Sub

    <Fact> _
    Public Sub Job1_OpeningShowsTheTextWithButton1InTheActionsPane()
        Assert.Equal("Hello from the document.", window.DocumentBox.Text)
        Assert.True(window.TaskPane.Controls.Find("Button1", True).Single().Visible)
    End Sub

    <Fact> _
    Public Sub Job2_Button1ShowsTheTextAsItIsNow()
        ' Adding text after opening checks that Button1 reads the document's text at click time,
        ' not at startup.
        window.DocumentBox.AppendText(" Typed later.")
        Dim message As String = Nothing
        Dim reader As New Timer With {.Interval = 100}
        ' Each tick looks for an open form with a private msgbox_text field, reads that field and
        ' closes the form.
        AddHandler reader.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If text IsNot Nothing Then
                                            message = CStr(text.GetValue(box))
                                            reader.Stop()
                                            box.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        reader.Start()
        CType(window.TaskPane.Controls.Find("Button1", True).Single(), Button).PerformClick()
        Assert.Equal("Hello from the document. Typed later.", message)
    End Sub

    <Fact> _
    Public Sub Job3_ClosingRunsOnShutdown()
        Dim paneDisposedAtShutdown As Boolean = False
        ' The handler records the state of ap at the moment Shutdown is raised, not after Close
        ' returns.
        AddHandler window.Customization.Shutdown, Sub() paneDisposedAtShutdown = window.Customization.ap.IsDisposed
        ' Closing runs OnFormClosed, which calls the customization's OnShutdown.
        window.Close()
        Assert.True(paneDisposedAtShutdown)
    End Sub
End Class
