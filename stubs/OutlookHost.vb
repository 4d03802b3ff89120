' Stand-in for Outlook itself: loads the add-in as the add-in runtime does and shows its ribbon buttons.
' Usage: OutlookStandIn.exe ADDIN.dll CONTACTS.txt (one contact a line: Full name;mobile number)
Imports Microsoft.Office.Interop.Outlook

Module OutlookHost

    Sub Main(args() As String)
        Dim app As New Application
        For Each line As String In IO.File.ReadAllLines(args(1))
            Dim fields() As String = line.Split(";"c)
            app.Session.GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items.Add(New ContactItem With {.FullName = fields(0), .MobileTelephoneNumber = fields(1)})
        Next
        AddHandler app.Session.GetDefaultFolder(OlDefaultFolders.olFolderSentMail).Items.ItemAdd,
            Sub(item) Console.WriteLine("Sent Items: To: {0} | Subject: {1} | Body: {2}", item.To, item.Subject, item.Body)

        Dim addInType As Type = Reflection.Assembly.LoadFrom(args(0)).GetTypes().First(Function(t) t.IsSubclassOf(GetType(Microsoft.Office.Tools.Outlook.OutlookAddInBase)))
        Dim addIn As Microsoft.Office.Tools.Outlook.OutlookAddInBase = Activator.CreateInstance(addInType, New Microsoft.Office.Tools.Outlook.Factory, app)
        Dim window As New Windows.Forms.Form With {.Text = "Outlook"}
        Dim ribbonBar As New Windows.Forms.FlowLayoutPanel With {.Dock = Windows.Forms.DockStyle.Top}
        window.Controls.Add(ribbonBar)
        ' Every button is laid out in one flat row and tabs and groups are dropped, unlike
        ' Outlook's ribbon, which shows each tab and group.
        For Each ribbon In addIn.CreateRibbonObjects()
            For Each button In ribbon.Tabs.SelectMany(Function(t) t.Groups).SelectMany(Function(g) g.Items)
                Dim ribbonButton = button
                Dim windowButton As New Windows.Forms.Button With {.Text = button.Label, .AutoSize = True}
                AddHandler windowButton.Click, Sub() ribbonButton.PerformClick()
                ribbonBar.Controls.Add(windowButton)
            Next
        Next
        Windows.Forms.Application.Run(window)
    End Sub

End Module
