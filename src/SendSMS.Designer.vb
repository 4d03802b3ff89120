<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendSMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SendSMS))
        Me.bSend = New System.Windows.Forms.Button()
        Me.cbRecipient = New System.Windows.Forms.ComboBox()
        Me.tbMessage = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lSending = New System.Windows.Forms.Label()
        Me.lChars = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbSendAsFlash = New System.Windows.Forms.CheckBox()
        Me.bClear = New System.Windows.Forms.Button()
        Me.bClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bSend
        '
        Me.bSend.Enabled = False
        Me.bSend.Location = New System.Drawing.Point(323, 36)
        Me.bSend.Name = "bSend"
        Me.bSend.Size = New System.Drawing.Size(84, 26)
        Me.bSend.TabIndex = 0
        Me.bSend.Text = "Send"
        Me.bSend.UseVisualStyleBackColor = True
        '
        'cbRecipient
        '
        Me.cbRecipient.FormattingEnabled = True
        Me.cbRecipient.Location = New System.Drawing.Point(98, 146)
        Me.cbRecipient.Name = "cbRecipient"
        Me.cbRecipient.Size = New System.Drawing.Size(219, 21)
        Me.cbRecipient.Sorted = True
        Me.cbRecipient.TabIndex = 3
        '
        'tbMessage
        '
        Me.tbMessage.Location = New System.Drawing.Point(24, 36)
        Me.tbMessage.MaxLength = 160
        Me.tbMessage.Multiline = True
        Me.tbMessage.Name = "tbMessage"
        Me.tbMessage.Size = New System.Drawing.Size(293, 107)
        Me.tbMessage.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Message"
        '
        'lSending
        '
        Me.lSending.AutoSize = True
        Me.lSending.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lSending.Location = New System.Drawing.Point(95, 19)
        Me.lSending.Name = "lSending"
        Me.lSending.Size = New System.Drawing.Size(58, 13)
        Me.lSending.TabIndex = 6
        Me.lSending.Text = "Sending ..."
        Me.lSending.Visible = False
        '
        'lChars
        '
        Me.lChars.AutoSize = True
        Me.lChars.Location = New System.Drawing.Point(239, 19)
        Me.lChars.Name = "lChars"
        Me.lChars.Size = New System.Drawing.Size(77, 13)
        Me.lChars.TabIndex = 7
        Me.lChars.Text = "0 characters(s)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Recipient"
        '
        'cbSendAsFlash
        '
        Me.cbSendAsFlash.AutoSize = True
        Me.cbSendAsFlash.Location = New System.Drawing.Point(98, 173)
        Me.cbSendAsFlash.Name = "cbSendAsFlash"
        Me.cbSendAsFlash.Size = New System.Drawing.Size(119, 17)
        Me.cbSendAsFlash.TabIndex = 9
        Me.cbSendAsFlash.Text = "Send as Flash SMS"
        Me.cbSendAsFlash.UseVisualStyleBackColor = True
        '
        'bClear
        '
        Me.bClear.Location = New System.Drawing.Point(323, 68)
        Me.bClear.Name = "bClear"
        Me.bClear.Size = New System.Drawing.Size(84, 26)
        Me.bClear.TabIndex = 10
        Me.bClear.Text = "Clear"
        Me.bClear.UseVisualStyleBackColor = True
        '
        'bClose
        '
        Me.bClose.Location = New System.Drawing.Point(323, 146)
        Me.bClose.Name = "bClose"
        Me.bClose.Size = New System.Drawing.Size(84, 26)
        Me.bClose.TabIndex = 11
        Me.bClose.Text = "Close"
        Me.bClose.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(323, 112)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'SendSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 193)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.bClose)
        Me.Controls.Add(Me.bClear)
        Me.Controls.Add(Me.cbSendAsFlash)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lChars)
        Me.Controls.Add(Me.lSending)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbMessage)
        Me.Controls.Add(Me.cbRecipient)
        Me.Controls.Add(Me.bSend)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SendSMS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send SMS"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bSend As System.Windows.Forms.Button
    Friend WithEvents cbRecipient As System.Windows.Forms.ComboBox
    Friend WithEvents tbMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lSending As System.Windows.Forms.Label
    Friend WithEvents lChars As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbSendAsFlash As System.Windows.Forms.CheckBox
    Friend WithEvents bClear As System.Windows.Forms.Button
    Friend WithEvents bClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
