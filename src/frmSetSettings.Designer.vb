<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbxHTMLEmail = New System.Windows.Forms.CheckBox
        Me.radYahoo = New System.Windows.Forms.RadioButton
        Me.radHotmail = New System.Windows.Forms.RadioButton
        Me.radGmail = New System.Windows.Forms.RadioButton
        Me.radCustom = New System.Windows.Forms.RadioButton
        Me.cbxRequiresAuth = New System.Windows.Forms.CheckBox
        Me.cbxEnableSSL = New System.Windows.Forms.CheckBox
        Me.btnClearAll = New System.Windows.Forms.Button
        Me.txtFromName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbxMaskPassword = New System.Windows.Forms.CheckBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtServerPort = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnTestSettings = New System.Windows.Forms.Button
        Me.btnSaveClose = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmailBody = New System.Windows.Forms.TextBox
        Me.txtEmailSubject = New System.Windows.Forms.TextBox
        Me.txtMailServer = New System.Windows.Forms.TextBox
        Me.txtToEmailAddress = New System.Windows.Forms.TextBox
        Me.txtFromEmailAddress = New System.Windows.Forms.TextBox
        Me.btnSaveSettings = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtCC = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBCC = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtAttachment = New System.Windows.Forms.TextBox
        Me.btnOpen = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(135, 271)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(313, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "(accept <b>bold</b>, <i>italic</i>, <u>underline</u>, tages, etc)"
        '
        'cbxHTMLEmail
        '
        Me.cbxHTMLEmail.AutoSize = True
        Me.cbxHTMLEmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbxHTMLEmail.Location = New System.Drawing.Point(47, 270)
        Me.cbxHTMLEmail.Name = "cbxHTMLEmail"
        Me.cbxHTMLEmail.Size = New System.Drawing.Size(87, 17)
        Me.cbxHTMLEmail.TabIndex = 49
        Me.cbxHTMLEmail.Text = "HTML Email:"
        Me.cbxHTMLEmail.UseVisualStyleBackColor = True
        '
        'radYahoo
        '
        Me.radYahoo.AutoSize = True
        Me.radYahoo.Location = New System.Drawing.Point(310, 9)
        Me.radYahoo.Name = "radYahoo"
        Me.radYahoo.Size = New System.Drawing.Size(82, 17)
        Me.radYahoo.TabIndex = 14
        Me.radYahoo.TabStop = True
        Me.radYahoo.Text = "Yahoo! Plus"
        Me.radYahoo.UseVisualStyleBackColor = True
        '
        'radHotmail
        '
        Me.radHotmail.AutoSize = True
        Me.radHotmail.Location = New System.Drawing.Point(244, 9)
        Me.radHotmail.Name = "radHotmail"
        Me.radHotmail.Size = New System.Drawing.Size(60, 17)
        Me.radHotmail.TabIndex = 13
        Me.radHotmail.TabStop = True
        Me.radHotmail.Text = "Hotmail"
        Me.radHotmail.UseVisualStyleBackColor = True
        '
        'radGmail
        '
        Me.radGmail.AutoSize = True
        Me.radGmail.Location = New System.Drawing.Point(186, 9)
        Me.radGmail.Name = "radGmail"
        Me.radGmail.Size = New System.Drawing.Size(51, 17)
        Me.radGmail.TabIndex = 12
        Me.radGmail.TabStop = True
        Me.radGmail.Text = "Gmail"
        Me.radGmail.UseVisualStyleBackColor = True
        '
        'radCustom
        '
        Me.radCustom.AutoSize = True
        Me.radCustom.Location = New System.Drawing.Point(120, 9)
        Me.radCustom.Name = "radCustom"
        Me.radCustom.Size = New System.Drawing.Size(60, 17)
        Me.radCustom.TabIndex = 11
        Me.radCustom.TabStop = True
        Me.radCustom.Text = "Custom"
        Me.radCustom.UseVisualStyleBackColor = True
        '
        'cbxRequiresAuth
        '
        Me.cbxRequiresAuth.AutoSize = True
        Me.cbxRequiresAuth.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbxRequiresAuth.Location = New System.Drawing.Point(349, 63)
        Me.cbxRequiresAuth.Name = "cbxRequiresAuth"
        Me.cbxRequiresAuth.Size = New System.Drawing.Size(96, 17)
        Me.cbxRequiresAuth.TabIndex = 37
        Me.cbxRequiresAuth.Text = "Requires Auth:"
        Me.cbxRequiresAuth.UseVisualStyleBackColor = True
        '
        'cbxEnableSSL
        '
        Me.cbxEnableSSL.AutoSize = True
        Me.cbxEnableSSL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbxEnableSSL.Location = New System.Drawing.Point(365, 112)
        Me.cbxEnableSSL.Name = "cbxEnableSSL"
        Me.cbxEnableSSL.Size = New System.Drawing.Size(80, 17)
        Me.cbxEnableSSL.TabIndex = 42
        Me.cbxEnableSSL.Text = "TLS / SSL:"
        Me.cbxEnableSSL.UseVisualStyleBackColor = True
        '
        'btnClearAll
        '
        Me.btnClearAll.Location = New System.Drawing.Point(232, 429)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(212, 21)
        Me.btnClearAll.TabIndex = 59
        Me.btnClearAll.Text = "C&lear all settings"
        Me.btnClearAll.UseVisualStyleBackColor = True
        '
        'txtFromName
        '
        Me.txtFromName.Location = New System.Drawing.Point(120, 32)
        Me.txtFromName.Name = "txtFromName"
        Me.txtFromName.Size = New System.Drawing.Size(325, 20)
        Me.txtFromName.TabIndex = 35
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(50, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "From Name:"
        '
        'cbxMaskPassword
        '
        Me.cbxMaskPassword.AutoSize = True
        Me.cbxMaskPassword.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbxMaskPassword.Location = New System.Drawing.Point(341, 86)
        Me.cbxMaskPassword.Name = "cbxMaskPassword"
        Me.cbxMaskPassword.Size = New System.Drawing.Size(104, 17)
        Me.cbxMaskPassword.TabIndex = 39
        Me.cbxMaskPassword.Text = "Mask Password:"
        Me.cbxMaskPassword.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(120, 84)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(216, 20)
        Me.txtPassword.TabIndex = 38
        '
        'txtServerPort
        '
        Me.txtServerPort.Location = New System.Drawing.Point(299, 110)
        Me.txtServerPort.Name = "txtServerPort"
        Me.txtServerPort.Size = New System.Drawing.Size(60, 20)
        Me.txtServerPort.TabIndex = 41
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(264, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Port:"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(58, 87)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(56, 13)
        Me.lblPassword.TabIndex = 53
        Me.lblPassword.Text = "Password:"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(14, 427)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(212, 23)
        Me.btnReset.TabIndex = 58
        Me.btnReset.Text = "&Reset to last saved settings"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(341, 398)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(103, 23)
        Me.btnClose.TabIndex = 57
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnTestSettings
        '
        Me.btnTestSettings.Location = New System.Drawing.Point(14, 398)
        Me.btnTestSettings.Name = "btnTestSettings"
        Me.btnTestSettings.Size = New System.Drawing.Size(103, 23)
        Me.btnTestSettings.TabIndex = 52
        Me.btnTestSettings.Text = "&Test Settings"
        Me.btnTestSettings.UseVisualStyleBackColor = True
        '
        'btnSaveClose
        '
        Me.btnSaveClose.Location = New System.Drawing.Point(232, 398)
        Me.btnSaveClose.Name = "btnSaveClose"
        Me.btnSaveClose.Size = New System.Drawing.Size(103, 23)
        Me.btnSaveClose.TabIndex = 56
        Me.btnSaveClose.Text = "Sa&ve && Close"
        Me.btnSaveClose.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(52, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Email Body:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Email Subject:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(51, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Mail Server:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "To Email Address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "From Email Address:"
        '
        'txtEmailBody
        '
        Me.txtEmailBody.Location = New System.Drawing.Point(120, 293)
        Me.txtEmailBody.Multiline = True
        Me.txtEmailBody.Name = "txtEmailBody"
        Me.txtEmailBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmailBody.Size = New System.Drawing.Size(324, 99)
        Me.txtEmailBody.TabIndex = 50
        '
        'txtEmailSubject
        '
        Me.txtEmailSubject.Location = New System.Drawing.Point(120, 214)
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(325, 20)
        Me.txtEmailSubject.TabIndex = 46
        '
        'txtMailServer
        '
        Me.txtMailServer.Location = New System.Drawing.Point(120, 110)
        Me.txtMailServer.Name = "txtMailServer"
        Me.txtMailServer.Size = New System.Drawing.Size(138, 20)
        Me.txtMailServer.TabIndex = 40
        '
        'txtToEmailAddress
        '
        Me.txtToEmailAddress.Location = New System.Drawing.Point(120, 136)
        Me.txtToEmailAddress.Name = "txtToEmailAddress"
        Me.txtToEmailAddress.Size = New System.Drawing.Size(325, 20)
        Me.txtToEmailAddress.TabIndex = 43
        '
        'txtFromEmailAddress
        '
        Me.txtFromEmailAddress.Location = New System.Drawing.Point(120, 58)
        Me.txtFromEmailAddress.Name = "txtFromEmailAddress"
        Me.txtFromEmailAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtFromEmailAddress.TabIndex = 36
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Location = New System.Drawing.Point(123, 398)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(103, 23)
        Me.btnSaveSettings.TabIndex = 55
        Me.btnSaveSettings.Text = "&Save Settings"
        Me.btnSaveSettings.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(40, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "SMTP Server:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(90, 165)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "CC:"
        '
        'txtCC
        '
        Me.txtCC.Location = New System.Drawing.Point(120, 162)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(325, 20)
        Me.txtCC.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(83, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "BCC:"
        '
        'txtBCC
        '
        Me.txtBCC.Location = New System.Drawing.Point(120, 188)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.Size = New System.Drawing.Size(325, 20)
        Me.txtBCC.TabIndex = 45
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(50, 243)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Attachment:"
        '
        'txtAttachment
        '
        Me.txtAttachment.Location = New System.Drawing.Point(120, 240)
        Me.txtAttachment.Name = "txtAttachment"
        Me.txtAttachment.Size = New System.Drawing.Size(288, 20)
        Me.txtAttachment.TabIndex = 47
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(414, 240)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(31, 23)
        Me.btnOpen.TabIndex = 48
        Me.btnOpen.Text = "..."
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmSetSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 466)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtAttachment)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBCC)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCC)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxHTMLEmail)
        Me.Controls.Add(Me.radYahoo)
        Me.Controls.Add(Me.radHotmail)
        Me.Controls.Add(Me.radGmail)
        Me.Controls.Add(Me.radCustom)
        Me.Controls.Add(Me.cbxRequiresAuth)
        Me.Controls.Add(Me.cbxEnableSSL)
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.txtFromName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbxMaskPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtServerPort)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnTestSettings)
        Me.Controls.Add(Me.btnSaveClose)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEmailBody)
        Me.Controls.Add(Me.txtEmailSubject)
        Me.Controls.Add(Me.txtMailServer)
        Me.Controls.Add(Me.txtToEmailAddress)
        Me.Controls.Add(Me.txtFromEmailAddress)
        Me.Controls.Add(Me.btnSaveSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSetSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configure Email Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxHTMLEmail As System.Windows.Forms.CheckBox
    Friend WithEvents radYahoo As System.Windows.Forms.RadioButton
    Friend WithEvents radHotmail As System.Windows.Forms.RadioButton
    Friend WithEvents radGmail As System.Windows.Forms.RadioButton
    Friend WithEvents radCustom As System.Windows.Forms.RadioButton
    Friend WithEvents cbxRequiresAuth As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEnableSSL As System.Windows.Forms.CheckBox
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents txtFromName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbxMaskPassword As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtServerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnTestSettings As System.Windows.Forms.Button
    Friend WithEvents btnSaveClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailBody As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtMailServer As System.Windows.Forms.TextBox
    Friend WithEvents txtToEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFromEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBCC As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAttachment As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
