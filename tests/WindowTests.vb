Public Class WindowTests

    <Fact>
    Public Sub FileClose_ClosesTheMainWindow()
        Run(Sub()
                Dim f = NewMain()
                f.ChiudiToolStripMenuItem.PerformClick()
                ' Processes pending window messages so the close started by the click takes effect
                ' before Visible is checked.
                Application.DoEvents()
                Assert.False(f.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpAbout_ShowsTheAboutBoxWithTheProgramsInformation()
        Run(Sub()
                Dim f = NewMain()
                f.InformazioniSuFastMLSimpleToolStripMenuItem.PerformClick()
                ' Reads AboutBox1's default instance instead of creating a new form.
                Dim about = Forms.AboutBox1
                Assert.True(about.Visible)
                Assert.Equal("About Fast ML", about.Text)
                Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
                Assert.Equal("Copyright © Sample Studio", about.LabelCopyright.Text)
                Assert.StartsWith("Bulk e-mail sender", about.TextBoxDescription.Text)
                about.OKButton.PerformClick()
                Assert.False(about.Visible)
            End Sub)
    End Sub
End Class
