Option Strict Off
Option Explicit On

Imports Microsoft.Office.Tools.Word
Imports Microsoft.Office.Interop.Word
Imports Microsoft.VisualStudio.Tools.Applications.Runtime
Imports System
Imports System.Windows.Forms
Imports System.Xml.Serialization
<Global.System.Runtime.InteropServices.ComVisibleAttribute(False), _
 Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0), _
 Global.System.Security.Permissions.PermissionSetAttribute(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Partial Public NotInheritable Class ThisDocument
    Inherits Global.Microsoft.Office.Tools.Word.Document
    Implements Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IStartup

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Public Sub New(ByVal RuntimeCallback As Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IRuntimeServiceProvider)
        MyBase.New(CType(RuntimeCallback.GetService(GetType(Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IHostItemProvider)), Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IHostItemProvider), RuntimeCallback, "ThisDocument", Nothing, "ThisDocument")
        Me.RuntimeCallback = RuntimeCallback
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Friend WithEvents ActionsPane As Global.Microsoft.Office.Tools.ActionsPane

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private RuntimeCallback As Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IRuntimeServiceProvider

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private HostItemHost As Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IHostItemProvider

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private DataHost As Global.Microsoft.VisualStudio.Tools.Applications.Runtime.ICachedDataProvider

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Public Sub Initialize() Implements Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IStartup.Initialize
        Me.HostItemHost = CType(Me.RuntimeCallback.GetService(GetType(Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IHostItemProvider)), Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IHostItemProvider)
        Me.DataHost = CType(Me.RuntimeCallback.GetService(GetType(Global.Microsoft.VisualStudio.Tools.Applications.Runtime.ICachedDataProvider)), Global.Microsoft.VisualStudio.Tools.Applications.Runtime.ICachedDataProvider)
        Dim appObject As Object = Nothing
        Me.HostItemHost.GetHostObject("Microsoft.Office.Interop.Word.Application", "Application", appObject)
        Me.ThisApplication = CType(appObject, Microsoft.Office.Interop.Word.Application)
        Globals.ThisDocument = Me

        Global.System.Windows.Forms.Application.EnableVisualStyles()
        Me.InitializeCachedData()
        Me.InitializeControls()
        Me.InitializeComponents()
        Me.InitializeData()
        Me.BeginInitialization()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Public Sub FinishInitialization() Implements Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IStartup.FinishInitialization
        Me.OnStartup()

    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Public Sub InitializeDataBindings() Implements Global.Microsoft.VisualStudio.Tools.Applications.Runtime.IStartup.InitializeDataBindings
        Me.BindToData()
        Me.EndInitialization()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Public Overrides Sub OnShutdown()
        Me.ActionsPane.Dispose()
        MyBase.OnShutdown()
    End Sub


#Region "VSTO Designer generated code"

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Friend WithEvents ThisApplication As Microsoft.Office.Interop.Word.Application

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub InitializeCachedData()
        If (Me.DataHost Is Nothing) Then
            Return
        End If
        If (Me.DataHost.IsCacheInitialized) Then
            Me.DataHost.FillCachedData(Me)
        End If
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub InitializeData()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub BindToData()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub StartCaching(ByVal MemberName As String)
        Me.DataHost.StartCaching(Me, MemberName)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub StopCaching(ByVal MemberName As String)
        Me.DataHost.StopCaching(Me, MemberName)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Function IsCached(ByVal MemberName As String) As Boolean
        Return Me.DataHost.IsCached(Me, MemberName)
    End Function

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub BeginInitialization()
        Me.BeginInit()
        Me.ActionsPane.BeginInit()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub EndInitialization()
        Me.ActionsPane.EndInit()
        Me.EndInit()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub InitializeControls()
        Me.ActionsPane = New Global.Microsoft.Office.Tools.ActionsPane(Me.HostItemHost, Me.RuntimeCallback, "ActionsPane", Me, "ActionsPane")
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Sub InitializeComponents()
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("VSTAEmbeddedDocumentCodeGenerator", "9.0.0.0")> _
    Private Function NeedsFill(ByVal MemberName As String) As Boolean
        Return Me.DataHost.NeedsFill(Me, MemberName)
    End Function

#End Region

End Class


<System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class Globals
    Private Shared _ThisDocument As ThisDocument

    Friend Shared Property ThisDocument() As ThisDocument
        Get
            Return _ThisDocument
        End Get
        Set(ByVal value As ThisDocument)
            If (_ThisDocument Is Nothing) Then
                _ThisDocument = value
            Else
                Throw New NotSupportedException()
            End If
        End Set
    End Property
End Class
