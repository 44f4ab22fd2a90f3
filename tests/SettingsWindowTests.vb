Imports SwithMailv15

''' <summary>
''' The settings window in interactive mode, opened as frmMain's Configure Settings opens it.
''' </summary>
Public Class SettingsWindowTests

    ''' <summary>
    ''' Both windows are cleared so that each call shows a freshly built frmSetSettings, with no
    ''' command-line state left by another test.
    ''' </summary>
    Private Function OpenSettings() As frmSetSettings
        Forms.frmMain = Nothing
        Forms.frmSetSettings = Nothing
        Forms.frmSetSettings.Show()
        Return Forms.frmSetSettings
    End Function

    <Fact>
    Public Sub SavedValuesComeBackInAFreshWindow()
        ' A GUID in the name proves the value read back was saved by this run and not left over
        ' from an earlier one.
        Dim FromName As String = "Ann " & Guid.NewGuid.ToString
        Dim f As frmSetSettings = OpenSettings()
        ' Custom is chosen first, because the preset disables the server and port boxes, as the
        ' preset test shows.
        f.radCustom.Checked = True
        f.txtFromName.Text = FromName
        f.txtFromEmailAddress.Text = "ann@example.org"
        f.txtToEmailAddress.Text = "bob@example.org"
        f.txtMailServer.Text = "127.0.0.1"
        f.txtServerPort.Text = "2525"
        f.cbxRequiresAuth.Checked = False
        f.cbxHTMLEmail.Checked = True
        f.btnSaveSettings.PerformClick()
        f.Close()
        ' Reload drops the in-memory setting values and rereads the stored ones, so the second
        ' window can only show what the save actually stored.
        SwithMailv15.My.Settings.Reload()

        f = OpenSettings()
        Assert.Equal(FromName, f.txtFromName.Text)
        Assert.Equal("ann@example.org", f.txtFromEmailAddress.Text)
        Assert.Equal("bob@example.org", f.txtToEmailAddress.Text)
        Assert.Equal("127.0.0.1", f.txtMailServer.Text)
        Assert.Equal("2525", f.txtServerPort.Text)
        Assert.False(f.cbxRequiresAuth.Checked)
        Assert.True(f.cbxHTMLEmail.Checked)
        Assert.True(f.radCustom.Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub SavedPasswordIsNotKeptAsTypedAndComesBack()
        Dim f As frmSetSettings = OpenSettings()
        f.radCustom.Checked = True
        f.cbxRequiresAuth.Checked = True
        f.txtPassword.Text = "s3cret pw"
        f.btnSaveSettings.PerformClick()
        f.Close()
        ' The stored password must not contain the typed text, yet a fresh window must show that
        ' text again. So saving changes it in a way that loading turns back.
        Assert.DoesNotContain("s3cret", SwithMailv15.My.Settings.EmailPassword)
        SwithMailv15.My.Settings.Reload()

        f = OpenSettings()
        Assert.Equal("s3cret pw", f.txtPassword.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ResetBringsBackTheSavedValues()
        Dim f As frmSetSettings = OpenSettings()
        f.txtEmailSubject.Text = "saved subject"
        f.btnSaveSettings.PerformClick()
        f.txtEmailSubject.Text = "edited subject"
        ' Reset is expected to restore the last saved values, not to blank the fields.
        f.btnReset.PerformClick()
        Assert.Equal("saved subject", f.txtEmailSubject.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesTheFieldsAndSelectsCustom()
        Dim f As frmSetSettings = OpenSettings()
        f.txtFromName.Text = "Ann Sender"
        f.txtEmailBody.Text = "body"
        ' The preset and the unchecked mask box give Clear All something to undo. Afterwards
        ' custom is selected, the server box is enabled again and masking is back on.
        f.radGmail.Checked = True
        f.cbxMaskPassword.Checked = False
        f.btnClearAll.PerformClick()
        Assert.Equal("", f.txtFromName.Text)
        Assert.Equal("", f.txtEmailBody.Text)
        Assert.Equal("", f.txtMailServer.Text)
        Assert.Equal("", f.txtServerPort.Text)
        Assert.False(f.cbxEnableSSL.Checked)
        Assert.True(f.cbxMaskPassword.Checked)
        Assert.True(f.radCustom.Checked)
        Assert.True(f.txtMailServer.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub GmailPresetLocksServerAndCustomUnlocksIt()
        Dim f As frmSetSettings = OpenSettings()
        ' Choosing the preset fills in server, port 587 and SSL, and it disables the server, port
        ' and authentication controls.
        f.radGmail.Checked = True
        Assert.Equal("smtp.gmail.com", f.txtMailServer.Text)
        Assert.Equal("587", f.txtServerPort.Text)
        Assert.True(f.cbxEnableSSL.Checked)
        Assert.False(f.txtMailServer.Enabled)
        Assert.False(f.txtServerPort.Enabled)
        Assert.False(f.cbxRequiresAuth.Enabled)
        ' Going back to custom enables those controls again; the values the preset filled in are
        ' not checked here.
        f.radCustom.Checked = True
        Assert.True(f.txtMailServer.Enabled)
        Assert.True(f.txtServerPort.Enabled)
        Assert.True(f.cbxRequiresAuth.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub RequiresAuthOffEmptiesAndDisablesThePassword()
        Dim f As frmSetSettings = OpenSettings()
        ' Authentication is turned on first so the password box can take text. Turning it off is
        ' expected to empty that text and disable both password controls.
        f.cbxRequiresAuth.Checked = True
        f.txtPassword.Text = "secret"
        f.cbxRequiresAuth.Checked = False
        Assert.Equal("", f.txtPassword.Text)
        Assert.False(f.txtPassword.Enabled)
        Assert.False(f.cbxMaskPassword.Enabled)
        f.Close()
    End Sub
End Class
