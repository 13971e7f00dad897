Public Class SendTests

    Private Shared ReadOnly SmtpPort As String = If(Environment.GetEnvironmentVariable("FASTML_SMTP_PORT"), "2525")
    Private Shared ReadOnly Mailbox As String = If(Environment.GetEnvironmentVariable("FASTML_MAILBOX"), "/tmp/fastml-mailbox")

    ''' <summary>A main window whose profile points at the test SMTP server.</summary>
    Private Shared Function Profile() As Form1
        Dim f = NewMain()
        f.txtSmtp.Text = "127.0.0.1"
        f.txtPort.Text = SmtpPort
        f.txtSender.Text = "sender@example.com"
        Return f
    End Function

    ''' <summary>The messages that the server stored for an address.</summary>
    Private Shared Function Received(ByVal address As String) As String()
        ' A stored message matches when its text contains "To: " followed by the address.
        Return Directory.GetFiles(Path.Combine(Mailbox, "new")).Select(AddressOf File.ReadAllText).Where(Function(m) m.Contains("To: " & address)).ToArray()
    End Function

    <Fact>
    Public Sub Send_MailsEachCheckedContactWithTheProfileBodyAndAttachment()
        Dim dir = NewFolder()
        File.WriteAllText(dir & "/note.txt", "attached file")
        ' The first 8 hex digits of a GUID in "N" form are enough to keep runs apart.
        Dim id = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim report = ""
        Run(Sub()
                Dim f = Profile()
                f.txtSubject.Text = "Subject " & id
                f.txtReplayTo.Text = "reply@example.com"
                f.rbHtml.Checked = True
                f.txtBody.Text = "<p>Body</p>"
                f.txtFirma.Text = "Signature"
                f.lbAttacch.Items.Add(dir & "/note.txt")
                f.cContactList.Items.Add("one" & id & "@example.com", True)
                f.cContactList.Items.Add("two" & id & "@example.com", True)
                ' This unchecked contact must receive no mail.
                f.cContactList.Items.Add("off" & id & "@example.com", False)
                Click(f.bSendMail)
                report = f.txtReport.Text
                ' The sends have released the attachment file.
                File.Open(dir & "/note.txt", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
            End Sub)
        For Each who In {"one", "two"}
            Dim mail = Assert.Single(Received(who & id & "@example.com"))
            Assert.Contains("From: sender@example.com", mail)
            Assert.Contains("Reply-To: reply@example.com", mail)
            Assert.Contains("Subject: Subject " & id, mail)
            Assert.Contains("text/html", mail)
            Assert.Contains("<p>Body</p>", mail)
            Assert.Contains("Signature", mail)
            Assert.Contains("note.txt", mail)
            ' The attachment is base64-encoded in the message, so the encoding of its ASCII bytes
            ' must appear.
            Assert.Contains(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("attached file")), mail)
            Assert.Contains("E-Mail to: " & who & id & "@example.com sent successfully...", report)
        Next
        Assert.Empty(Received("off" & id & "@example.com"))
        ' The report must end with the sent count and an End line, and \s* allows trailing
        ' whitespace.
        Assert.Matches("E-Mail sent: 2\s+End: [^\n]+\s*$", report)
    End Sub

    <Fact>
    Public Sub Send_LogsAFailureWithItsErrorGoesOnAndCountsOnlyTheMailSent()
        Dim id = Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim report = "", noServer = ""
        Run(Sub()
                Dim f = Profile()
                ' An invalid address fails with FormatException for that contact only, and the
                ' loop must go on to the next one.
                f.cContactList.Items.Add("not an address", True)
                f.cContactList.Items.Add("next" & id & "@example.com", True)
                Click(f.bSendMail)
                report = f.txtReport.Text
                f.txtReport.Text = ""
                ' Binding port 0 gets a free port from the system, and stopping the listener
                ' leaves nothing on it, so every send fails with SmtpException.
                Dim listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                listener.Start()
                f.txtPort.Text = CStr(CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
                listener.Stop()
                Click(f.bSendMail)
                noServer = f.txtReport.Text
            End Sub)
        Assert.Contains("Send e-mail failed to: not an address" & vbCrLf & vbCrLf & "System.FormatException", report)
        Assert.Single(Received("next" & id & "@example.com"))
        Assert.Matches("E-Mail sent: 1\s+End: ", report)
        ' Splitting on the failure prefix gives one more piece than there are matches, so this
        ' means two failures, one per checked contact.
        Assert.Equal(2, noServer.Split({"Send e-mail failed to: "}, StringSplitOptions.None).Length - 1)
        Assert.Contains("SmtpException", noServer)
        Assert.Matches("E-Mail sent: 0\s+End: ", noServer)
    End Sub

    <Fact>
    Public Sub ShutDownWhenDone_CallsShutdownAfterTheLoop()
        ' The first "shutdown" found on PATH must be the stub; the split on ':' assumes a
        ' Unix-style PATH.
        Dim stub = Environment.GetEnvironmentVariable("PATH").Split(":"c).Select(Function(d) Path.Combine(d, "shutdown")).First(AddressOf File.Exists)
        Assert.EndsWith("stubs/shutdown", stub)
        Dim log = NewFolder() & "/shutdown.log"
        ' The log path reaches the stub through the environment, which the child process inherits.
        Environment.SetEnvironmentVariable("FASTML_SHUTDOWN_LOG", log)
        Run(Sub()
                Dim f = Profile()
                f.cbTerminate.Checked = True
                Click(f.bSendMail)
            End Sub)
        ' Shutdown runs as a separate process, so the log is polled up to 100 times at 100 ms,
        ' about 10 seconds in all.
        For i = 1 To 100
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The stub must have logged exactly one call, with these arguments.
        Assert.Equal({"-s -t 00"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub SaveReport_WritesTheReportToTheChosenFile()
        Dim dir = NewFolder()
        Run(Sub()
                Dim f = NewMain()
                f.txtReport.Text = "Start: now" & vbCrLf & "E-Mail sent: 0"
                ' Button7 saves the report text unchanged to the picked file.
                Answer(Sub() Click(f.Button7), PickFile(dir & "/report.txt"))
            End Sub)
        Assert.Equal("Start: now" & vbCrLf & "E-Mail sent: 0", File.ReadAllText(dir & "/report.txt"))
    End Sub
End Class
