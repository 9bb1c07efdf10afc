' Stand-in for Word's object model (Microsoft.Office.Interop.Word): the members that the customization
' reads. The Word stand-in program implements them over the document it has open.
Namespace Microsoft.Office.Interop.Word

    Public Interface Application
    End Interface

    Public Interface Document
        ReadOnly Property Content() As Range
    End Interface

    Public Interface Range
        ReadOnly Property Text() As String
    End Interface

End Namespace
