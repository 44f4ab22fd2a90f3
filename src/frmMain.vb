' Reads the program's command-line arguments into the public CLI_ fields and two flags, and then
' picks one of three startup paths. If /silent is given and every required value is available, it
' opens the settings form. If /silent is given but a required value is missing, it shows only a
' message box. Otherwise it fills the labels with usage help. ArgParse must run before the flag
' checks in Load, because the flags start False and only ArgParse sets them.
Partial Public Class frmMain
    ''' <summary>
    ''' Set by ArgParse when /silent is present and each of from address, to address and from name
    ''' is non-empty in either the settings or the arguments.
    ''' </summary>
    Public ShowSetSettings As Boolean = False
    ''' <summary>
    ''' Set by ArgParse when /silent is present but at least one of from address, to address or from
    ''' name is empty in both the settings and the arguments.
    ''' </summary>
    Public BlankFields As Boolean = False

    ''' <summary>
    ''' Each CLI_ field keeps its empty-string default unless ArgParse finds the matching argument.
    ''' </summary>
    Public CLI_ToAddress As String = ""
    Public CLI_FromAddress As String = ""
    Public CLI_FromName As String = ""
    Public CLI_Subject As String = ""
    Public CLI_Body As String = ""
    Public CLI_HTML As String = ""
    Public CLI_Attachment As String = ""
    Public CLI_CC As String = ""
    Public CLI_BCC As String = ""
    Public CLI_CSV As String = ""


    ''' <summary>
    ''' The help labels are filled only when neither flag is set, which happens only when /silent
    ''' was not given.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim args As String()
        ' GetCommandLineArgs returns the executable path as the first element, followed by the
        ' user's arguments.
        args = Environment.GetCommandLineArgs
        lnkSellera.TabStop = False
        ArgParse(args)
        ' Only one flag can be true, because ArgParse sets them in the two branches of a single
        ' If/Else.
        If ShowSetSettings = True Then
            frmSetSettings.Show()
        Else
            If BlankFields = True Then
                ' The form is minimized and kept off the taskbar, so in the blank-field case only
                ' the message box is visible. The form stays loaded. ShowInTaskbar re-creates the
                ' window, which Mono cannot do inside Load, so it is set once Load has returned.
                Me.WindowState = FormWindowState.Minimized
                Me.BeginInvoke(New MethodInvoker(Sub() Me.ShowInTaskbar = False))
                ShowMsgBox()
            Else
                ' Usage help, shown only when the form runs interactively.
                lblUsage.Text = "[/Silent]  [/ToAddress ...]  [/CC ...]  [/BCC ...]  [/FromAddress ...]" & Environment.NewLine & _
                                "[/FromName ""...""]  [/Subject ""...""]  [/Body ""...""] [/HTML true]" & Environment.NewLine & _
                                "[/Attachment ""C:\Path\To\File.txt""]"
                lblOptions.Text = "/Silent " & Environment.NewLine & _
                                  "/ToAddress" & Environment.NewLine & _
                                  "/CC" & Environment.NewLine & _
                                  "/BCC" & Environment.NewLine & _
                                  "/FromAddress" & Environment.NewLine & _
                                  "/FromName" & Environment.NewLine & _
                                  "/Subject" & Environment.NewLine & _
                                  "/Body" & Environment.NewLine & _
                                  "/HTML" & Environment.NewLine & _
                                  "/Attachment"
                lblOptionDesc.Text = "- send an email without any prompt." & Environment.NewLine & _
                                     "- email address(es); multiple separated by ';' or ','" & Environment.NewLine & _
                                     "- email address(es); multiple separated by ';' or ','" & Environment.NewLine & _
                                     "- email address(es); multiple separated by ';' or ','" & Environment.NewLine & _
                                     "- email address" & Environment.NewLine & _
                                     "- name displayed" & Environment.NewLine & _
                                     "- subject ""in quotes""" & Environment.NewLine & _
                                     "- email body ""in quotes"" - html tags allowed when /HTML=true" & Environment.NewLine & _
                                     "- ""true"" or ""false"" depending on if HTML tags are allowed in the body" & Environment.NewLine & _
                                     "- ""C:\Path\To\File.txt"""
                lblExample.Text = "swithmail.exe  /silent  /toaddress:""1@mail.com;2@mail.com""  /cc cc@mail.com" & Environment.NewLine & _
                                  "   /subject:""here ya go""  /body:""line 1<br/>line 2""  /html=true"
                lblNotes.Text = "-arguments are NOT case sensative" & Environment.NewLine & _
                                "-arguments can be prefaced with '/', '-' or '--'" & Environment.NewLine & _
                                "-arguments and values can be separated with a space, ':' or '='" & Environment.NewLine & _
                                "-arguments not specified will use option saved in settings"
            End If
        End If
    End Sub


    Public Sub ArgParse(ByVal Args As String())
        ' Each lookup is tested against Nothing before it is copied, so a missing argument leaves
        ' its field untouched.
        Dim arg As New SwithMailv15.CommandLine.Utility.Arguments(Args)
        If arg("toAddress") IsNot Nothing Then
            CLI_ToAddress = arg("toAddress")
        End If

        If arg("cc") IsNot Nothing Then
            CLI_CC = arg("cc")
        End If

        If arg("bcc") IsNot Nothing Then
            CLI_BCC = arg("bcc")
        End If

        If arg("fromAddress") IsNot Nothing Then
            CLI_FromAddress = arg("fromAddress")
        End If

        If arg("fromName") IsNot Nothing Then
            CLI_FromName = arg("FromName")
        End If

        If arg("subject") IsNot Nothing Then
            CLI_Subject = arg("subject")
        End If

        If arg("body") IsNot Nothing Then
            CLI_Body = arg("body")
        End If

        If arg("attachment") IsNot Nothing Then
            CLI_Attachment = arg("attachment")
        End If

        If arg("HTML") IsNot Nothing Then
            CLI_HTML = arg("HTML")
        End If

        If arg("CSV") IsNot Nothing Then
            CLI_CSV = arg("CSV")
        End If

        ' In VB, And binds tighter than Or, so the test reads (settings and argument both empty)
        ' for any of the three fields. For example, an empty FromAddress setting with no
        ' /fromAddress sets BlankFields. If all three settings are filled and only /toaddress is
        ' passed, every term is false, so ShowSetSettings is set.
        If arg("silent") IsNot Nothing Then
            If My.Settings.FromAddress = "" And CLI_FromAddress = "" Or _
               My.Settings.ToAddress = "" And CLI_ToAddress = "" Or _
               My.Settings.FromName = "" And CLI_FromName = "" Then
                BlankFields = True
            Else
                ShowSetSettings = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the message box form that the blank-field startup path relies on, since the main form
    ''' itself is minimized there.
    ''' </summary>
    Private Sub ShowMsgBox()
        frmMsgBox.Show()
    End Sub

    ''' <summary>
    ''' Opens the same settings form that a complete /silent run opens automatically.
    ''' </summary>
    Private Sub btnConfSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfSettings.Click
        frmSetSettings.Show()
    End Sub

    Private Sub lnkSellera_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSellera.LinkClicked
        Process.Start("www.sellera.com")
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, rather than closing only this form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Like the Exit menu item, this ends the entire process, not just the window.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub
End Class
