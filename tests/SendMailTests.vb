Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' frmSetSettings.SendMail against the mail server stand-in, aiosmtpd, which writes each message
''' it receives into a Maildir.
''' </summary>
Public Class SendMailTests
    Implements IDisposable

    ''' <summary>
    ''' A new GUID per test gives each test its own Maildir under the temp folder. The attachment
    ''' sits beside it with a "-notes.txt" suffix, which Dispose also deletes.
    ''' </summary>
    Private ReadOnly Maildir As String = Path.Combine(Path.GetTempPath(), "maildir-" & Guid.NewGuid.ToString)
    Private ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        ' Binding to port 0 lets the system choose a free port; the listener is stopped at once so
        ' the server can bind that same port.
        Dim Probe As New TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Port = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        ' With the Mailbox handler, each received message is written as a file under the Maildir's
        ' "new" folder, which Delivered reads.
        Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & Port & " -c aiosmtpd.handlers.Mailbox " & Maildir) With {.UseShellExecute = False})
        ' A TCP connect is tried every 100 ms for up to 20 seconds. After the deadline, the last
        ' SocketException is rethrown, so a server that never starts fails the test instead of
        ' hanging it.
        Dim Deadline As Date = Date.Now.AddSeconds(20)
        Do
            Try
                Using Client As New TcpClient("127.0.0.1", Port)
                End Using
                Exit Do
            Catch ex As SocketException
                If Date.Now > Deadline Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
        ' frmMain is cleared so that a ShowSetSettings value set by one test does not reach the
        ' next.
        Forms.frmMain = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server is stopped and awaited before the recursive delete, so it is no longer
        ' writing into the Maildir. File.Delete does not throw when no attachment was created.
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Maildir, True)
        File.Delete(Maildir & "-notes.txt")
    End Sub

    Private Function Delivered() As String()
        Dim NewDir As String = Path.Combine(Maildir, "new")
        ' The "new" folder may not exist until a message arrives, so an empty array is returned
        ' instead of letting GetFiles throw.
        If Not Directory.Exists(NewDir) Then Return New String() {}
        Return Directory.GetFiles(NewDir).Select(AddressOf File.ReadAllText).ToArray
    End Function

    <Fact>
    Public Sub SendMailDeliversOneMessageWithEveryPart()
        Dim Attachment As String = Maildir & "-notes.txt"
        File.WriteAllText(Attachment, "attached text")
        ' The recipients mix "; " and a trailing ",", and To is expected to hold just the two
        ' addresses. X-RcptTo lists every envelope recipient, including the Bcc, which gets no
        ' header of its own. CRLF and bare LF are both expected as <br/> in the HTML body.
        Forms.frmSetSettings.SendMail("one@example.org; two@example.org,", "cc@example.org", "bcc@example.org", Attachment,
                                      "ann@example.org", "", "Ann Sender", False, "127.0.0.1", Port.ToString,
                                      "Weekly report", "line 1" & vbCrLf & "line 2" & vbLf & "line 3", True, False)
        Dim Mail As String = Assert.Single(Delivered())
        Assert.Contains("From: ""Ann Sender"" <ann@example.org>", Mail)
        Assert.Contains("To: one@example.org, two@example.org", Mail)
        Assert.Contains("Cc: cc@example.org", Mail)
        Assert.Contains("X-RcptTo: one@example.org, two@example.org, cc@example.org, bcc@example.org", Mail)
        Assert.Contains("Subject: Weekly report", Mail)
        Assert.Contains("text/html", Mail)
        Assert.Contains("line 1<br/>line 2<br/>line 3", Mail)
        Assert.Contains(Path.GetFileName(Attachment), Mail)
        ' The attachment is checked by its file name and by its content in Base64.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("attached text")), Mail)
    End Sub

    <Fact>
    Public Sub FailedCommandLineSendSendsNothingAndSetsExitCode1()
        ' With ShowSetSettings set, the call runs as a command-line send. The outcome expected for
        ' these arguments is that nothing is delivered and ExitCode becomes 1.
        Forms.frmMain.ShowSetSettings = True
        Forms.frmSetSettings.SendMail("one@example.org", "", "", "", "ann@example.org", "", "", True, "127.0.0.1", Port.ToString,
                                      "Weekly report", "body", False, False)
        ' Environment.ExitCode is process-wide, so it is read and reset to 0 before any assertion
        ' can fail and leave 1 behind.
        Dim ExitCode As Integer = Environment.ExitCode
        Environment.ExitCode = 0
        Assert.Empty(Delivered())
        Assert.Equal(1, ExitCode)
    End Sub
End Class
