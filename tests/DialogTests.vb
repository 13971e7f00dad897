''' <summary>
''' Drives three dialogs reached from the main window: settings, table insertion and contact
''' validation. Each dialog is taken from the program's default instance in Forms after a
''' main-window click, then operated through its own buttons. The settings test writes real user
''' settings and resets them in Finally, so later tests start from defaults. The validation tests
''' reset that dialog's default instance first, so each one opens a dialog filled from its own main
''' list.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub Settings_OkSavesFontAndSizeForTheNextStart_CancelOrOkAloneChangesNothing()
        ' The settings object is shared and persisted, and Reset in Finally restores defaults even
        ' when an assertion fails.
        Dim settings = Global.Fast_ML.My.MySettings.Default
        Try
            Run(Sub()
                    NewMain().ImpostazioniToolStripMenuItem.PerformClick()
                    Dim dialog = Forms.frmImpostazioni
                    ' The last listed font is chosen, and its displayed name is kept to compare
                    ' later with what was saved.
                    dialog.cbFonts.SelectedIndex = dialog.cbFonts.Items.Count - 1
                    Dim chosen = dialog.cbFonts.Text
                    dialog.nUD.Value = 15
                    dialog.bOk.PerformClick()
                    ' OK must close the dialog.
                    Assert.False(dialog.Visible)

                    NewMain().ImpostazioniToolStripMenuItem.PerformClick()
                    dialog = Forms.frmImpostazioni
                    dialog.nUD.Value = 30
                    ' Cancel must discard the size of 30 and close the dialog.
                    dialog.bAnnulla.PerformClick()
                    Assert.False(dialog.Visible)
                    NewMain().ImpostazioniToolStripMenuItem.PerformClick()
                    ' Pressing OK again without changes must keep the font and size saved earlier.
                    Forms.frmImpostazioni.bOk.PerformClick()

                    ' Reload reads the stored values back, which proves they were saved and not
                    ' only held in memory.
                    settings.Reload()
                    Assert.Equal(chosen, settings.bodyTxtFont)
                    Assert.Equal(15, settings.bodyTxtSize)
                    ' A fresh main window must apply the saved font name and size to the body.
                    Dim body = NewMain().txtBody.Font
                    Assert.Equal(chosen, body.Name)
                    Assert.Equal(15, body.Size)
                End Sub)
        Finally
            settings.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub InsertTable_PutsTwoRowsOfThreeCellsAtTheCaret_CancelInsertsNothing()
        Run(Sub()
                Dim f = NewMain()
                f.txtBody.Text = "[]"
                f.txtBody.SelectionStart = 1
                f.tsBodyTable.PerformClick()
                ' n1 sets the number of rows to 2 and n2 sets the cells per row to 3.
                Forms.frmTable.n1.Value = 2
                Forms.frmTable.n2.Value = 3
                Forms.frmTable.Button1.PerformClick()
                Dim row = "<tr>" & vbLf & "   <td></td>   <td></td>   <td></td>" & vbLf & "</tr>"
                ' Carriage returns are stripped so the check holds for CRLF or LF line ends; each
                ' row is a tr line, one line of three td cells each preceded by three spaces, and
                ' a closing tr line.
                Assert.Equal("[" & row & row & "]", f.txtBody.Text.Replace(vbCr, ""))
                f.tsBodyTable.PerformClick()
                ' Button2 cancels the dialog, so the body must stay as it was after the first
                ' insert.
                Forms.frmTable.Button2.PerformClick()
                Assert.Equal("[" & row & row & "]", f.txtBody.Text.Replace(vbCr, ""))
            End Sub)
    End Sub

    Private Shared Function OpenValidate(ByVal ParamArray contacts() As String) As frmValidateContact
        ' Clearing the default instance makes the validate button open a fresh dialog that is
        ' filled from the new contacts.
        Forms.frmValidateContact = Nothing
        Dim f = NewMain()
        f.cContactList.Items.AddRange(contacts)
        Click(f.bValidateList)
        Return Forms.frmValidateContact
    End Function

    Private Shared Function Kept(ByVal dialog As frmValidateContact) As String()
        ' ListBox2 holds the result of validation.
        Return dialog.ListBox2.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub ValidateContacts_KeepsValidAddressesOnceCountsTheRestAndTheyReplaceTheMainList()
        Run(Sub()
                Dim dialog = OpenValidate("a@example.com", "not valid", "a@example.com", "b@example.com")
                ' Label1 counts everything taken from the main list, invalid entries and
                ' duplicates included.
                Assert.Equal("4", dialog.Label1.Text)
                Assert.Equal(4, dialog.ListBox1.Items.Count)
                ' Button1 validates and keeps each valid address once, in first-seen order.
                dialog.Button1.PerformClick()
                Assert.Equal({"a@example.com", "b@example.com"}, Kept(dialog))
                Assert.Equal("2", dialog.Label2.Text)
                ' Label3 reports invalid and duplicate entries separately.
                Assert.Equal("Invalid: 1" & vbNewLine & "Duplicate: 1", dialog.Label3.Text)
                ' This button must leave the kept list unchanged; only the wording of Label3
                ' differs.
                dialog.ToolStripButton3.PerformClick()
                Assert.Equal({"a@example.com", "b@example.com"}, Kept(dialog))
                Assert.Equal("Invalid e-mail: 1" & vbNewLine & "Duplicate: 1", dialog.Label3.Text)

                ' Button3 closes the dialog and replaces the main list with the kept addresses,
                ' all checked, which gives 2/2/0.
                dialog.Button3.PerformClick()
                Assert.False(dialog.Visible)
                Dim main = Forms.Form1
                Assert.Equal({"a@example.com", "b@example.com"}, Contacts(main))
                Assert.Equal("2/2/0", Counts(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub ValidateContacts_AnEmptyListGetsItsMessageFromTheButtonAndTheTick()
        Run(Sub()
                Dim dialog = OpenValidate()
                ' With nothing to validate, the button and the toolbar tick each show one message
                ' box, and their texts differ.
                Assert.Equal({"La lista è vuota"}, Answer(Sub() dialog.Button1.PerformClick(), Reply(DialogResult.OK)))
                Assert.Equal({"Empty"}, Answer(Sub() dialog.ToolStripButton3.PerformClick(), Reply(DialogResult.OK)))
                dialog.Button2.PerformClick()
                Assert.False(dialog.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValidateContacts_LoadsATextFileSavesTheKeptListAndEmptiesBothLists()
        Dim dir = NewFolder()
        ' The file holds a duplicate address with an empty line between the two copies.
        File.WriteAllLines(dir & "/in.txt", {"c@example.com", "", "c@example.com"})
        Run(Sub()
                Dim dialog = OpenValidate("a@example.com")
                ' Loading appends the file's three lines to the one existing contact, so Label1
                ' shows 4 with the blank line counted.
                Answer(Sub() dialog.ToolStripButton2.PerformClick(), PickFile(dir & "/in.txt"))
                Assert.Equal("4", dialog.Label1.Text)
                ' tsLabel must show the path that was loaded.
                Assert.Equal(dir & "/in.txt", dialog.tsLabel.Text)
                dialog.Button1.PerformClick()
                Answer(Sub() dialog.SalvaComeFileDiTestoToolStripMenuItem.PerformClick(), PickFile(dir & "/kept.txt"))
                ' The blank line and the duplicate are dropped, and the kept addresses are written
                ' one per line.
                Assert.Equal({"a@example.com", "c@example.com"}, File.ReadAllLines(dir & "/kept.txt"))
                dialog.SvuotaListaDaFiltrareToolStripMenuItem.PerformClick()
                dialog.SvuotaListaFiltrataToolStripMenuItem.PerformClick()
                ' Each menu item empties only its own list, so both are needed to clear both.
                Assert.Empty(dialog.ListBox1.Items)
                Assert.Empty(dialog.ListBox2.Items)
                dialog.Button2.PerformClick()
            End Sub)
    End Sub
End Class
