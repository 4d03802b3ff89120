' Stand-in for Outlook's object model (Microsoft.Office.Interop.Outlook): the members the add-in calls, held in memory.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderDrafts = 16
        olFolderContacts = 10
        olFolderSentMail = 5
    End Enum

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Class Application
        Public ReadOnly Property Session As New [NameSpace]

        Public Function CreateItem(itemType As OlItemType) As Object
            Return New MailItem With {.Drafts = Session.GetDefaultFolder(OlDefaultFolders.olFolderDrafts)}
        End Function
    End Class

    Public Class [NameSpace]
        Private ReadOnly folders As New Dictionary(Of OlDefaultFolders, MAPIFolder)

        Public Function GetDefaultFolder(folderType As OlDefaultFolders) As MAPIFolder
            If Not folders.ContainsKey(folderType) Then folders(folderType) = New MAPIFolder
            Return folders(folderType)
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly Property Items As New Items
    End Class

    Public Class Items
        Inherits ObjectModel.Collection(Of Object)

        Public Event ItemAdd(item As Object)

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent ItemAdd(item)
        End Sub
    End Class

    Public Class ContactItem
        Public Property FullName As String
        Public Property MobileTelephoneNumber As String
    End Class

    Public Class MailItem
        Public Property [To] As String
        Public Property Subject As String
        Public Property Body As String
        Friend Drafts As MAPIFolder
        Private parent As MAPIFolder

        Public Sub Save()
            If parent Is Nothing Then Move(Drafts)
        End Sub

        Public Function Move(destination As MAPIFolder) As Object
            If parent IsNot Nothing Then parent.Items.Remove(Me)
            parent = destination
            destination.Items.Add(Me)
            ' This stub returns the same object, which now sits in the destination folder, while
            ' Outlook's Move returns the moved item as a separate object.
            Return Me
        End Function
    End Class

    Public Class Explorer
    End Class

    Public Class Inspector
    End Class

End Namespace
