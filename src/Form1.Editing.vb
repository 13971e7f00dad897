' Backs the main mail form's editing features: the checked contact list, the attachment list, the
' body editor and the sender profile fields. Contacts move in and out as plain text, quoted CSV
' and an HTML table, and the CSV import strips the quotes that the CSV export adds. The body is a
' RichTextBox handled as plain text, so the toolbar inserts literal HTML tags, and the preview
' writes the text to a file for the system to open. Profiles are text files of tag lines, each
' followed by a value line, which bSaveProfilo writes and bLoadProfilo reads back. Handlers that
' change the contact list then call ContaContatti, and body events put PosizioneCursore into the
' shared status label.
Imports System.Net.Mail
Imports System.Data.OleDb
Imports MySql.Data
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the path of the CSV file most recently imported into the contact list.
    ''' </summary>
    Friend WithEvents txtLoadFile As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each item is one contact address string, and the check marks are set by the select/deselect
    ''' handlers and by CSV import.
    ''' </summary>
    Friend WithEvents cContactList As System.Windows.Forms.CheckedListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The text is treated as plain text throughout, and formatting buttons insert HTML markup as
    ''' characters rather than applying rich-text styles.
    ''' </summary>
    Friend WithEvents txtBody As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cDialog As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' Holds full file paths, added from the open dialog or by drag-and-drop; no file is opened or
    ''' read when it is added.
    ''' </summary>
    Friend WithEvents lbAttacch As System.Windows.Forms.ListBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Shared status label: body events write the cursor position here, and clicking the contact
    ''' list writes a "Contact n/m" position.
    ''' </summary>
    Friend WithEvents tsBodyMailCoordinate As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Removes the selected contact from the list, then lets ContaContatti run on the shortened
    ''' list.
    ''' </summary>
    Private Sub bRemoveContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRemoveContact.Click

        ' With On Error Resume Next, an error in a later line is skipped and execution carries on,
        ' so ContaContatti is still reached.
        On Error Resume Next
        ' SelectedIndex is -1 when nothing is selected, and then the list is left as it is.
        If cContactList.SelectedIndex <> -1 Then
            cContactList.Items.RemoveAt(cContactList.SelectedIndex)
        End If
        ContaContatti()

    End Sub
    ''' <summary>
    ''' Turns the profile fields into the tag-line/value-line text that bLoadProfilo parses, and
    ''' writes it to a file chosen in SaveFileDialog1.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim profiloHtml As String
        ' The format mode is stored as the word yes or no, and bLoadProfilo treats only "yes" as
        ' HTML.
        If rbHtml.Checked = True Then
            profiloHtml = "yes"
        Else
            profiloHtml = "no"
        End If

        ' Writes no [Port], [ReturnTo] or [SSL] sections. Loading such a file leaves those fields
        ' unchanged. The password is written encrypted for the current user, as bSaveProfilo does.
        Dim profilo As String = "[User]" & vbNewLine & txtUsername.Text & vbNewLine & "[Password]" & vbNewLine & Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtPassword.Text), Nothing, DataProtectionScope.CurrentUser)) & vbNewLine & "[Smtp]" & vbNewLine & txtSmtp.Text & vbNewLine & "[Sender]" & vbNewLine & txtSender.Text & vbNewLine & "[Oggetto]" & vbNewLine & txtSubject.Text & vbNewLine & "[Html]" & vbNewLine & profiloHtml & vbNewLine & "[Firma]" & vbNewLine & txtFirma.Text

        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The StreamWriter path constructor overwrites an existing file, and Write adds no
            ' trailing newline, so the signature ends the file exactly as typed.
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            writer.Write(profilo)
            writer.Close()
            writer = Nothing
        End If

    End Sub

    Private Sub txtAddContatto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub txtAddContatto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clears the check mark on every item but keeps the items; on an empty list the loop body does
    ''' not run.
    ''' </summary>
    Private Sub bUncheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUncheckAll.Click
        Dim i As Integer
        For i = 0 To cContactList.Items.Count - 1
            cContactList.SetItemChecked(i, (False))
        Next
        ContaContatti()

    End Sub

    ''' <summary>
    ''' Empties the whole contact list, check states included, then calls ContaContatti for the
    ''' empty list.
    ''' </summary>
    Private Sub bRemoveAllItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRemoveAllItem.Click
        cContactList.Items.Clear()
        ContaContatti()

    End Sub


    Private Sub cContactList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cContactList.Click
        ' With the third of ten contacts selected this shows "Contact 3/10"; with no selection
        ' SelectedIndex is -1, giving "Contact 0/10".
        tsBodyMailCoordinate.Text = "Contact " & (cContactList.SelectedIndex + 1) & "/" & cContactList.Items.Count

    End Sub

    'Apre il form per il set-up
    Private Sub ImpostazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpostazioniToolStripMenuItem.Click
        ' Show opens the settings form without blocking, so this form stays usable while it is
        ' open.
        frmImpostazioni.Show()
    End Sub

    'Aggiunge lista di attacchmant all'email

    Private Sub bAddAttacchmant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddAttacchmant.Click
        ' The filter only narrows what the dialog lists, and choosing "All" allows any file type
        ' to be attached.
        OpenFileDialog1.Filter = "Text file(*.txt)|*.txt|File HTML (*.html)|*.html|All (*.*)|*.*"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the path is stored, and the same file can be added more than once.
            lbAttacch.Items.Add(OpenFileDialog1.FileName)
        End If
    End Sub

    'rimuove attacchmant dalla lista allegati
    Private Sub bRemoveAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRemoveAttach.Click
        ' Without a selection SelectedIndex is -1 and nothing is removed.
        If lbAttacch.SelectedIndex <> -1 Then
            lbAttacch.Items.RemoveAt(lbAttacch.SelectedIndex)
        End If

    End Sub

    'Carica il file nel body

    Private Sub tsBodyLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyLoad.Click
        ' The same filter is used for loading and saving the body, so .txt and .html files
        ' round-trip through these two handlers.
        OpenFileDialog1.Filter = "Text file (*.txt)|*.txt|File HTML (*.html)|*.html|All (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' PlainText mode replaces the whole body with the file's characters, so an HTML file
            ' arrives as raw markup to edit.
            txtBody.LoadFile(OpenFileDialog1.FileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    'Salva il body in un file

    Private Sub tsBodySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodySave.Click
        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|File HTML (*.html)|*.html|All (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes the body text as it stands, overwriting the target file.
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            writer.Write(txtBody.Text)
            writer.Close()
            writer = Nothing

        End If

    End Sub

    'Anteprima mail
    Private Sub tsBodyPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyPreview.Click
        ' The preview file sits in the process's current directory and is overwritten on each
        ' preview, then opened by the program the system associates with .html files.
        Dim pathFilePrewiew As String = My.Computer.FileSystem.CurrentDirectory & "\preview_mail.html"
        Dim testo As String = txtBody.Text
        Dim writer As New System.IO.StreamWriter(pathFilePrewiew)
        writer.Write(testo)
        writer.Close()
        writer = Nothing
        Try
            ' Process.Start with a file path asks the shell to open it, and a launch failure is
            ' shown in the message box; errors while writing the file above are outside this Try.
            Process.Start(pathFilePrewiew.Trim)
        Catch s As Exception
            MsgBox(s.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ' Toolbar MAil Body

    ' Taglia
    Private Sub tsBodyCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyCut.Click
        txtBody.Cut()
    End Sub

    ' Copia
    Private Sub tsBodyCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyCopy.Click
        txtBody.Copy()
    End Sub

    ' Incolla
    Private Sub tsBodyPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyPaste.Click
        txtBody.Paste()
    End Sub

    'Allinea a sinistra testo
    Private Sub tsBodyAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyAlignLeft.Click
        ' Setting SelectedText replaces the current selection with the tag, so selected text is
        ' removed rather than wrapped; with no selection the tag is inserted at the caret.
        txtBody.SelectedText = "<div align=left></div>"
    End Sub

    'Allinea center testo
    Private Sub tsBodyAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyAlignCenter.Click
        txtBody.SelectedText = "<div align=center></div>"
    End Sub

    'Alinsea a destra testo
    Private Sub tsBodyAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyAlignRight.Click
        txtBody.SelectedText = "<div align=right></div>"
    End Sub

    'Scrive in bold 
    Private Sub tsBodyBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyBold.Click
        ' Example: with "Hello" selected, clicking Bold leaves "<b></b>" in its place, and the
        ' text must be typed again between the tags.
        txtBody.SelectedText = "<b></b>"
    End Sub

    'Scrive in italic 
    Private Sub tsBodyItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyItalic.Click
        txtBody.SelectedText = "<i></i>"
    End Sub

    'Colore
    Private Sub tsBodyHTMLColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyHTMLColor.Click
        If cDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the color value is inserted, with no tag around it; a pure red picked in the
            ' dialog gives "#FF0000".
            txtBody.SelectedText = ColorTranslator.ToHtml(cDialog.Color)
        End If


    End Sub

    'Underline
    Private Sub tsBodyUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyUnderline.Click
        txtBody.SelectedText = "<u></u>"
    End Sub

    'Print
    Private Sub tsBodyPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyPrint.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Printing goes through the PrintDocument held by PrintDialog1; this handler does not
            ' hand txtBody to it.
            PrintDialog1.Document.Print()
        End If

    End Sub

    'Undo
    Private Sub tsBodyUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyUndo.Click
        ' Undo and Redo use the RichTextBox's own history, which also covers tags inserted through
        ' SelectedText.
        txtBody.Undo()

    End Sub

    'Redo
    Private Sub tsBodyRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyRedo.Click
        txtBody.Redo()

    End Sub

    'Scrive h1
    Private Sub H1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H1ToolStripMenuItem.Click
        ' Each heading button inserts an empty pair of tags of its level, replacing any selection.
        txtBody.SelectedText = "<h1></h1>"
    End Sub
    'Scrive h2
    Private Sub H2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H2ToolStripMenuItem.Click
        txtBody.SelectedText = "<h2></h2>"
    End Sub
    'Scrive h3
    Private Sub H3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H3ToolStripMenuItem.Click
        txtBody.SelectedText = "<h3></h3>"
    End Sub
    'Scrive h4
    Private Sub H4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H4ToolStripMenuItem.Click
        txtBody.SelectedText = "<h4></h4>"
    End Sub
    'Scrive h5
    Private Sub H5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H5ToolStripMenuItem.Click
        txtBody.SelectedText = "<h5></h5>"
    End Sub
    'Scrive h6
    Private Sub H6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H6ToolStripMenuItem.Click
        txtBody.SelectedText = "<h6></h6>"
    End Sub

    'link
    Private Sub tsBodyLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyLink.Click
        ' The href value is left empty for the user to fill in after insertion.
        txtBody.SelectedText = "<a href=></a>"
    End Sub
    'Img
    Private Sub tsBodyImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyImg.Click
        txtBody.SelectedText = "<img src=>"
    End Sub

    'Nuovo 'Svuota tutti i campi
    Private Sub Button3_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clears the account and message fields and the attachments, but not port, reply-to, SSL,
        ' the body or the contact list.
        txtUsername.Text = ""
        txtPassword.Text = ""
        txtFirma.Text = ""
        txtSender.Text = ""
        txtSmtp.Text = ""
        txtSubject.Text = ""
        lbAttacch.Items.Clear()

    End Sub

    'Apre Form tabell 
    Private Sub tsBodyTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyTable.Click
        frmTable.Show()
    End Sub

    ''' <summary>
    ''' Only the first format the drag data offers is compared with FileDrop; when it is something
    ''' else, the effect is left unchanged.
    ''' </summary>
    Private Sub lbAttacch_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbAttacch.DragEnter
        ' Files may be copied in; they are added on the drop.
        If e.Data.GetFormats()(0) = DataFormats.FileDrop Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub lbAttacch_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbAttacch.DragDrop
        ' The same first-format test as in DragEnter, so a drop is handled only when file paths
        ' are the primary format.
        If e.Data.GetFormats()(0) = DataFormats.FileDrop Then
            ' FileDrop data is a string array of full paths, and each one is added in the order
            ' given, with no check for duplicates.
            For Each droppedFile As String In CType(e.Data.GetData(DataFormats.FileDrop, False), String())
                lbAttacch.Items.Add(droppedFile)
            Next
        End If

    End Sub

    Private Sub lbAttacch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    'New body
    Private Sub tsBodyNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyNew.Click
        ' Asks for confirmation only when the body has text; Yes clears it, while No, Cancel or
        ' closing the box exits with the body unchanged.
        If txtBody.Text <> "" Then
            Dim risposta As DialogResult = MessageBox.Show("Go on?", "There are some contenents", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case risposta
                Case Windows.Forms.DialogResult.Yes
                    txtBody.Text = ""
                Case Else
                    Exit Sub
            End Select

        End If

        ' In HTML mode the new body starts from the template.
        If rbHtml.Checked = True Then
            ' The template replaces the body, leaving blank lines between the BODY tags for
            ' content; in plain-text mode the body stays as it was cleared above.
            txtBody.Text = "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.0 Transitional//EN"">" & vbCrLf & "<HTML>" & vbCrLf & "<HEAD>" & vbCrLf & "<META content=""text/html; charset=utf-8"" http-equiv=Content-Type>" & vbCrLf & "<META name=GENERATOR content=""MSHTML 8.00.6001.18828"">" & vbCrLf & "</HEAD>" & vbCrLf & "<BODY>" & vbCrLf & vbCrLf & vbCrLf & "</BODY>" & vbCrLf & "</HTML>"
        End If

    End Sub

    'APre la form per valiudare una contact list 
    Private Sub bValidateList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bValidateList.Click
        ' Opens the contact validation form without blocking this one.
        frmValidateContact.Show()
    End Sub

    Private Sub OrdinaListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdinaListaToolStripMenuItem.Click
        ' Turning Sorted on reorders the existing items alphabetically, and later additions are
        ' placed in sorted position; nothing here turns it off again.
        cContactList.Sorted = True

    End Sub

    Private Sub RimuoviContattoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RimuoviContattoToolStripMenuItem.Click
        ' The same removal as bRemoveContact_Click, reached from the context menu.
        On Error Resume Next
        If cContactList.SelectedIndex <> -1 Then
            cContactList.Items.RemoveAt(cContactList.SelectedIndex)
        End If
        ContaContatti()
    End Sub

    Private Sub CopiaContattoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaContattoToolStripMenuItem.Click
        On Error Resume Next
        ' With no selection SelectedItem is Nothing, so ToString raises an error that On Error
        ' Resume Next skips, and the clipboard is left as it was.
        Clipboard.SetText(cContactList.SelectedItem.ToString)
    End Sub
    ''' <summary>
    ''' Releases a COM object's runtime wrapper, swallows an error such as a non-COM argument, and
    ''' forces a garbage collection in every case through Finally.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            ' obj is passed ByVal, so this clears only the local copy; the caller's variable still
            ' holds its reference.
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub


    Private Sub txtBody_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBody.KeyPress
        ' KeyPress, MouseClick and TextChanged all refresh the status label, so typing, clicking
        ' and programmatic edits such as tag inserts or file loads each update the position.
        tsBodyMailCoordinate.Text = PosizioneCursore()
    End Sub

    Private Sub txtBody_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBody.MouseClick
        tsBodyMailCoordinate.Text = PosizioneCursore()
    End Sub



    Private Sub txtBody_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBody.TextChanged
        tsBodyMailCoordinate.Text = PosizioneCursore()
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComeFilemsgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComeFilemsgToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Checks every item, then calls ContaContatti for the new check state.
    ''' </summary>
    Private Sub SelezionaTuttaLaListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttaLaListaToolStripMenuItem.Click
        Dim i As Integer
        For i = 0 To cContactList.Items.Count - 1
            cContactList.SetItemChecked(i, (True))
        Next
        ContaContatti()

    End Sub

    Private Sub DeselezionaTuttaLaListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselezionaTuttaLaListaToolStripMenuItem.Click
        Dim i As Integer
        For i = 0 To cContactList.Items.Count - 1
            cContactList.SetItemChecked(i, (False))
        Next
        ContaContatti()

    End Sub

    ''' <summary>
    ''' The context menu items repeat the body toolbar's cut, copy and paste on txtBody.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        txtBody.Cut()

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        txtBody.Copy()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        txtBody.Paste()
    End Sub

    Private Sub SelezionaTuttoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttoToolStripMenuItem.Click
        ' Selects the whole body, such as before a copy from the same menu.
        txtBody.SelectAll()
    End Sub

    ''' <summary>
    ''' Exports the contact list as a bare HTML table, one row per contact with its 1-based position
    ''' and its text, in the current list order.
    ''' </summary>
    Private Sub ReportHTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportHTMLToolStripMenuItem.Click
        Dim coda As String
        ' An empty list gives a message instead of opening the save dialog.
        If cContactList.Items.Count > 0 Then

            SaveFileDialog1.Filter = "File HTML (*.html)|*.html"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim testa As String = "<table>"
                coda = "</table>"
                Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
                writer.WriteLine(testa)
                Dim i As Integer
                For i = 0 To cContactList.Items.Count - 1
                    writer.WriteLine("<tr>")
                    writer.WriteLine("  <td>" & i + 1 & "</td>")
                    writer.WriteLine("  <td>" & cContactList.Items.Item(i) & "</td>")
                    writer.WriteLine("</tr>")

                Next

                writer.WriteLine(coda)
                writer.Close()
            End If
        Else
            MsgBox("Contact list is clear")
        End If

    End Sub

    Private Sub DatabaseMySQLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatabaseMySQLToolStripMenuItem.Click
        frmImportMySQL.Show()

    End Sub

    Private Sub ConvalidaContattiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvalidaContattiToolStripMenuItem.Click
        frmValidateContact.Show()

    End Sub

    Private Sub tsBodyHr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyHr.Click
        txtBody.SelectedText = "<hr>"
    End Sub

    Private Sub tsBodyBulletList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyBulletList.Click
        txtBody.SelectedText = "<UL>" & vbCrLf & "  <LI>" & vbCrLf & "   </LI>" & vbCrLf & "</UL>"
    End Sub

    Private Sub tsBodyNumericList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBodyNumericList.Click
        txtBody.SelectedText = "<OL>" & vbCrLf & "  <LI>" & vbCrLf & "   </LI>" & vbCrLf & "</OL>"
    End Sub

    Private Sub FileDiTestoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileDiTestoToolStripMenuItem.Click
        ' Writes one contact per line with no quoting, checked or not; an empty list produces an
        ' empty file.
        SaveFileDialog1.Filter = "File TXT (*.txt)|*.txt"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            Dim i As Integer
            For i = 0 To cContactList.Items.Count - 1
                Dim line As String = cContactList.Items.Item(i)
                writer.WriteLine(line)
            Next
            writer.Close()
        End If
    End Sub


    Private Sub FileCSVExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileCSVExcelToolStripMenuItem.Click

        ' Exports every contact, checked or not, so that a later CSV import brings them all back
        ' checked.
        SaveFileDialog1.Filter = "File CSV (*.csv)|*.csv"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            Dim i As Integer
            For i = 0 To cContactList.Items.Count - 1
                ' Each contact is written on its own line, in quotes, as the CSV import reads it.
                Dim line As String = """" & cContactList.Items.Item(i) & """"
                writer.WriteLine(line)
            Next
            writer.Close()
        End If


    End Sub


    ''' <summary>
    ''' Appends contacts from a CSV file, one per line, dropping the first and last character of
    ''' each line and adding the result checked; existing items and duplicates stay.
    ''' </summary>
    Private Sub FileCSVExcelToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileCSVExcelToolStripMenuItem1.Click
        Dim contatto As String
        Dim FileToOpen As String
        Dim Line As String

        OpenFileDialog1.Filter = "File CSV (*.csv)|*.csv"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FileToOpen = OpenFileDialog1.FileName
            Using sr As IO.StreamReader = IO.File.OpenText(FileToOpen)
                Line = sr.ReadLine()
                Do While Not Line Is Nothing
                    contatto = Line
                    ' A line too short to hold a quoted address, such as a blank line, is skipped.
                    If contatto.Length() > 1 Then
                        contatto = contatto.Substring(0, contatto.Length() - 1)
                        contatto = contatto.Remove(0, 1)
                        ' Passing True adds the item already checked; a two-character line such as
                        ' a pair of quotes adds an empty item.
                        cContactList.Items.Add(contatto, True)
                    End If
                    Line = sr.ReadLine()
                Loop
                Console.WriteLine("Fine del file")
            End Using
            ' Records the imported file path, and the Using block has already closed the reader by
            ' this point.
            txtLoadFile.Text = OpenFileDialog1.FileName
        End If
        ' Runs even when the dialog is cancelled, with the list unchanged.
        ContaContatti()


    End Sub

    ''' <summary>
    ''' Resets every profile field, port, reply-to and SSL included, plus the attachments, while the
    ''' body and contacts are kept.
    ''' </summary>
    Private Sub bNewProfilo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNewProfilo.Click
        txtUsername.Text = ""
        txtPassword.Text = ""
        txtFirma.Text = ""
        txtSender.Text = ""
        txtSmtp.Text = ""
        txtSubject.Text = ""
        txtPort.Text = ""
        txtReplayTo.Text = ""
        cbSSL.Checked = False
        lbAttacch.Items.Clear()


    End Sub

    ''' <summary>
    ''' Scans the file line by line; a line that exactly matches a known tag makes the next line its
    ''' value, and tags may appear in any order.
    ''' </summary>
    Private Sub bLoadProfilo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bLoadProfilo.Click
        Dim stream As System.IO.FileStream
        Dim reader As System.IO.StreamReader

        Dim uscita As String
        OpenFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            stream = New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            reader = New System.IO.StreamReader(stream)
            reader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
            ' Peek returns -1 at end of file, which ends the scan; lines that are not tags are
            ' skipped.
            Do While reader.Peek() > -1
                Dim nextLine As String = reader.ReadLine()
                ' Matching is exact and case-sensitive, so "[user]" or a tag with trailing spaces
                ' is not recognised and that field keeps its current value.
                If nextLine = "[User]" Then
                    uscita = reader.ReadLine
                    txtUsername.Text = uscita.ToString
                End If
                If nextLine = "[Password]" Then
                    uscita = reader.ReadLine
                    ' A password that does not decrypt for this user, as in a profile saved in
                    ' plain text, is taken as it is.
                    Try
                        uscita = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(uscita), Nothing, DataProtectionScope.CurrentUser))
                    Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is CryptographicException
                    End Try
                    txtPassword.Text = uscita.ToString
                End If
                If nextLine = "[Smtp]" Then
                    uscita = reader.ReadLine
                    txtSmtp.Text = uscita.ToString
                End If
                If nextLine = "[Port]" Then
                    uscita = reader.ReadLine
                    txtPort.Text = uscita.ToString
                End If

                If nextLine = "[Sender]" Then
                    uscita = reader.ReadLine
                    txtSender.Text = uscita.ToString
                End If
                If nextLine = "[ReturnTo]" Then
                    uscita = reader.ReadLine
                    txtReplayTo.Text = uscita.ToString
                End If

                If nextLine = "[Oggetto]" Then
                    uscita = reader.ReadLine
                    txtSubject.Text = uscita.ToString
                End If
                ' "yes" sets HTML mode; "no" or any other value sets plain text.
                If nextLine = "[Html]" Then
                    uscita = reader.ReadLine
                    If uscita.ToString = "yes" Then
                        rbHtml.Checked = True
                    Else
                        RadioButton1.Checked = True
                    End If
                End If
                ' "yes" checks SSL; any other value clears it.
                If nextLine = "[SSL]" Then
                    uscita = reader.ReadLine
                    cbSSL.Checked = (uscita.ToString = "yes")
                End If
                ' The rest of the file after [Firma] is the signature, and it replaces the old one.
                If nextLine = "[Firma]" Then
                    uscita = reader.ReadToEnd
                    txtFirma.Text = uscita
                End If

            Loop
            ' Closing the reader also closes the underlying FileStream.
            reader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Validates the account fields, then writes the full profile, the sections that Button8_Click
    ''' leaves out included, to a file the user chooses.
    ''' </summary>
    Private Sub bSaveProfilo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSaveProfilo.Click
        Dim profiloSSL As String
        Dim profiloHtml As String

        ' The warning appears only when all four fields are empty; with just a username filled in,
        ' the profile is saved.
        If txtUsername.Text = "" And txtPassword.Text = "" And txtSender.Text = "" And txtSmtp.Text = "" Then
            ' The Azure highlight marks the required fields, and the TextChanged handlers below
            ' set each back to white once it is edited.
            txtUsername.BackColor = Color.Azure
            txtPassword.BackColor = Color.Azure
            txtSender.BackColor = Color.Azure
            txtSmtp.BackColor = Color.Azure
            MsgBox("Insert fields")
        Else

            If rbHtml.Checked = True Then
                profiloHtml = "yes"
            Else
                profiloHtml = "no"
            End If

            ' SSL is stored as the word yes or no, as bLoadProfilo expects.
            If cbSSL.Checked = True Then
                profiloSSL = "yes"
            Else
                profiloSSL = "no"
            End If


            ' Tags and values sit on separate lines, in the order bLoadProfilo looks for them.
            ' [Firma] comes last, so the signature runs to the end of the file. The password is
            ' encrypted for the current Windows user (DPAPI) and written as base64.
            Dim myProfilo As String = "[User]" & vbNewLine & txtUsername.Text & vbNewLine & "[Password]" & vbNewLine & Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtPassword.Text), Nothing, DataProtectionScope.CurrentUser)) & vbNewLine & "[Smtp]" & vbNewLine & txtSmtp.Text & vbNewLine & "[Port]" & vbNewLine & txtPort.Text & vbNewLine & "[Sender]" & vbNewLine & txtSender.Text & vbNewLine & "[ReturnTo]" & vbNewLine & txtReplayTo.Text & vbNewLine & "[Oggetto]" & vbNewLine & txtSubject.Text & vbNewLine & "[Html]" & vbNewLine & profiloHtml & vbNewLine & "[SSL]" & vbNewLine & profiloSSL & vbNewLine & "[Firma]" & vbNewLine & txtFirma.Text

            SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
                writer.Write(myProfilo)
                writer.Close()
                writer = Nothing
            End If
        End If

    End Sub
    ''' <summary>
    ''' Groups profile values in memory; SSL is a Boolean here, while the profile file stores it as
    ''' yes or no.
    ''' </summary>
    Public Structure profilo
        Public profiloUsername As String
        Public profiloPassword As String
        Public profiloSmtp As String
        Public profiloSSL As Boolean
        Public profiloRisposta As String
        Public profiloFirma As String

    End Structure

    ''' <summary>
    ''' Writes the sender, subject and body as a single-part MIME message to a .eml file, with no
    ''' recipients or attachments.
    ''' </summary>
    Private Sub ComeFileemlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComeFileemlToolStripMenuItem.Click

        SaveFileDialog1.Filter = "File eml (*.eml)|*.eml"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName)
            Dim contenutoEML As String

            ' The sender address is used both as the display name and as the address. The To
            ' header is left empty. Date is Now in GMT, in the RFC 1123 form. The body follows a
            ' blank line as it is, in UTF-8 like the whole file.
            contenutoEML = "From: """ & txtSender.Text & """ <" & txtSender.Text & ">" & vbNewLine & "To: """"" & vbNewLine & "Subject: " & txtSubject.Text & vbNewLine & "Date: " & Now.ToUniversalTime.ToString("r") & vbNewLine & "MIME-Version: 1.0" & vbNewLine & "Content-Type: text/plain; charset=""utf-8""" & vbNewLine & "Content-Transfer-Encoding: 8bit" & vbNewLine & vbNewLine & txtBody.Text
            ' The StreamWriter writes UTF-8, which matches the charset declared in the
            ' Content-Type header.
            writer.Write(contenutoEML)
            writer.Close()
        End If


    End Sub

    ''' <summary>
    ''' These four handlers clear the Azure highlight from bSaveProfilo as soon as the text changes,
    ''' including changes made by bNewProfilo or by loading a profile.
    ''' </summary>
    Private Sub txtUsername_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged
        txtUsername.BackColor = Color.White
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        txtPassword.BackColor = Color.White
    End Sub
    Private Sub txtSmtp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSmtp.TextChanged
        txtSmtp.BackColor = Color.White
    End Sub
    Private Sub txtSender_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSender.TextChanged
        txtSender.BackColor = Color.White
    End Sub
End Class
