''' <summary>
''' Exercises the Contacts tab: adding by hand with validation, loading, saving, removing, checking,
''' sorting, copying, exporting and CSV import. Counts joins the three labels as
''' "all/checked/unchecked", so tests that change the list also prove that the labels were
''' refreshed. Items put straight into cContactList with AddRange start unchecked, which is why
''' several tests expect zero checked.
''' </summary>
Public Class ContactsTests

    ''' <summary>
    ''' Types the address, clicks Add and returns the text of every message box, each closed with
    ''' OK; an empty result means the address was accepted without a message.
    ''' </summary>
    Private Shared Function Add(ByVal f As Form1, ByVal address As String) As List(Of String)
        f.txtAddContatto.Text = address
        Return Answer(Sub() Click(f.bAddContact), Reply(DialogResult.OK))
    End Function

    <Fact>
    Public Sub Add_TakesAValidNewAddressCheckedAndRefusesTheOthersWithAMessage()
        Run(Sub()
                Dim f = NewMain()
                Assert.Empty(Add(f, "ann@example.com"))
                Assert.Equal({"ann@example.com"}, Contacts(f))
                Assert.True(f.cContactList.GetItemChecked(0))
                ' One checked contact gives all 1, checked 1 and unchecked 0.
                Assert.Equal("1/1/0", Counts(f))
                ' A successful add clears the input box, ready for the next address.
                Assert.Equal("", f.txtAddContatto.Text)
                Assert.Equal({"E-mail address not valid"}, Add(f, "not an address"))
                ' A repeated address is refused with a message naming it and its position, and the
                ' text is compared exactly.
                Assert.Equal({"Contact ann@example.comjust in list at 1"}, Add(f, "ann@example.com"))
                ' An empty box gets its own message rather than the invalid-address one.
                Assert.Equal({"Insert contact"}, Add(f, ""))
                ' None of the refused attempts changed the list.
                Assert.Equal({"ann@example.com"}, Contacts(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadList_AddsEveryLineCheckedAndShowsTheFile()
        Dim dir = NewFolder()
        File.WriteAllLines(dir & "/list.txt", {"a@example.com", "b@example.com"})
        Run(Sub()
                Dim f = NewMain()
                ' After loading, txtLoadFile must show the path of the file that was read.
                Answer(Sub() Click(f.bLoadContactList), PickFile(dir & "/list.txt"))
                Assert.Equal({"a@example.com", "b@example.com"}, Contacts(f))
                ' Two lines in the file become two checked contacts, so the counts read 2/2/0.
                Assert.Equal("2/2/0", Counts(f))
                Assert.Equal(dir & "/list.txt", f.txtLoadFile.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveList_WritesEveryContactOneALine()
        Dim dir = NewFolder()
        Run(Sub()
                Dim f = NewMain()
                ' Items added this way bypass the Add button, so the save writes whatever the list
                ' holds.
                f.cContactList.Items.AddRange({"a@example.com", "b@example.com"})
                Answer(Sub() Click(f.bSaveContacts), PickFile(dir & "/saved.txt"))
            End Sub)
        Assert.Equal({"a@example.com", "b@example.com"}, File.ReadAllLines(dir & "/saved.txt"))
    End Sub

    <Fact>
    Public Sub RemoveOneAndRemoveAll_EmptyTheListAndUpdateTheCounts()
        Run(Sub()
                Dim f = NewMain()
                f.cContactList.Items.AddRange({"a@example.com", "b@example.com", "c@example.com"})
                f.cContactList.SelectedIndex = 1
                Click(f.bRemoveContact)
                Assert.Equal({"a@example.com", "c@example.com"}, Contacts(f))
                ' All three items came from AddRange unchecked, so removing the middle one leaves
                ' 2 in all, 0 checked and 2 unchecked.
                Assert.Equal("2/0/2", Counts(f))
                f.cContactList.SelectedIndex = 0
                ' The context-menu remove also acts on the current selection, just like the
                ' button.
                f.RimuoviContattoToolStripMenuItem.PerformClick()
                Assert.Equal({"c@example.com"}, Contacts(f))
                Assert.Equal("1/0/1", Counts(f))
                Click(f.bRemoveAllItem)
                Assert.Empty(Contacts(f))
                Assert.Equal("0/0/0", Counts(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckAndUncheckAll_ByButtonsAndContextMenu_UpdateTheCounts()
        Run(Sub()
                Dim f = NewMain()
                f.cContactList.Items.AddRange({"a@example.com", "b@example.com", "c@example.com"})
                Click(f.bCheckAll)
                Assert.Equal("3/3/0", Counts(f))
                Click(f.bUncheckAll)
                Assert.Equal("3/0/3", Counts(f))
                ' The context-menu check and uncheck items must give the same counts as the two
                ' buttons.
                f.SelezionaTuttaLaListaToolStripMenuItem.PerformClick()
                Assert.Equal("3/3/0", Counts(f))
                f.DeselezionaTuttaLaListaToolStripMenuItem.PerformClick()
                Assert.Equal("3/0/3", Counts(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub SortAndCopy_OrderTheListAndCopyTheSelectedContact()
        Run(Sub()
                Dim f = NewMain()
                f.cContactList.Items.AddRange({"c@example.com", "a@example.com", "b@example.com"})
                ' Sorting from the menu reorders c, a, b alphabetically.
                f.OrdinaListaToolStripMenuItem.PerformClick()
                Assert.Equal({"a@example.com", "b@example.com", "c@example.com"}, Contacts(f))
                f.cContactList.SelectedIndex = 1
                f.CopiaContattoToolStripMenuItem.PerformClick()
                ' The clipboard needs an STA thread, and Run's UI thread is set to STA.
                Assert.Equal("b@example.com", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_WritesTextCsvAndHtmlReport_AndAnEmptyListGetsAMessage()
        Dim dir = NewFolder()
        Run(Sub()
                Dim f = NewMain()
                ' With an empty list the HTML report shows one message and opens no save dialog.
                Assert.Equal({"Contact list is clear"}, Answer(Sub() f.ReportHTMLToolStripMenuItem.PerformClick(), Reply(DialogResult.OK)))
                f.cContactList.Items.AddRange({"a@example.com", "b@example.com"})
                Answer(Sub() f.FileDiTestoToolStripMenuItem.PerformClick(), PickFile(dir & "/list.txt"))
                Answer(Sub() f.FileCSVExcelToolStripMenuItem.PerformClick(), PickFile(dir & "/list.csv"))
                Answer(Sub() f.ReportHTMLToolStripMenuItem.PerformClick(), PickFile(dir & "/list.html"))
            End Sub)
        Assert.Equal({"a@example.com", "b@example.com"}, File.ReadAllLines(dir & "/list.txt"))
        ' The CSV export wraps each address in double quotes, one per line, with no header row.
        Assert.Equal({"""a@example.com""", """b@example.com"""}, File.ReadAllLines(dir & "/list.csv"))
        ' The report is a bare table with one row per contact, holding a 1-based number and the
        ' address, with cells indented two spaces; the lines are joined with "|" so they compare
        ' as one string.
        Assert.Equal("<table>|<tr>|  <td>1</td>|  <td>a@example.com</td>|</tr>|<tr>|  <td>2</td>|  <td>b@example.com</td>|</tr>|</table>",
                     String.Join("|", File.ReadAllLines(dir & "/list.html")))
    End Sub

    <Fact>
    Public Sub CsvImport_OfAnExportedList_GivesBackTheSameCheckedAddresses_AndSkipsABlankLine()
        Dim dir = NewFolder()
        ' The file holds one quoted address followed by an empty line.
        File.WriteAllText(dir & "/blank.csv", """c@example.com""" & vbCrLf & vbCrLf)
        Run(Sub()
                Dim f = NewMain()
                f.cContactList.Items.AddRange({"a@example.com", "b@example.com"})
                ' The CSV is first written by the program's own export, so the import is checked
                ' against that quoted format.
                Answer(Sub() f.FileCSVExcelToolStripMenuItem.PerformClick(), PickFile(dir & "/list.csv"))
                Click(f.bRemoveAllItem)
                Answer(Sub() f.FileCSVExcelToolStripMenuItem1.PerformClick(), PickFile(dir & "/list.csv"))
                Assert.Equal({"a@example.com", "b@example.com"}, Contacts(f))
                ' Imported addresses lose their quotes and arrive checked.
                Assert.Equal("2/2/0", Counts(f))
                Answer(Sub() f.FileCSVExcelToolStripMenuItem1.PerformClick(), PickFile(dir & "/blank.csv"))
                ' Importing into a filled list appends, and the blank line adds nothing, so only c
                ' follows.
                Assert.Equal({"a@example.com", "b@example.com", "c@example.com"}, Contacts(f))
            End Sub)
    End Sub
End Class
