''' <summary>
''' frmMain: the command line as frmMain_Load hands it to ArgParse (element 0 is the program path),
''' and Help > About.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' xUnit runs this constructor before each test, so every test starts with Forms.frmMain
    ''' cleared and with the three saved settings that the blank-field check looks at all non-blank.
    ''' </summary>
    Public Sub New()
        Forms.frmMain = Nothing
        SwithMailv15.My.Settings.FromAddress = "ann@example.org"
        SwithMailv15.My.Settings.ToAddress = "bob@example.org"
        SwithMailv15.My.Settings.FromName = "Ann Sender"
    End Sub

    ''' <summary>
    ''' The leading path fills element 0, which Arguments skips, so each string a test passes is
    ''' read as an option or a value.
    ''' </summary>
    Private Function Parse(ByVal ParamArray Args As String()) As SwithMailv15.frmMain
        Forms.frmMain.ArgParse(New String() {"/opt/mail/SwithMailv15.exe"}.Concat(Args).ToArray)
        Return Forms.frmMain
    End Function

    <Fact>
    Public Sub ExampleLineFillsTheOverridesAndSetsShowSetSettings()
        ' The saved ToAddress is blanked so that only the /toaddress option can supply it;
        ' BlankFields staying False shows that a command-line value counts.
        SwithMailv15.My.Settings.ToAddress = ""
        ' In Arguments, "/cc" has no ':' or '=', so it is stored as "" and waits, and the next
        ' part fills it; "/html=true" splits at '=', and "/toaddress:…" splits at its first ':'
        ' only.
        Dim f As SwithMailv15.frmMain = Parse("/silent", "/toaddress:1@mail.com;2@mail.com", "/cc", "cc@mail.com",
                                              "/subject:here ya go", "/body:line 1<br/>line 2", "/html=true")
        Assert.Equal("1@mail.com;2@mail.com", f.CLI_ToAddress)
        Assert.Equal("cc@mail.com", f.CLI_CC)
        Assert.Equal("here ya go", f.CLI_Subject)
        Assert.Equal("line 1<br/>line 2", f.CLI_Body)
        Assert.Equal("true", f.CLI_HTML)
        Assert.True(f.ShowSetSettings)
        Assert.False(f.BlankFields)
    End Sub

    <Fact>
    Public Sub PrefixesSeparatorsAndCaseAllWorkWithoutSilent()
        ' "/Attachment:C:\Path…" splits at its first ':', so the value keeps the drive colon; the
        ' mixed-case names still match because option lookups ignore case.
        Dim f As SwithMailv15.frmMain = Parse("--FROMNAME=Bob", "-fromaddress", "bob@example.org",
                                              "/Attachment:C:\Path\To\File.txt", "/bCc", "b@example.org")
        Assert.Equal("Bob", f.CLI_FromName)
        Assert.Equal("bob@example.org", f.CLI_FromAddress)
        Assert.Equal("C:\Path\To\File.txt", f.CLI_Attachment)
        Assert.Equal("b@example.org", f.CLI_BCC)
        ' An option that is never given is expected here as "", although the Arguments indexer
        ' returns Nothing for it.
        Assert.Equal("", f.CLI_ToAddress)
        Assert.False(f.ShowSetSettings)
        Assert.False(f.BlankFields)
    End Sub

    <Fact>
    Public Sub SilentWithARequiredFieldBlankEverywhereSetsBlankFields()
        For Each Field As String In New String() {"FromAddress", "ToAddress", "FromName"}
            SwithMailv15.My.Settings(Field) = ""
            Forms.frmMain = Nothing
            Dim f As SwithMailv15.frmMain = Parse("/silent")
            Assert.True(f.BlankFields, Field)
            Assert.False(f.ShowSetSettings, Field)

            Forms.frmMain = Nothing
            f = Parse("/silent", "/" & Field, "given@example.org")
            Assert.False(f.BlankFields, Field)
            Assert.True(f.ShowSetSettings, Field)
            SwithMailv15.My.Settings(Field) = "saved@example.org"
        Next
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheVersion()
        Forms.frmMain.AboutToolStripMenuItem.PerformClick()
        Assert.True(Forms.frmAbout.Visible)
        Assert.Contains(GetType(SwithMailv15.frmAbout).Assembly.GetName.Version.ToString, Forms.frmAbout.lblVersion.Text)
        Forms.frmAbout.Close()
    End Sub
End Class
