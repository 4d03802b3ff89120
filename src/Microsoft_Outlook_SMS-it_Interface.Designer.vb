Option Strict On
Option Explicit On

Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Office = Microsoft.Office.Core

<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Partial Public NotInheritable Class OutlookInterface
    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

    Friend Application As Outlook.Application

    Public Sub New(factory As Microsoft.Office.Tools.Outlook.Factory, application As Outlook.Application)
        Globals.Factory = factory
        Globals.OutlookInterface = Me
        Me.Application = application
    End Sub

End Class

<System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "15.0.0.0")> _
Partial Friend NotInheritable Class Globals

    Private Shared _OutlookInterface As OutlookInterface

    Private Shared _factory As Microsoft.Office.Tools.Outlook.Factory

    Private Shared _ThisRibbonCollection As ThisRibbonCollection

    Private Shared _ThisFormRegionCollection As ThisFormRegionCollection

    Private Sub New()
    End Sub

    Friend Shared Property OutlookInterface() As OutlookInterface
        Get
            Return _OutlookInterface
        End Get
        Set(value As OutlookInterface)
            If (_OutlookInterface Is Nothing) Then
                _OutlookInterface = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared Property Factory() As Microsoft.Office.Tools.Outlook.Factory
        Get
            Return _factory
        End Get
        Set(value As Microsoft.Office.Tools.Outlook.Factory)
            If (_factory Is Nothing) Then
                _factory = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

    Friend Shared ReadOnly Property Ribbons() As ThisRibbonCollection
        Get
            If (_ThisRibbonCollection Is Nothing) Then
                _ThisRibbonCollection = New ThisRibbonCollection(_factory.GetRibbonFactory())
            End If
            Return _ThisRibbonCollection
        End Get
    End Property

    Friend Shared ReadOnly Property FormRegions() As ThisFormRegionCollection
        Get
            If (_ThisFormRegionCollection Is Nothing) Then
                _ThisFormRegionCollection = New ThisFormRegionCollection(OutlookInterface.GetFormRegions())
            End If
            Return _ThisFormRegionCollection
        End Get
    End Property

End Class

<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    Friend Sub New(factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub

End Class

<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend NotInheritable Class ThisFormRegionCollection
    Inherits Microsoft.Office.Tools.Outlook.FormRegionCollectionBase

    Public Sub New(list As System.Collections.Generic.IList(Of Microsoft.Office.Tools.Outlook.IFormRegion))
        MyBase.New(list)
    End Sub

    ' The following utility functions provide access to the FormRegion class
    ' for each open explorer and inspector window. In code that does not have
    ' access to the FormRegion class, you can use them to obtain an instance.

    Friend Default ReadOnly Property Item(explorer As Outlook.Explorer) As WindowFormRegionCollection
        Get
            Return CType(Globals.OutlookInterface.GetFormRegions(explorer, GetType(WindowFormRegionCollection)), WindowFormRegionCollection)
        End Get
    End Property

    Friend Default ReadOnly Property Item(inspector As Outlook.Inspector) As WindowFormRegionCollection
        Get
            Return CType(Globals.OutlookInterface.GetFormRegions(inspector, GetType(WindowFormRegionCollection)), WindowFormRegionCollection)
        End Get
    End Property

End Class

<System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend NotInheritable Class WindowFormRegionCollection
    Inherits Microsoft.Office.Tools.Outlook.FormRegionCollectionBase

    Public Sub New(list As System.Collections.Generic.IList(Of Microsoft.Office.Tools.Outlook.IFormRegion))
        MyBase.New(list)
    End Sub

End Class
