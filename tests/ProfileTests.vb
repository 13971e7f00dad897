''' <summary>
''' Checks that profiles round-trip through files: every field saved in one profile comes back on
''' load. Loading another profile replaces all fields, including those it left empty. Each test
''' picks files by path in its own folder. A hand-written file with a plain [Password] section shows
''' that such a password is read back as it is.
''' </summary>
Public Class ProfileTests

    <Fact>
    Public Sub SaveNewAndLoad_RestoresEveryFieldAndReplacesThePreviousProfile()
        Dim dir = NewFolder()
        Run(Sub()
                Dim f = NewMain()
                f.txtSmtp.Text = "smtp.example.com" : f.txtPort.Text = "2525" : f.txtUsername.Text = "user"
                f.txtPassword.Text = "secret" : f.txtSender.Text = "me@example.com" : f.txtReplayTo.Text = "reply@example.com"
                f.txtSubject.Text = "Hello" : f.rbHtml.Checked = True : f.cbSSL.Checked = True : f.txtFirma.Text = "Signature A" & vbCrLf & "second line"
                ' Saving shows exactly one message, and the file must not contain the password as
                ' plain text.
                Assert.Single(Answer(Sub() Click(f.bSaveProfilo), PickFile(dir & "/a.txt")))
                Assert.DoesNotContain("secret", File.ReadAllText(dir & "/a.txt"))

                ' A new profile must clear every text field and uncheck SSL.
                Click(f.bNewProfilo)
                ' Wrapped in a function so each call reads the fields' current values.
                Dim fields = Function() {f.txtSmtp.Text, f.txtPort.Text, f.txtUsername.Text, f.txtPassword.Text, f.txtSender.Text, f.txtReplayTo.Text, f.txtSubject.Text, f.txtFirma.Text}
                Assert.All(fields(), Sub(v) Assert.Equal("", v))
                Assert.False(f.cbSSL.Checked)
                f.txtUsername.Text = "other" : f.RadioButton1.Checked = True : f.txtFirma.Text = "Signature B"
                Answer(Sub() Click(f.bSaveProfilo), PickFile(dir & "/b.txt"))

                Answer(Sub() Click(f.bLoadProfilo), PickFile(dir & "/a.txt"))
                ' The two-line signature must come back with its line break intact.
                Assert.Equal({"smtp.example.com", "2525", "user", "secret", "me@example.com", "reply@example.com", "Hello", "Signature A" & vbCrLf & "second line"}, fields())
                Assert.True(f.rbHtml.Checked AndAlso f.cbSSL.Checked)

                Answer(Sub() Click(f.bLoadProfilo), PickFile(dir & "/b.txt"))
                ' Fields left empty in profile b load as empty and overwrite a's values.
                Assert.Equal({"", "", "other", "", "", "", "", "Signature B"}, fields())
                Assert.True(f.RadioButton1.Checked)
                Assert.False(f.rbHtml.Checked OrElse f.cbSSL.Checked)

                ' A profile saved with the password in plain text still loads it.
                File.WriteAllText(dir & "/plain.txt", "[Password]" & vbCrLf & "plain")
                Answer(Sub() Click(f.bLoadProfilo), PickFile(dir & "/plain.txt"))
                Assert.Equal("plain", f.txtPassword.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Save_WithEveryRequiredFieldEmpty_WarnsAndWritesNothing()
        Run(Sub()
                Dim f = NewMain()
                f.txtSubject.Text = "only a subject"
                ' With the required fields empty, one warning appears and the SMTP box is coloured
                ' Azure to mark it.
                Assert.Equal({"Insert fields"}, Answer(Sub() Click(f.bSaveProfilo), Reply(DialogResult.OK)))
                Assert.Equal(Drawing.Color.Azure, f.txtSmtp.BackColor)
            End Sub)
    End Sub
End Class
