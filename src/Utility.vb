''' <summary>
''' SendTheSMS creates the gateway by its COM ProgId on each call and calls it late-bound, so a
''' gateway that is not registered fails only at run time. SaveToSent saves a new mail item and then
''' moves it into Sent Items. MsgLog appends one CRLF-ended line to SMS.log under the user's roaming
''' application data, creating its folder first and, when asked, putting the current date and time
''' in front.
''' </summary>
Module Utility

    ' Hands the SMS to the gateway program; 0 means it was sent.
    Public Function SendTheSMS(message As String, recipient As String, flash As Boolean) As Integer
        Dim gateway As Object = CreateObject("SMSGateway.Sender")
        Return gateway.SendSMS(message, recipient, flash)
    End Function

    Public Sub SaveToSent(sto As String, subject As String, body As String)
        Dim session As Outlook.NameSpace = Globals.OutlookInterface.Application.Session
        Dim mail As Outlook.MailItem = Globals.OutlookInterface.Application.CreateItem(Outlook.OlItemType.olMailItem)
        mail.To = sto
        mail.Subject = subject
        mail.Body = body
        mail.Save()
        mail.Move(session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail))
    End Sub

    Public Sub MsgLog(text As String, withDate As Boolean)
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SMSItOutlookInterface")
        IO.Directory.CreateDirectory(folder)
        If withDate Then text = Now & " " & text
        IO.File.AppendAllText(IO.Path.Combine(folder, "SMS.log"), text & vbCrLf)
    End Sub

End Module
