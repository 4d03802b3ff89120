Imports Microsoft.Office.Interop.Outlook
Imports SMSItOutlookInterface
Imports Xunit

''' <summary>
''' Drives the add-in the way a user would, through its ribbon button and the SendSMS controls
''' looked up by name. Controls(name) gives Nothing for a name it does not find, so renaming a
''' control breaks these tests.
''' </summary>
Public Class SendSMSTests

    ' Globals takes the add-in once, so the tests share it, as Outlook would.
    Private Shared ReadOnly outlook As New Application
    Private Shared ReadOnly addIn As New OutlookInterface(New Microsoft.Office.Tools.Outlook.Factory, outlook)

    Shared Sub New()
        ' The contacts are seeded out of name order. Bob's number splits to an empty string, so
        ' FillContactArray leaves him out, and the gateway's pattern refuses Carol's "555-CALL".
        For Each contact In {"Carol Clark;555-CALL", "Bob Baker;", "Ann Archer;+15550100"}
            outlook.Session.GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items.Add(New ContactItem With {.FullName = contact.Split(";"c)(0), .MobileTelephoneNumber = contact.Split(";"c)(1)})
        Next
    End Sub

    Private Shared Function RibbonButton() As Microsoft.Office.Tools.Ribbon.RibbonButton
        ' Single throws unless there is exactly one button across all ribbons. Each call builds
        ' fresh ribbon objects, so a click reaches a new ribbon's handler.
        Return addIn.CreateRibbonObjects().SelectMany(Function(r) r.Tabs).SelectMany(Function(t) t.Groups).SelectMany(Function(g) g.Items).Single()
    End Function

    Private Shared Function OpenSendSMS() As SendSMS
        RibbonButton().PerformClick()
        ' Last picks the window that was just shown, even if an earlier SendSMS window is still
        ' open.
        Return Windows.Forms.Application.OpenForms.OfType(Of SendSMS).Last()
    End Function

    ' Sends a message to the given recipient and returns what the gateway printed.
    Private Shared Function Send(recipient As String, message As String, flash As Boolean) As String
        Dim form As SendSMS = OpenSendSMS()
        form.Controls("cbRecipient").Text = recipient
        form.Controls("tbMessage").Text = message
        CType(form.Controls("cbSendAsFlash"), Windows.Forms.CheckBox).Checked = flash
        ' The gateway reports by writing to the console, so its output is captured only for the
        ' click, and the previous writer is put back afterwards.
        Dim standardOut As IO.TextWriter = Console.Out, gatewayOut As New IO.StringWriter
        Console.SetOut(gatewayOut)
        CType(form.Controls("bSend"), Windows.Forms.Button).PerformClick()
        Console.SetOut(standardOut)
        form.Close()
        Return gatewayOut.ToString()
    End Function

    Private Shared Function LastSent() As MailItem
        Return outlook.Session.GetDefaultFolder(OlDefaultFolders.olFolderSentMail).Items.Last()
    End Function

    <Fact>
    Sub StartShowsSendSMSButton()
        Assert.Equal("Send SMS", RibbonButton().Label)
    End Sub

    <Fact>
    Sub OpenListsContactsWithMobileNumberSorted()
        Dim form As SendSMS = OpenSendSMS()
        Dim recipients = CType(form.Controls("cbRecipient"), Windows.Forms.ComboBox)
        ' Bob is absent because his number is empty, and the list is sorted by name.
        ' ContactArray's trailing empty slot must not show up as an item.
        Assert.Equal({"Ann Archer @ +15550100", "Carol Clark @ 555-CALL"}, recipients.Items.Cast(Of String))
        Assert.Equal("Ann Archer @ +15550100", recipients.Text)
        form.Close()
        ' Clearing the contacts tests the empty case, where ContactArray holds only its empty
        ' slot. Finally restores the contacts because every test shares this one Application.
        Dim contacts As Items = outlook.Session.GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items, saved = contacts.ToArray()
        contacts.Clear()
        Try
            form = OpenSendSMS()
            Assert.Empty(CType(form.Controls("cbRecipient"), Windows.Forms.ComboBox).Items)
            form.Close()
        Finally
            For Each contact In saved : contacts.Add(contact) : Next
        End Try
    End Sub

    <Fact>
    Sub ComposeCountsClearsAndCloses()
        Dim form As SendSMS = OpenSendSMS()
        Dim send = form.Controls("bSend")
        Assert.False(send.Enabled)
        form.Controls("tbMessage").Text = "Hello"
        Assert.Equal("5 character(s)", form.Controls("lChars").Text)
        Assert.True(send.Enabled)
        CType(form.Controls("bClear"), Windows.Forms.Button).PerformClick()
        Assert.Equal("", form.Controls("tbMessage").Text)
        Assert.False(send.Enabled)
        CType(form.Controls("bClose"), Windows.Forms.Button).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Sub SendPassesSMSToGatewayAndSavesToSent()
        ' The gateway printed only +15550100, and it accepts nothing but "[SMS:number]". So the
        ' form must drop "Ann Archer @ " and wrap the number before passing it on.
        Assert.Equal("SMS to +15550100: See you at 8" & Environment.NewLine, Send("Ann Archer @ +15550100", "See you at 8", False))
        Assert.Equal({"Ann Archer", "Message sent to Ann Archer @ +15550100", "See you at 8"}, {LastSent().To, LastSent().Subject, LastSent().Body})
        Dim logPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SMSItOutlookInterface", "SMS.log")
        ' MsgLog writes the date before the text, and the file keeps growing across runs, so only
        ' its end is checked.
        Assert.EndsWith(" Message sent to Ann Archer @ +15550100" & vbCrLf, IO.File.ReadAllText(logPath))
        ' A bare number with no " @ " in it is sent as typed and also becomes the mail's To.
        Assert.Equal("SMS to 5550123: Hi" & Environment.NewLine, Send("5550123", "Hi", False))
        Assert.Equal("5550123", LastSent().To)
    End Sub

    <Fact>
    Sub RefusedNumberTakesFailurePath()
        ' The gateway's digits-only pattern rejects "555-CALL", so it prints nothing and returns
        ' 1. The mail is still saved, but under the failure subject.
        Assert.Equal("", Send("Carol Clark @ 555-CALL", "Hi", False))
        Assert.Equal("Message failed to Carol Clark @ 555-CALL", LastSent().Subject)
    End Sub

    <Fact>
    Sub FlashBoxReachesGateway()
        Assert.Contains("SMS to +15550100 (flash): Now", Send("Ann Archer @ +15550100", "Now", True))
    End Sub

End Class
