Public Class OutlookInterface

    ' Recipients for the Send SMS window as "name @ number"; the last slot is always empty.
    Public Shared ContactArray() As String

    Public Sub FillContactArray()
        ReDim ContactArray(0)
        For Each contact As Outlook.ContactItem In Application.Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderContacts).Items
            If Len(contact.MobileTelephoneNumber) > 0 Then
                ContactArray(UBound(ContactArray)) = contact.FullName & " @ " & contact.MobileTelephoneNumber
                ReDim Preserve ContactArray(UBound(ContactArray) + 1)
            End If
        Next
    End Sub

End Class
