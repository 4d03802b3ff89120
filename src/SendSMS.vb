Imports System.ComponentModel

Public Class SendSMS

    Private Sub SendSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For l As Integer = 0 To UBound(OutlookInterface.ContactArray) - 1

            cbRecipient.Items.Add(OutlookInterface.ContactArray(l))
        Next
        ' Selects the first contact, when there is one.
        If cbRecipient.Items.Count > 0 Then cbRecipient.SelectedIndex = 0
    End Sub


    Private Sub bSend_Click(sender As Object, e As EventArgs) Handles bSend.Click
        ' Expects recipient text as "name @ number". InStr is 1-based, so "Ann @ 555" gives 4: the
        ' number starts at 7 and the name trims to "Ann"; a plain number is both number and name.
        Dim indexPos As Integer = InStr(cbRecipient.Text, " @ ")
        lSending.Visible = True
        Dim res As Integer = Utility.SendTheSMS(tbMessage.Text, "[SMS:" & If(indexPos = 0, cbRecipient.Text, Mid(cbRecipient.Text, indexPos + 3)) & "]", cbSendAsFlash.Checked)
        lSending.Visible = False
        Dim sto As String = If(indexPos = 0, cbRecipient.Text, Trim(Mid(cbRecipient.Text, 1, indexPos)))
        ' Zero means success; Sent Items gets the message either way.
        If res = 0 Then
            Utility.SaveToSent(sto, "Message sent to " & cbRecipient.Text, tbMessage.Text)
            Utility.MsgLog("Message sent to " & cbRecipient.Text, True)
        Else
            Utility.SaveToSent(sto, "Message failed to " & cbRecipient.Text, tbMessage.Text)
            Utility.MsgLog("Message failed to " & cbRecipient.Text, True)
        End If

    End Sub

    Private Sub tbMessage_TextChanged(sender As Object, e As EventArgs) Handles tbMessage.TextChanged
        lChars.Text = Len(tbMessage.Text) & " character(s)"
        ' Keeps Send disabled while the message is empty.
        bSend.Enabled = Len(tbMessage.Text) > 0
    End Sub


    Private Sub bClear_Click(sender As Object, e As EventArgs) Handles bClear.Click
        tbMessage.Text = ""
    End Sub

    Private Sub bClose_Click(sender As Object, e As EventArgs) Handles bClose.Click
        Me.Close()
    End Sub

    Private Sub SendSMS_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

    End Sub
End Class
