''' <summary>
''' Builds one ribbon tab with a single group holding a "Send SMS" button, all made by the ribbon
''' factory given to the base class. Each click calls FillContactArray before showing a new modeless
''' SendSMS window, so the shared ContactArray is rebuilt from Outlook's contacts every time a
''' window opens.
''' </summary>
Public Class SendSMSRibbon
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    Friend WithEvents bSendSMS As Microsoft.Office.Tools.Ribbon.RibbonButton

    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())
        Dim tab As Microsoft.Office.Tools.Ribbon.RibbonTab = Factory.CreateRibbonTab()
        Dim group As Microsoft.Office.Tools.Ribbon.RibbonGroup = Factory.CreateRibbonGroup()
        bSendSMS = Factory.CreateRibbonButton()
        bSendSMS.Label = "Send SMS"
        group.Items.Add(bSendSMS)
        tab.Groups.Add(group)
        Tabs.Add(tab)
    End Sub

    Private Sub bSendSMS_Click(sender As Object, e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles bSendSMS.Click
        Globals.OutlookInterface.FillContactArray()
        Dim form As New SendSMS
        form.Show()
    End Sub

End Class
