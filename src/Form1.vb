' Builds a mailing form that keeps a checked list of contact addresses, sends one SMTP message to
' each checked contact, and logs every attempt in a report box. Contacts come from manual entry,
' which is validated by IsValidEmail, or from a text file with one address per line. They can be
' saved back in that same format. Every change to the list is followed by ContaContatti, which
' refreshes the count labels and sets the progress bar maximum. bSendMail_Click reads the SMTP
' settings, message fields and attachment paths from the form for each recipient and advances that
' bar on each success.
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports MySql.Data


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DatabaseMySQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' When checked, bSendMail_Click starts a Windows shutdown as soon as the send loop ends.
    ''' </summary>
    Friend WithEvents cbTerminate As System.Windows.Forms.CheckBox
    Friend WithEvents ConvalidaContattiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsBodyHr As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyBulletList As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyNumericList As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileCSVExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileCSVExcelToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents cbSSL As System.Windows.Forms.CheckBox
    Friend WithEvents bNewProfilo As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFirma As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bLoadProfilo As System.Windows.Forms.Button
    Friend WithEvents bSaveProfilo As System.Windows.Forms.Button
    Friend WithEvents rbHtml As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtSender As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSmtp As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtReplayTo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComeFileemlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Left empty, the send uses port 587; any other text is converted implicitly to an integer
    ''' port.
    ''' </summary>
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cbDeliveryFailure As System.Windows.Forms.CheckBox

    ' Window title, the program's name as the status bar gives it.
    Private titolo As String = "Fast ML 1.0"

    Function IsValidEmail(ByVal email As String) As Boolean


        ' Regular expression, which is used to validate an E-Mail address.
        Dim expresion As String = _
        "^[-a-zA-Z0-9][-_.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\." _
        + "(com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$"

        ' The Regex is rebuilt on every call.
        Dim mailReg As New System.Text.RegularExpressions.Regex(expresion, _
                                      System.Text.RegularExpressions.RegexOptions.IgnorePatternWhitespace)
        Dim isValid As Boolean = False

        'Controllo indirizzo mail
        If String.IsNullOrEmpty(email) Then
            isValid = False
        Else
            isValid = mailReg.IsMatch(email)
        End If

        Return isValid

    End Function

    'Mostra posizione cursore in tastiera
    Function PosizioneCursore()

        Dim ln As Integer
        Dim lastLine As Integer
        Dim col As Integer

        ln = txtBody.GetLineFromCharIndex(txtBody.SelectionStart)
        ' Index of the line holding the last character, so lastLine + 1 is the line count.
        lastLine = txtBody.GetLineFromCharIndex(txtBody.TextLength)
        ' The column is the caret offset minus the index of the first character on the caret's own
        ' line.
        col = txtBody.SelectionStart - txtBody.GetFirstCharIndexFromLine(ln)
        Dim pos As String = String.Format("Line {0}/{1}, Column {2}", ln + 1, lastLine + 1, col + 1)

        Return pos

    End Function

    'Conta N°Elementi in listaContatti
    Public Function ContaContatti()

        LabelCount.Text = cContactList.Items.Count.ToString
        LabelCheckedCount.Text = cContactList.CheckedItems.Count.ToString
        LabelNotCheckeC.Text = (cContactList.Items.Count - cContactList.CheckedItems.Count).ToString
        pBar.Maximum = cContactList.Items.Count

        Return LabelCount.Text

    End Function

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Application.Exit closes every open form and ends the message loop.
    ''' </summary>
    Private Sub ChiudiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub InformazioniSuFastMLSimpleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniSuFastMLSimpleToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ' ------------------ TX RX Panel ------------------

    Private Sub bAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAddContact.Click
        'aggiungi contatto

        If txtAddContatto.Text = "" Then
            MsgBox("Insert contact")
            Exit Sub
        ElseIf IsValidEmail(txtAddContatto.Text) Then

            'verifica se contatto è già in lista
            If Not cContactList.Items.Count = 0 Then
                For cc As Integer = 0 To cContactList.Items.Count - 1
                    If cContactList.Items(cc).ToString = txtAddContatto.Text Then
                        ' The reported position is one-based.
                        MsgBox("Contact " & txtAddContatto.Text & "just in list" & " at " & cc + 1)
                        Exit Sub
                    End If
                Next
            End If
            ' New contacts are added checked, so the next send includes them.
            cContactList.Items.Add(txtAddContatto.Text, True)
            txtAddContatto.Text = ""
            ContaContatti()
        Else
            MsgBox("E-mail address not valid")
        End If

    End Sub

    ''' <summary>
    ''' Appends to the existing list rather than replacing it.
    ''' </summary>
    Private Sub bLoadContactList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bLoadContactList.Click


        OpenFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim File As String
            Dim sr As StreamReader
            Dim Line As String

            ' Open the file to read from.
            File = OpenFileDialog1.FileName
            sr = System.IO.File.OpenText(File)
            Line = sr.ReadLine
            While Not (Line Is Nothing)
                ' Each line is added checked and unchanged, with no address validation or
                ' duplicate check, so blank lines become items too.
                cContactList.Items.Add(Line, True)
                Line = sr.ReadLine
            End While
            Console.WriteLine("Fine del file")
            sr.Close()
            txtLoadFile.Text = OpenFileDialog1.FileName
        End If
        ' Runs even when the dialog is cancelled, which keeps the labels and bar maximum
        ' consistent.
        ContaContatti()

    End Sub

    Private Sub bCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCheckAll.Click
        'Seleziona tutto in cContactList
        For i As Integer = 0 To cContactList.Items.Count - 1
            cContactList.SetItemChecked(i, True)
        Next

        ContaContatti()

    End Sub

    ''' <summary>
    ''' Hides four menu items and toolbar buttons at startup and applies the body font saved in
    ''' settings.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        EMailToolStripMenuItem.Visible = False
        DatabaseMySQLToolStripMenuItem.Visible = False
        FoglioMSExcelToolStripMenuItem.Visible = False
        tsBodyPrint.Visible = False

        Me.Text = titolo
        txtBody.Font = New System.Drawing.Font(My.Settings.bodyTxtFont, My.Settings.bodyTxtSize)
        tsText.Text = "Fast ML 1.0 - by Sample Studio - www.samplestudio.example"

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The whole loop runs on the UI thread, so the window does not repaint or respond until every
    ''' checked contact has been tried.
    ''' </summary>
    Private Sub bSendMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSendMail.Click

        'Cursore busy
        Me.Cursor = Cursors.WaitCursor
        ' Disabling the button stops a second send from starting while this one is running.
        bSendMail.Enabled = False

        ' Assigning SelectedText inserts at the caret, so report lines follow wherever the caret
        ' sits in txtReport.
        txtReport.SelectedText = "Start: " & Now & vbCrLf & vbCrLf
        Dim k As Integer = 0

        ' Only checked items are sent to. Each item is cast to String by the For Each.
        For Each item As String In cContactList.CheckedItems

            ' A failure for one recipient is caught and logged, and the loop moves on to the next
            ' contact. Failures include a bad address, a missing attachment, non-numeric port text
            ' or a server error.
            Try

                txtReport.SelectedText = item & " ---------------------------" & vbCrLf & vbCrLf

                ' A new client and message are built for every checked contact, so each mail
                ' carries exactly one To address and recipients never see each other.
                ' The client, the message and its attachment files are released after each send,
                ' whether it succeeds or fails. The attachments are listed on their own because
                ' Mono's MailMessage.Dispose leaves them open.
                Using SmtpServer As New SmtpClient, mail As New MailMessage, allegati As AttachmentCollection = mail.Attachments
                    SmtpServer.Credentials = New Net.NetworkCredential(txtUsername.Text, txtPassword.Text)
                    SmtpServer.Host = txtSmtp.Text

                    'Porta
                    If txtPort.Text <> "" Then
                        ' Non-numeric text throws here, inside the Try, so each contact is
                        ' reported as failed.
                        SmtpServer.Port = txtPort.Text
                    Else
                        SmtpServer.Port = 587
                    End If

                    'SSL
                    If cbSSL.Checked = True Then
                        SmtpServer.EnableSsl = True
                    Else
                        SmtpServer.EnableSsl = False
                    End If


                    'Html
                    If rbHtml.Checked = True Then
                        mail.IsBodyHtml = True
                    Else
                        mail.IsBodyHtml = False
                    End If

                    'ReplayTo
                    If txtReplayTo.Text <> "" Then
                        mail.ReplyTo = New System.Net.Mail.MailAddress(txtReplayTo.Text)
                    End If

                    'notifica mancata consegna
                    If cbDeliveryFailure.Checked = True Then
                        ' When the box is unchecked, the message keeps its default notification
                        ' setting.
                        mail.DeliveryNotificationOptions = Net.Mail.DeliveryNotificationOptions.OnFailure

                    End If

                    'Add sender e contact to mail
                    mail.From = New System.Net.Mail.MailAddress(txtSender.Text)
                    mail.To.Add(item)
                    mail.Subject = txtSubject.Text
                    ' The signature always follows the body on a new line, even in HTML mode,
                    ' where the line break has no visible effect.
                    mail.Body = txtBody.Text & vbCrLf & txtFirma.Text

                    Dim att As System.Net.Mail.Attachment
                    Dim i As Integer


                    If lbAttacch.Items.Count <> 0 Then
                        For i = 0 To lbAttacch.Items.Count - 1
                            ' Each path in lbAttacch is opened again for every recipient; a path
                            ' that cannot be read fails that contact.
                            att = New System.Net.Mail.Attachment(lbAttacch.Items(i).ToString)
                            mail.Attachments.Add(att)
                        Next i
                    End If

                    SmtpServer.Send(mail)
                End Using

                txtReport.SelectedText = "E-Mail to: " & item & " sent successfully..." & vbCrLf & vbCrLf
                ' The bar advances only after a successful Send, so failures leave it short of its
                ' maximum.
                pBar.Increment(1)

                ' k counts successful sends only and is shown in the closing summary.
                k = k + 1

            Catch ex As Exception
                txtReport.SelectedText = "Send e-mail failed to: " & item & vbCrLf & vbCrLf
                ' ex.ToString writes the full exception chain, stack trace included.
                txtReport.SelectedText = ex.ToString & vbCrLf & vbCrLf
            End Try

        Next

        txtReport.SelectedText = " ---------------------------" & vbCrLf & "Done..." & vbCrLf & "E-Mail sent: " & k.ToString & vbCrLf & vbCrLf & "End: " & Now & vbCrLf

        'Reset pbar
        pBar.Value = 0

        'Termina Windows
        If cbTerminate.Checked = True Then
            ' "-s -t 00" asks Windows to shut down with no delay, right after the summary is
            ' written.
            Process.Start("shutdown", "-s -t 00") 'Spegni tra 0 sec
        End If

        'Cursore normale
        Me.Cursor = Cursors.Default
        bSendMail.Enabled = True


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Save report

        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"

        ' StreamWriter overwrites an existing file and writes the whole report text in its default
        ' UTF-8 encoding.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Create an instance of StreamWriter to write text to a file.
            Dim sw As StreamWriter = New StreamWriter(SaveFileDialog1.FileName)
            ' Write the report to the file.
            sw.Write(txtReport.Text)
            ' Close the stream.
            sw.Close()
            sw = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Writes every item, checked or not, one per line. This is the same format bLoadContactList
    ''' reads, but check state is lost because reloaded items all come back checked.
    ''' </summary>
    Private Sub bSaveContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSaveContacts.Click
        SaveFileDialog1.Filter = "Text file (*.txt)|*.txt|All (*.*)|*.*"

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Create an instance of StreamWriter to write text to a file.
            Dim sw As StreamWriter = New StreamWriter(SaveFileDialog1.FileName)

            'Salva contatti
            For cc As Integer = 0 To cContactList.Items.Count - 1
                sw.WriteLine(cContactList.Items(cc))
            Next

            ' Close the stream.
            sw.Close()

        End If
    End Sub

End Class
