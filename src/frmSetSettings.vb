' Edits, stores and uses the mail settings for sending one message over SMTP, either from this
' form or, when frmMain.ShowSetSettings is set, from command-line values without showing the form.
' In interactive mode, Load fills the controls from My.Settings through sLoadSettings, and the
' buttons then send a test message, write the controls back through sSaveSettings, or count the
' fields that differ from the stored values before closing. In command-line mode, Load lays the
' CLI_ values over the stored ones, calls SendMail and ends the process. The password is stored
' encrypted for the current Windows user with DPAPI and then Base64, and every read of it here
' goes through SavedPassword.
Imports System.Net.Mail
Imports System.Security.Cryptography
Public Class frmSetSettings

    ''' <summary>
    ''' The form never becomes usable in command-line mode, because the process ends before Load
    ''' returns.
    ''' </summary>
    Private Sub frmSetSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not frmMain.ShowSetSettings Then
            sLoadSettings()
        Else    'sending email from CLI

            ' Each stored setting is the default. A command-line value replaces it only when it is
            ' non-empty, so an empty CLI argument cannot clear a stored CC, for example.
            Dim emailTo As String = My.Settings.ToAddress
            Dim emailCC As String = My.Settings.CC
            Dim emailBCC As String = My.Settings.BCC
            Dim emailAttachment As String = My.Settings.Attachment
            Dim emailFromAddress As String = My.Settings.FromAddress
            Dim emailFromName As String = My.Settings.FromName
            Dim emailSubject As String = My.Settings.Subject
            Dim emailBody As String = My.Settings.Body
            Dim emailHTML As Boolean = My.Settings.HTMLEmail

            If frmMain.CLI_ToAddress <> "" Then emailTo = frmMain.CLI_ToAddress
            If frmMain.CLI_CC <> "" Then emailCC = frmMain.CLI_CC
            If frmMain.CLI_BCC <> "" Then emailBCC = frmMain.CLI_BCC
            If frmMain.CLI_Attachment <> "" Then emailAttachment = frmMain.CLI_Attachment
            If frmMain.CLI_FromAddress <> "" Then emailFromAddress = frmMain.CLI_FromAddress
            If frmMain.CLI_FromName <> "" Then emailFromName = frmMain.CLI_FromName
            If frmMain.CLI_Subject <> "" Then emailSubject = frmMain.CLI_Subject
            If frmMain.CLI_Body <> "" Then emailBody = frmMain.CLI_Body
            ' CLI_HTML is compared after lowercasing, so "TRUE" and "False" both work. Any other
            ' non-empty text, such as "yes", leaves the stored HTMLEmail flag unchanged.
            If frmMain.CLI_HTML <> "" Then
                If frmMain.CLI_HTML.ToLower = "true" Then
                    emailHTML = True
                ElseIf frmMain.CLI_HTML.ToLower = "false" Then
                    emailHTML = False
                End If
            End If

            'send the email
            SendMail(emailTo, emailCC, emailBCC, emailAttachment, emailFromAddress, SavedPassword(), emailFromName, My.Settings.TSLSSL, My.Settings.MailServer, My.Settings.ServerPort, emailSubject, emailBody, emailHTML, False)
            ' End always exits with code 0, so a failed send exits here with the code SendMail set.
            If Environment.ExitCode <> 0 Then Environment.Exit(Environment.ExitCode)
            End
        End If
    End Sub

    ''' <summary>
    ''' Builds an SmtpClient and a MailMessage from the given values and sends synchronously, so the
    ''' calling UI thread waits until the server answers or the send fails. Errors do not leave this
    ''' method: they are reported by message box or on standard error, depending on the mode.
    ''' TestSettings is True only from the Test button, where a successful send offers to save the
    ''' settings.
    ''' </summary>
    Sub SendMail(ByVal strTo As String, ByVal strCC As String, ByVal strBCC As String, ByVal strAttachment As String, _
                 ByVal strFromAddress As String, ByVal strPassword As String, ByVal strFromName As String, _
                 ByVal boolEnableSSL As Boolean, ByVal strSMTPServer As String, ByVal strServerPort As String, _
                 ByVal strSubject As String, ByVal strBody As String, ByVal HTMLEmail As Boolean, ByVal TestSettings As Boolean)

        'format the multiple email addresses
        Dim strSplit(1) As String   'split on ; and ,
        strSplit(0) = ";"
        strSplit(1) = ","
        Dim ToAddresses() As String = strTo.Split(strSplit, System.StringSplitOptions.RemoveEmptyEntries)
        Dim objMail As MailMessage
        Dim CCAddresses() As String = strCC.Split(strSplit, System.StringSplitOptions.RemoveEmptyEntries)
        Dim BCCAddresses() As String = strBCC.Split(strSplit, System.StringSplitOptions.RemoveEmptyEntries)

        Try
            Dim smtpMail As New SmtpClient
            With smtpMail
                .EnableSsl = boolEnableSSL
                'only set Credentials if strPassword it required
                If Not strPassword.Equals(String.Empty) Then
                    .Credentials = New System.Net.NetworkCredential(strFromAddress, strPassword)
                End If
                .Host = strSMTPServer 'google's smtp.gmail.com requires a secure connection
                ' With an empty box the port stays at the client's default. Otherwise Visual Basic
                ' converts the text to an integer, so text such as "abc" throws and is handled in
                ' the Catch below.
                If Not strServerPort.Equals(String.Empty) Then .Port = strServerPort
            End With
            objMail = New MailMessage
            With objMail
                .IsBodyHtml = HTMLEmail
                ' The display name is used only when one is given; otherwise the sender is the
                ' bare address.
                If Not strFromName.Equals(String.Empty) Then    'with or without from name
                    .From = New MailAddress(strFromAddress, strFromName)
                Else : .From = New MailAddress(strFromAddress)
                End If
                For Each AddTo As String In ToAddresses     'loop through them
                    If Not AddTo.Replace(" ", "") = "" Then .To.Add(New MailAddress(AddTo.Replace(" ", "")))
                Next
                ' CC and BCC entries follow the same stripping and skipping rules as the To list.
                For Each AddCC As String In CCAddresses     'multiple ccs
                    If Not AddCC.Replace(" ", "") = "" Then .CC.Add(New MailAddress(AddCC.Replace(" ", "")))
                Next
                For Each AddBCC As String In BCCAddresses   'multiple bccs
                    If Not AddBCC.Replace(" ", "") = "" Then .Bcc.Add(New MailAddress(AddBCC.Replace(" ", "")))
                Next
                ' The Attachment constructor opens the file at this path. A missing or unreadable
                ' file throws and is reported like any other send error.
                If Not strAttachment = "" Then  'attach if exists
                    Dim objAttachments As New System.Net.Mail.Attachment(strAttachment)
                    .Attachments.Add(objAttachments)
                End If
                .Subject = strSubject
                If HTMLEmail Then
                    ' Line breaks typed in the body box would collapse in HTML, so "Hi" & vbCrLf &
                    ' "Bye" (or vbLf alone, as Mono's text box gives it) is sent as "Hi<br/>Bye".
                    .Body = strBody.Replace(vbCrLf, vbLf).Replace(vbLf, "<br/>")
                Else : .Body = strBody
                End If
            End With
            ' Send blocks until the server accepts or rejects the message.
            smtpMail.Send(objMail)
        Catch ex As Exception
            ' Errors are shown in a message box in interactive mode; a failed command-line send
            ' writes the reason to standard error and sets exit code 1.
            If Not frmMain.ShowSetSettings Then
                ' When there is an inner exception, its message becomes the text and the outer
                ' message becomes the title.
                If Not ex.InnerException Is Nothing Then
                    MsgBox(ex.InnerException.Message, , ex.Message)
                Else
                    ' Without an inner exception, the outer message is shown, with that fixed
                    ' phrase replaced by a hint to check the username and password.
                    Dim ErrMsg As String = ex.Message.Replace(" Learn more at                              ", Environment.NewLine & Environment.NewLine & "Check your username and password.")
                    MsgBox(ErrMsg, , "error")
                End If
            Else
                ' GetBaseException walks to the innermost exception, so the console shows the root
                ' cause. The exit code set here is what Load checks after SendMail returns.
                Console.Error.WriteLine(ex.GetBaseException.Message)
                Environment.ExitCode = 1
            End If
            ' Return still runs the Finally block, and it skips the prompt below, so a failed test
            ' never offers to save.
            Return
        Finally
            ' Releases the attachment file, which the message holds open. Mono's MailMessage.Dispose
            ' leaves the attachments open, so they are disposed first.
            If objMail IsNot Nothing Then
                objMail.Attachments.Dispose()
                objMail.Dispose()
            End If
        End Try
        ' This point is reached only after a successful send.
        If TestSettings Then
            Dim msgResult As MsgBoxResult = MsgBox("Email successfully delivered." & Environment.NewLine & Environment.NewLine & "Save settings now?", MsgBoxStyle.YesNo, "Email delivered!")
            If msgResult = MsgBoxResult.Yes Then sSaveSettings()
        End If
    End Sub

    ''' <summary>
    ''' Copies every control into My.Settings and persists it with Save. The password is UTF-8
    ''' encoded, encrypted with DPAPI for the current user, and stored as Base64; SavedPassword
    ''' reverses these steps, and only the same Windows user can decrypt the result.
    ''' </summary>
    Private Sub sSaveSettings()
        My.Settings.FromName = txtFromName.Text
        My.Settings.FromAddress = txtFromEmailAddress.Text
        My.Settings.ToAddress = txtToEmailAddress.Text
        My.Settings.MailServer = txtMailServer.Text
        My.Settings.Subject = txtEmailSubject.Text
        My.Settings.Body = txtEmailBody.Text
        My.Settings.ServerPort = txtServerPort.Text
        My.Settings.EmailPassword = Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtPassword.Text), Nothing, DataProtectionScope.CurrentUser))
        My.Settings.Attachment = txtAttachment.Text
        My.Settings.CC = txtCC.Text
        My.Settings.BCC = txtBCC.Text
        My.Settings.TSLSSL = cbxEnableSSL.Checked
        My.Settings.MaskPassword = cbxMaskPassword.Checked
        My.Settings.RequiresAuth = cbxRequiresAuth.Checked
        My.Settings.HTMLEmail = cbxHTMLEmail.Checked
        ' If no radio button is checked, EmailType keeps its previous value.
        If radCustom.Checked Then
            My.Settings.EmailType = "Custom"
        ElseIf radGmail.Checked Then
            My.Settings.EmailType = "Gmail"
        ElseIf radHotmail.Checked Then
            My.Settings.EmailType = "Hotmail"
        ElseIf radYahoo.Checked Then
            My.Settings.EmailType = "Yahoo"
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The saved password, which sSaveSettings encrypts for the current user. A password saved
    ''' in plain text before that is returned as it is.
    ''' </summary>
    Private Function SavedPassword() As String
        ' Reverses sSaveSettings by decoding the Base64 and then decrypting for the current user.
        ' Text that is not valid Base64 raises FormatException, and data that does not decrypt for
        ' this user raises CryptographicException. In either case the stored text is returned
        ' unchanged.
        Try
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(My.Settings.EmailPassword), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return My.Settings.EmailPassword
        Catch ex As CryptographicException
            Return My.Settings.EmailPassword
        End Try
    End Function

    ''' <summary>
    ''' Fills the controls from My.Settings, and is also run by Reset to discard edits. Setting a
    ''' checkbox or radio button here fires its CheckedChanged handler when the value changes, so a
    ''' preset radio button set at the end overwrites the server, port, SSL and authentication
    ''' values loaded above with its fixed ones.
    ''' </summary>
    Private Sub sLoadSettings()
        txtFromName.Text = My.Settings.FromName
        txtFromEmailAddress.Text = My.Settings.FromAddress
        txtToEmailAddress.Text = My.Settings.ToAddress
        txtMailServer.Text = My.Settings.MailServer
        txtEmailSubject.Text = My.Settings.Subject
        txtAttachment.Text = My.Settings.Attachment
        txtCC.Text = My.Settings.CC
        txtBCC.Text = My.Settings.BCC
        txtEmailBody.Text = My.Settings.Body
        txtServerPort.Text = My.Settings.ServerPort
        txtPassword.Text = SavedPassword()
        cbxRequiresAuth.Checked = My.Settings.RequiresAuth
        cbxEnableSSL.Checked = My.Settings.TSLSSL
        cbxMaskPassword.Checked = My.Settings.MaskPassword
        cbxHTMLEmail.Checked = My.Settings.HTMLEmail
        ' Masking is applied directly because CheckedChanged fires only when the value actually
        ' changes, which it may not do here.
        If cbxMaskPassword.Checked = False Then
            txtPassword.PasswordChar = ""
        ElseIf cbxMaskPassword.Checked = True Then
            txtPassword.PasswordChar = "*"
        End If
        ' This repeats cbxRequiresAuth_CheckedChanged for the same reason. With authentication
        ' off, the password box is cleared, so a send or save from this form then uses no
        ' password.
        If cbxRequiresAuth.Checked = True Then
            lblPassword.Enabled = True
            txtPassword.Enabled = True
            txtPassword.Text = SavedPassword()
            cbxMaskPassword.Enabled = True
            cbxMaskPassword.Checked = My.Settings.MaskPassword
        ElseIf cbxRequiresAuth.Checked = False Then
            lblPassword.Enabled = False
            txtPassword.Enabled = False
            txtPassword.Text = ""
            cbxMaskPassword.Enabled = False
        End If
        ' An EmailType that matches none of the four names leaves the radio buttons as they are.
        If My.Settings.EmailType = "Custom" Then
            radCustom.Checked = True
        ElseIf My.Settings.EmailType = "Gmail" Then
            radGmail.Checked = True
        ElseIf My.Settings.EmailType = "Hotmail" Then
            radHotmail.Checked = True
        ElseIf My.Settings.EmailType = "Yahoo" Then
            radYahoo.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Locks the form around a synchronous send and unlocks it afterwards. Me.Enabled switches
    ''' every control at once and the cursor shows the wait state. On unlock, the per-control lines
    ''' keep the password box disabled while authentication is off, and they touch the server, port
    ''' and authentication controls only in Custom mode, so those stay locked under a preset.
    ''' </summary>
    Private Sub sFieldsEnabled(ByVal TrueOrFalse As Boolean)
        txtFromName.Enabled = TrueOrFalse
        txtFromEmailAddress.Enabled = TrueOrFalse
        txtPassword.Enabled = TrueOrFalse And cbxRequiresAuth.Checked
        txtAttachment.Enabled = TrueOrFalse
        txtCC.Enabled = TrueOrFalse
        txtBCC.Enabled = TrueOrFalse
        If radCustom.Checked Then
            cbxRequiresAuth.Enabled = TrueOrFalse
            txtMailServer.Enabled = TrueOrFalse
            txtServerPort.Enabled = TrueOrFalse
        End If
        txtToEmailAddress.Enabled = TrueOrFalse
        txtEmailSubject.Enabled = TrueOrFalse
        txtEmailBody.Enabled = TrueOrFalse
        Me.Enabled = TrueOrFalse
        If TrueOrFalse = False Then
            Me.Cursor = Cursors.WaitCursor
        ElseIf TrueOrFalse = True Then
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sends with the unsaved control values rather than My.Settings, so settings can be tried
    ''' before they are saved. SendMail returns on both success and failure, so the fields are
    ''' re-enabled in either case.
    ''' </summary>
    Private Sub btnTestSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestSettings.Click
        sFieldsEnabled(False)
        SendMail(txtToEmailAddress.Text, txtCC.Text, txtBCC.Text, txtAttachment.Text, txtFromEmailAddress.Text, _
  txtPassword.Text, txtFromName.Text, cbxEnableSSL.Checked, txtMailServer.Text, txtServerPort.Text, _
  txtEmailSubject.Text, txtEmailBody.Text, cbxHTMLEmail.Checked, True)
        sFieldsEnabled(True)
    End Sub

    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click
        sSaveSettings()
    End Sub

    ''' <summary>
    ''' Counts each control that differs from its stored value. Yes saves and closes, No closes
    ''' without saving, and Cancel keeps the form open. For example, editing the subject and
    ''' unchecking HTML gives 2 and the plural message. String.Compare is case-sensitive here, so a
    ''' change of case alone counts.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'check if any settings have changed
        Dim intChanged As Integer = 0
        If String.Compare(My.Settings.FromName, txtFromName.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.FromAddress, txtFromEmailAddress.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.ToAddress, txtToEmailAddress.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.MailServer, txtMailServer.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.Subject, txtEmailSubject.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.CC, txtCC.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.BCC, txtBCC.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.Attachment, txtAttachment.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.Body, txtEmailBody.Text) <> 0 Then intChanged += 1
        If String.Compare(My.Settings.ServerPort, txtServerPort.Text) <> 0 Then intChanged += 1
        ' The stored password is decrypted before comparing, so Base64 text is never compared.
        ' With authentication off the box is empty, so any non-empty stored password counts as a
        ' change.
        If String.Compare(SavedPassword(), txtPassword.Text) <> 0 Then intChanged += 1
        If My.Settings.TSLSSL <> cbxEnableSSL.Checked Then intChanged += 1
        If My.Settings.MaskPassword <> cbxMaskPassword.Checked Then intChanged += 1
        If My.Settings.RequiresAuth <> cbxRequiresAuth.Checked Then intChanged += 1
        If My.Settings.HTMLEmail <> cbxHTMLEmail.Checked Then intChanged += 1
        ' For the radio buttons, only moving away from the stored type counts, and it counts once.
        ' An EmailType that matches none of the four names adds nothing.
        If My.Settings.EmailType = "Custom" And radCustom.Checked = False Then intChanged += 1
        If My.Settings.EmailType = "Gmail" And radGmail.Checked = False Then intChanged += 1
        If My.Settings.EmailType = "Hotmail" And radHotmail.Checked = False Then intChanged += 1
        If My.Settings.EmailType = "Yahoo" And radYahoo.Checked = False Then intChanged += 1
        If intChanged <> 0 Then
            Dim msgDialogResult As MsgBoxResult
            If intChanged = 1 Then
                msgDialogResult = MsgBox("1 setting has changed since last save." & Environment.NewLine & Environment.NewLine & "Save settings now?", MsgBoxStyle.YesNoCancel, "Settings have changed.")
            Else : msgDialogResult = MsgBox(intChanged & " settings have changed since last save." & Environment.NewLine & Environment.NewLine & "Save settings now?", MsgBoxStyle.YesNoCancel, "Settings have changed.")
            End If
            If msgDialogResult = MsgBoxResult.Yes Then
                sSaveSettings()
            ElseIf msgDialogResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveClose.Click
        sSaveSettings()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the stored values over any unsaved edits.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        sLoadSettings()
    End Sub

    ''' <summary>
    ''' Clearing PasswordChar shows the text, and "*" masks each character.
    ''' </summary>
    Private Sub cbxMaskPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxMaskPassword.CheckedChanged
        If cbxMaskPassword.Checked = False Then
            txtPassword.PasswordChar = ""
        ElseIf cbxMaskPassword.Checked = True Then
            txtPassword.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Turning authentication back on restores the stored password rather than what was typed
    ''' before, because turning it off cleared the box.
    ''' </summary>
    Private Sub cbxRequiresAuth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxRequiresAuth.CheckedChanged
        If cbxRequiresAuth.Checked = True Then
            lblPassword.Enabled = True
            txtPassword.Enabled = True
            txtPassword.Text = SavedPassword()
            cbxMaskPassword.Enabled = True
        ElseIf cbxRequiresAuth.Checked = False Then
            lblPassword.Enabled = False
            txtPassword.Enabled = False
            txtPassword.Text = ""
            cbxMaskPassword.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the fields to blank defaults with Custom selected. If authentication was off,
    ''' checking it fires its handler, which puts the stored password back into the box. The HTML
    ''' checkbox is left as it is.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        txtFromName.Text = ""
        txtFromEmailAddress.Text = ""
        txtToEmailAddress.Text = ""
        txtMailServer.Text = ""
        txtEmailSubject.Text = ""
        txtEmailBody.Text = ""
        txtServerPort.Text = ""
        txtPassword.Text = ""
        txtAttachment.Text = ""
        txtCC.Text = ""
        txtBCC.Text = ""
        cbxEnableSSL.Checked = False
        cbxMaskPassword.Checked = True
        cbxRequiresAuth.Checked = True
        radCustom.Checked = True
    End Sub

    ''' <summary>
    ''' Custom only unlocks the server controls and keeps their text, so a preset's server and port
    ''' stay in place to be edited.
    ''' </summary>
    Private Sub radCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCustom.CheckedChanged
        If radCustom.Checked Then
            txtMailServer.Enabled = True
            txtServerPort.Enabled = True
            cbxEnableSSL.Enabled = True
            cbxRequiresAuth.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills this preset's server, port 587 and SSL, forces authentication on, and locks those
    ''' controls. Nothing is done on uncheck, because the handler of the newly checked button sets
    ''' the state.
    ''' </summary>
    Private Sub radGmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radGmail.CheckedChanged
        If radGmail.Checked Then
            txtMailServer.Text = "smtp.gmail.com"
            txtServerPort.Text = "587"
            cbxEnableSSL.Checked = True
            cbxRequiresAuth.Checked = True
            txtMailServer.Enabled = False
            txtServerPort.Enabled = False
            cbxEnableSSL.Enabled = False
            cbxRequiresAuth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This preset is handled the same way as the one above, with its own server name.
    ''' </summary>
    Private Sub radHotmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radHotmail.CheckedChanged
        If radHotmail.Checked Then
            txtMailServer.Text = "smtp.live.com"
            txtServerPort.Text = "587"
            cbxEnableSSL.Checked = True
            cbxRequiresAuth.Checked = True
            txtMailServer.Enabled = False
            txtServerPort.Enabled = False
            cbxEnableSSL.Enabled = False
            cbxRequiresAuth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This preset is handled the same way too, again with its own server name.
    ''' </summary>
    Private Sub radYahoo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radYahoo.CheckedChanged
        If radYahoo.Checked Then
            txtMailServer.Text = "plus.smtp.mail.yahoo.com"
            txtServerPort.Text = "587"
            cbxEnableSSL.Checked = True
            cbxRequiresAuth.Checked = True
            txtMailServer.Enabled = False
            txtServerPort.Enabled = False
            cbxEnableSSL.Enabled = False
            cbxRequiresAuth.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The chosen path is taken in the FileOk handler, not from the result of ShowDialog.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The file is opened and closed again straight away, and only its path is kept. SendMail opens
    ''' the file by that path when it attaches it.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim fs As System.IO.Stream
        fs = OpenFileDialog1.OpenFile()
        txtAttachment.Text = OpenFileDialog1.FileName
        If (fs IsNot Nothing) Then fs.Close()
    End Sub
End Class
