' Stand-in for the Office add-in runtime (Microsoft.Office.Tools): what the add-in and the Outlook stand-in call.
Namespace Microsoft.Office.Tools.Outlook

    Public Class Factory
        Private ReadOnly ribbonFactory As New Ribbon.RibbonFactory

        Public Function GetRibbonFactory() As Ribbon.RibbonFactory
            Return ribbonFactory
        End Function
    End Class

    Public Interface IFormRegion
    End Interface

    Public Class FormRegionCollectionBase
        ''' <summary>
        ''' This stub ignores the list, while the runtime's FormRegionCollectionBase keeps the
        ''' regions it is given as its items.
        ''' </summary>
        Public Sub New(list As IList(Of IFormRegion))
        End Sub
    End Class

    Public Class OutlookAddInBase

        ' Outlook shows no form regions here.
        Public Function GetFormRegions() As IList(Of IFormRegion)
            Return New List(Of IFormRegion)
        End Function

        Public Function GetFormRegions(window As Object, collectionType As Type) As Object
            Return Activator.CreateInstance(collectionType, GetFormRegions())
        End Function

        ' As the runtime does: one of each ribbon class in the add-in's assembly.
        Public Function CreateRibbonObjects() As Ribbon.RibbonBase()
            Return (From t In Me.GetType().Assembly.GetTypes() Where t.IsSubclassOf(GetType(Ribbon.RibbonBase))
                    Select CType(Activator.CreateInstance(t), Ribbon.RibbonBase)).ToArray()
        End Function
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Ribbon

    Public Class RibbonFactory
        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function
    End Class

    Public Class RibbonBase
        Public ReadOnly Property Factory As RibbonFactory
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Public Sub New(factory As RibbonFactory)
            Me.Factory = factory
        End Sub
    End Class

    Public Class RibbonCollectionBase
        Public Sub New(factory As RibbonFactory)
        End Sub
    End Class

    Public Class RibbonTab
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Public ReadOnly Property Items As New List(Of RibbonButton)
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonButton
        Public Property Label As String
        Public Event Click(sender As Object, e As RibbonControlEventArgs)

        ' Outlook's part: the user clicked the button.
        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class

End Namespace

Namespace Microsoft.Office.Core
    ' The add-in imports this namespace and calls nothing of it.
    Public Interface IRibbonExtensibility
    End Interface
End Namespace
