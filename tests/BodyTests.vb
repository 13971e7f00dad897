''' <summary>
''' Drives the main window's Body tab through the program's own form instances. It covers tag and
''' template insertion, loading and saving the body, the caret readout, the preview file,
''' attachments and saving as .eml. Each test builds a fresh main window with NewMain inside Run, so
''' every control is touched on the single UI thread. Answer closes each dialog that a click opens,
''' using Reply or PickFile. Files written by the program are read back only after Run has returned.
''' </summary>
Public Class BodyTests

    <Fact>
    Public Sub TagButton_InsertsItsTagAtTheCaret()
        Run(Sub()
                Dim f = NewMain()
                f.txtBody.Text = "ab"
                ' With the caret between "a" and "b", the bold button must insert the empty tag
                ' pair at index 1, which gives "a<b></b>b".
                f.txtBody.SelectionStart = 1
                f.tsBodyBold.PerformClick()
                Assert.Equal("a<b></b>b", f.txtBody.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewBody_InHtmlMode_GivesTheTemplateOnYesAndKeepsTheTextOnNo()
        Run(Sub()
                Dim f = NewMain()
                f.rbHtml.Checked = True
                f.txtBody.Text = "old text"
                ' Exactly one confirmation must appear, and answering Yes replaces the old text
                ' with the HTML template.
                Assert.Equal({"Go on?"}, Answer(Sub() f.tsBodyNew.PerformClick(), Reply(DialogResult.Yes)))
                Assert.StartsWith("<!DOCTYPE HTML", f.txtBody.Text)
                Assert.Contains("<BODY>", f.txtBody.Text)
                f.txtBody.Text = "keep me"
                ' Answering No must leave the body exactly as it was; the returned dialog texts
                ' are not checked here.
                Answer(Sub() f.tsBodyNew.PerformClick(), Reply(DialogResult.No))
                Assert.Equal("keep me", f.txtBody.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadAndSave_ReadAndWriteTheBodyFile()
        Dim dir = NewFolder()
        File.WriteAllText(dir & "/in.html", "<p>loaded</p>")
        Run(Sub()
                Dim f = NewMain()
                Answer(Sub() f.tsBodyLoad.PerformClick(), PickFile(dir & "/in.html"))
                Assert.Equal("<p>loaded</p>", f.txtBody.Text)
                f.txtBody.Text &= " and saved"
                ' The save happens inside Run, but the file is read only after Run returns, once
                ' the write has finished.
                Answer(Sub() f.tsBodySave.PerformClick(), PickFile(dir & "/out.html"))
            End Sub)
        Assert.Equal("<p>loaded</p> and saved", File.ReadAllText(dir & "/out.html"))
    End Sub

    <Fact>
    Public Sub EditingTheBody_ShowsTheCaretLineAndColumnInTheStatusBar()
        Run(Sub()
                Dim f = NewMain()
                f.txtBody.Text = "first" & vbLf & "second"
                f.txtBody.SelectionStart = f.txtBody.TextLength
                f.tsBodyHr.PerformClick()
                Assert.Equal("Line 2/2, Column 11", f.tsBodyMailCoordinate.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Preview_WritesTheBodyToPreviewMailHtml()
        ' The preview file goes to the current directory rather than a per-test folder, so each
        ' run overwrites the same file.
        Dim preview = Path.Combine(Environment.CurrentDirectory, "preview_mail.html")
        Run(Sub()
                Dim f = NewMain()
                f.txtBody.Text = "<h1>preview</h1>"
                ' The one dialog that preview opens is closed with OK, and the file contents are
                ' checked after Run.
                Answer(Sub() f.tsBodyPreview.PerformClick(), Reply(DialogResult.OK))
            End Sub)
        Assert.Equal("<h1>preview</h1>", File.ReadAllText(preview))
    End Sub

    <Fact>
    Public Sub Attachments_AreAddedFromTheFileDialogAndRemoved()
        Dim dir = NewFolder()
        File.WriteAllText(dir & "/a.txt", "a")
        Run(Sub()
                Dim f = NewMain()
                ' Click first selects the button's tab, and the list must store the picked path
                ' exactly as typed.
                Answer(Sub() Click(f.bAddAttacchmant), PickFile(dir & "/a.txt"))
                Assert.Equal({dir & "/a.txt"}, f.lbAttacch.Items.Cast(Of String)())
                ' Remove acts on the selected item, so index 0 is selected first.
                f.lbAttacch.SelectedIndex = 0
                Click(f.bRemoveAttach)
                Assert.Empty(f.lbAttacch.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsEml_WritesWellFormedHeadersABlankLineAndTheBody()
        Dim dir = NewFolder()
        Run(Sub()
                Dim f = NewMain()
                f.txtSender.Text = "me@example.com"
                f.txtSubject.Text = "Hello"
                f.txtBody.Text = "<div align=left>è</div>"
                Answer(Sub() f.ComeFileemlToolStripMenuItem.PerformClick(), PickFile(dir & "/m.eml"))
            End Sub)
        Dim eml = File.ReadAllText(dir & "/m.eml")
        ' The headers end at the first CRLF CRLF, and everything from 4 characters later must be
        ' the body unchanged, including the non-ASCII "è".
        Dim blank = eml.IndexOf(vbCrLf & vbCrLf)
        Assert.Equal("<div align=left>è</div>", eml.Substring(blank + 4))
        Dim headers = eml.Substring(0, blank).Split({vbCrLf}, StringSplitOptions.None)
        ' Every header line must read "Name: value", so no folded continuation lines are allowed.
        Assert.All(headers, Sub(h) Assert.Matches("^[A-Za-z-]+: ", h))
        Assert.Contains("Subject: Hello", headers)
        Assert.Contains("Content-Type: text/plain; charset=""utf-8""", headers)
        ' Only one Content-Type header is allowed, and it must say text/plain utf-8 even though
        ' the body looks like HTML.
        Assert.Single(headers, Function(h) h.StartsWith("Content-Type:"))
        ' The value after "Date: " (6 characters) must parse in the "r" (RFC 1123) pattern;
        ' otherwise ParseExact throws and the test fails.
        DateTime.ParseExact(headers.Single(Function(h) h.StartsWith("Date: ")).Substring(6), "r", Globalization.CultureInfo.InvariantCulture)
    End Sub
End Class
