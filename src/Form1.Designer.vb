<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChiudiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsportaEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComeFilemsgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComeFileemlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.EsportaContattiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileDiTestoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FoglioMSExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileCSVExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportaDaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatabaseMySQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileCSVExcelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConvalidaContattiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniSuFastMLSimpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsText = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsBodyMailCoordinate = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.cbDeliveryFailure = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.txtReplayTo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cbSSL = New System.Windows.Forms.CheckBox
        Me.bNewProfilo = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.bLoadProfilo = New System.Windows.Forms.Button
        Me.bSaveProfilo = New System.Windows.Forms.Button
        Me.rbHtml = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.txtSender = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSmtp = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsBodyNew = New System.Windows.Forms.ToolStripButton
        Me.tsBodyLoad = New System.Windows.Forms.ToolStripButton
        Me.tsBodySave = New System.Windows.Forms.ToolStripButton
        Me.tsBodyPrint = New System.Windows.Forms.ToolStripButton
        Me.tsBodyPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsBodyCut = New System.Windows.Forms.ToolStripButton
        Me.tsBodyCopy = New System.Windows.Forms.ToolStripButton
        Me.tsBodyPaste = New System.Windows.Forms.ToolStripButton
        Me.tsBodyUndo = New System.Windows.Forms.ToolStripButton
        Me.tsBodyRedo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsBodyAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.tsBodyAlignCenter = New System.Windows.Forms.ToolStripButton
        Me.tsBodyAlignRight = New System.Windows.Forms.ToolStripButton
        Me.tsBodyBold = New System.Windows.Forms.ToolStripButton
        Me.tsBodyItalic = New System.Windows.Forms.ToolStripButton
        Me.tsBodyUnderline = New System.Windows.Forms.ToolStripButton
        Me.tsBodyBulletList = New System.Windows.Forms.ToolStripButton
        Me.tsBodyNumericList = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.H1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.H2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.H3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.H4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.H5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.H6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsBodyHTMLColor = New System.Windows.Forms.ToolStripButton
        Me.tsBodyLink = New System.Windows.Forms.ToolStripButton
        Me.tsBodyImg = New System.Windows.Forms.ToolStripButton
        Me.tsBodyTable = New System.Windows.Forms.ToolStripButton
        Me.tsBodyHr = New System.Windows.Forms.ToolStripButton
        Me.bRemoveAttach = New System.Windows.Forms.Button
        Me.lbAttacch = New System.Windows.Forms.ListBox
        Me.txtBody = New System.Windows.Forms.RichTextBox
        Me.cmTextBody = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelezionaTuttoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bAddAttacchmant = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LabelNotCheckeC = New System.Windows.Forms.Label
        Me.LabelCheckedCount = New System.Windows.Forms.Label
        Me.LabelCount = New System.Windows.Forms.Label
        Me.txtAddContatto = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLoadFile = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.bValidateList = New System.Windows.Forms.Button
        Me.bUncheckAll = New System.Windows.Forms.Button
        Me.bCheckAll = New System.Windows.Forms.Button
        Me.bRemoveAllItem = New System.Windows.Forms.Button
        Me.bRemoveContact = New System.Windows.Forms.Button
        Me.bSaveContacts = New System.Windows.Forms.Button
        Me.bAddContact = New System.Windows.Forms.Button
        Me.bLoadContactList = New System.Windows.Forms.Button
        Me.cContactList = New System.Windows.Forms.CheckedListBox
        Me.cmContacList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelezionaTuttaLaListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeselezionaTuttaLaListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CopiaContattoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RimuoviContattoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrdinaListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cbTerminate = New System.Windows.Forms.CheckBox
        Me.txtReport = New System.Windows.Forms.TextBox
        Me.pBar = New System.Windows.Forms.ProgressBar
        Me.Button7 = New System.Windows.Forms.Button
        Me.bSendMail = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cDialog = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cDialog1 = New System.Windows.Forms.ColorDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.cmTextBody.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.cmContacList.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.EMailToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripMenuItem2})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostazioniToolStripMenuItem, Me.ChiudiToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.Image = My.Resources.Resources.wrench
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        resources.ApplyResources(Me.ImpostazioniToolStripMenuItem, "ImpostazioniToolStripMenuItem")
        '
        'ChiudiToolStripMenuItem
        '
        Me.ChiudiToolStripMenuItem.Image = My.Resources.Resources.cancel
        Me.ChiudiToolStripMenuItem.Name = "ChiudiToolStripMenuItem"
        resources.ApplyResources(Me.ChiudiToolStripMenuItem, "ChiudiToolStripMenuItem")
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsportaEmailToolStripMenuItem})
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        resources.ApplyResources(Me.EMailToolStripMenuItem, "EMailToolStripMenuItem")
        '
        'EsportaEmailToolStripMenuItem
        '
        Me.EsportaEmailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComeFilemsgToolStripMenuItem, Me.ComeFileemlToolStripMenuItem})
        Me.EsportaEmailToolStripMenuItem.Name = "EsportaEmailToolStripMenuItem"
        resources.ApplyResources(Me.EsportaEmailToolStripMenuItem, "EsportaEmailToolStripMenuItem")
        '
        'ComeFilemsgToolStripMenuItem
        '
        Me.ComeFilemsgToolStripMenuItem.Name = "ComeFilemsgToolStripMenuItem"
        resources.ApplyResources(Me.ComeFilemsgToolStripMenuItem, "ComeFilemsgToolStripMenuItem")
        '
        'ComeFileemlToolStripMenuItem
        '
        Me.ComeFileemlToolStripMenuItem.Name = "ComeFileemlToolStripMenuItem"
        resources.ApplyResources(Me.ComeFileemlToolStripMenuItem, "ComeFileemlToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsportaContattiToolStripMenuItem, Me.ImportaDaToolStripMenuItem, Me.ConvalidaContattiToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'EsportaContattiToolStripMenuItem
        '
        Me.EsportaContattiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileDiTestoToolStripMenuItem, Me.FoglioMSExcelToolStripMenuItem, Me.ReportHTMLToolStripMenuItem, Me.FileCSVExcelToolStripMenuItem})
        Me.EsportaContattiToolStripMenuItem.Name = "EsportaContattiToolStripMenuItem"
        resources.ApplyResources(Me.EsportaContattiToolStripMenuItem, "EsportaContattiToolStripMenuItem")
        '
        'FileDiTestoToolStripMenuItem
        '
        Me.FileDiTestoToolStripMenuItem.Image = My.Resources.Resources.page_white
        Me.FileDiTestoToolStripMenuItem.Name = "FileDiTestoToolStripMenuItem"
        resources.ApplyResources(Me.FileDiTestoToolStripMenuItem, "FileDiTestoToolStripMenuItem")
        '
        'FoglioMSExcelToolStripMenuItem
        '
        Me.FoglioMSExcelToolStripMenuItem.Name = "FoglioMSExcelToolStripMenuItem"
        resources.ApplyResources(Me.FoglioMSExcelToolStripMenuItem, "FoglioMSExcelToolStripMenuItem")
        '
        'ReportHTMLToolStripMenuItem
        '
        Me.ReportHTMLToolStripMenuItem.Image = My.Resources.Resources.page_code
        Me.ReportHTMLToolStripMenuItem.Name = "ReportHTMLToolStripMenuItem"
        resources.ApplyResources(Me.ReportHTMLToolStripMenuItem, "ReportHTMLToolStripMenuItem")
        '
        'FileCSVExcelToolStripMenuItem
        '
        Me.FileCSVExcelToolStripMenuItem.Image = My.Resources.Resources.page_excel
        Me.FileCSVExcelToolStripMenuItem.Name = "FileCSVExcelToolStripMenuItem"
        resources.ApplyResources(Me.FileCSVExcelToolStripMenuItem, "FileCSVExcelToolStripMenuItem")
        '
        'ImportaDaToolStripMenuItem
        '
        Me.ImportaDaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseMySQLToolStripMenuItem, Me.FileCSVExcelToolStripMenuItem1})
        Me.ImportaDaToolStripMenuItem.Name = "ImportaDaToolStripMenuItem"
        resources.ApplyResources(Me.ImportaDaToolStripMenuItem, "ImportaDaToolStripMenuItem")
        '
        'DatabaseMySQLToolStripMenuItem
        '
        Me.DatabaseMySQLToolStripMenuItem.Image = My.Resources.Resources.database_go
        Me.DatabaseMySQLToolStripMenuItem.Name = "DatabaseMySQLToolStripMenuItem"
        resources.ApplyResources(Me.DatabaseMySQLToolStripMenuItem, "DatabaseMySQLToolStripMenuItem")
        '
        'FileCSVExcelToolStripMenuItem1
        '
        Me.FileCSVExcelToolStripMenuItem1.Image = My.Resources.Resources.page_excel
        Me.FileCSVExcelToolStripMenuItem1.Name = "FileCSVExcelToolStripMenuItem1"
        resources.ApplyResources(Me.FileCSVExcelToolStripMenuItem1, "FileCSVExcelToolStripMenuItem1")
        '
        'ConvalidaContattiToolStripMenuItem
        '
        Me.ConvalidaContattiToolStripMenuItem.Name = "ConvalidaContattiToolStripMenuItem"
        resources.ApplyResources(Me.ConvalidaContattiToolStripMenuItem, "ConvalidaContattiToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformazioniSuFastMLSimpleToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'InformazioniSuFastMLSimpleToolStripMenuItem
        '
        Me.InformazioniSuFastMLSimpleToolStripMenuItem.Image = My.Resources.Resources.help
        Me.InformazioniSuFastMLSimpleToolStripMenuItem.Name = "InformazioniSuFastMLSimpleToolStripMenuItem"
        resources.ApplyResources(Me.InformazioniSuFastMLSimpleToolStripMenuItem, "InformazioniSuFastMLSimpleToolStripMenuItem")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsText, Me.tsBodyMailCoordinate})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'tsText
        '
        Me.tsText.Name = "tsText"
        resources.ApplyResources(Me.tsText, "tsText")
        '
        'tsBodyMailCoordinate
        '
        Me.tsBodyMailCoordinate.Margin = New System.Windows.Forms.Padding(290, 3, 0, 2)
        Me.tsBodyMailCoordinate.Name = "tsBodyMailCoordinate"
        resources.ApplyResources(Me.tsBodyMailCoordinate, "tsBodyMailCoordinate")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage0)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.ImageList1
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage0
        '
        Me.TabPage0.Controls.Add(Me.cbDeliveryFailure)
        Me.TabPage0.Controls.Add(Me.Label12)
        Me.TabPage0.Controls.Add(Me.txtPort)
        Me.TabPage0.Controls.Add(Me.txtReplayTo)
        Me.TabPage0.Controls.Add(Me.Label7)
        Me.TabPage0.Controls.Add(Me.PictureBox1)
        Me.TabPage0.Controls.Add(Me.cbSSL)
        Me.TabPage0.Controls.Add(Me.bNewProfilo)
        Me.TabPage0.Controls.Add(Me.Label10)
        Me.TabPage0.Controls.Add(Me.txtFirma)
        Me.TabPage0.Controls.Add(Me.txtPassword)
        Me.TabPage0.Controls.Add(Me.Label9)
        Me.TabPage0.Controls.Add(Me.txtUsername)
        Me.TabPage0.Controls.Add(Me.Label8)
        Me.TabPage0.Controls.Add(Me.bLoadProfilo)
        Me.TabPage0.Controls.Add(Me.bSaveProfilo)
        Me.TabPage0.Controls.Add(Me.rbHtml)
        Me.TabPage0.Controls.Add(Me.RadioButton1)
        Me.TabPage0.Controls.Add(Me.txtSubject)
        Me.TabPage0.Controls.Add(Me.txtSender)
        Me.TabPage0.Controls.Add(Me.Label6)
        Me.TabPage0.Controls.Add(Me.Label5)
        Me.TabPage0.Controls.Add(Me.Label4)
        Me.TabPage0.Controls.Add(Me.txtSmtp)
        Me.TabPage0.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.TabPage0, "TabPage0")
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'cbDeliveryFailure
        '
        resources.ApplyResources(Me.cbDeliveryFailure, "cbDeliveryFailure")
        Me.cbDeliveryFailure.Name = "cbDeliveryFailure"
        Me.cbDeliveryFailure.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'txtPort
        '
        resources.ApplyResources(Me.txtPort, "txtPort")
        Me.txtPort.Name = "txtPort"
        '
        'txtReplayTo
        '
        resources.ApplyResources(Me.txtReplayTo, "txtReplayTo")
        Me.txtReplayTo.Name = "txtReplayTo"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.folder_user
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'cbSSL
        '
        resources.ApplyResources(Me.cbSSL, "cbSSL")
        Me.cbSSL.Name = "cbSSL"
        Me.cbSSL.UseVisualStyleBackColor = True
        '
        'bNewProfilo
        '
        resources.ApplyResources(Me.bNewProfilo, "bNewProfilo")
        Me.bNewProfilo.Name = "bNewProfilo"
        Me.bNewProfilo.UseVisualStyleBackColor = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txtFirma
        '
        Me.txtFirma.AcceptsReturn = True
        Me.txtFirma.AcceptsTab = True
        Me.txtFirma.AllowDrop = True
        resources.ApplyResources(Me.txtFirma, "txtFirma")
        Me.txtFirma.Name = "txtFirma"
        '
        'txtPassword
        '
        resources.ApplyResources(Me.txtPassword, "txtPassword")
        Me.txtPassword.Name = "txtPassword"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'txtUsername
        '
        resources.ApplyResources(Me.txtUsername, "txtUsername")
        Me.txtUsername.Name = "txtUsername"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'bLoadProfilo
        '
        resources.ApplyResources(Me.bLoadProfilo, "bLoadProfilo")
        Me.bLoadProfilo.Name = "bLoadProfilo"
        Me.ToolTip1.SetToolTip(Me.bLoadProfilo, resources.GetString("bLoadProfilo.ToolTip"))
        Me.bLoadProfilo.UseVisualStyleBackColor = True
        '
        'bSaveProfilo
        '
        resources.ApplyResources(Me.bSaveProfilo, "bSaveProfilo")
        Me.bSaveProfilo.Name = "bSaveProfilo"
        Me.ToolTip1.SetToolTip(Me.bSaveProfilo, resources.GetString("bSaveProfilo.ToolTip"))
        Me.bSaveProfilo.UseVisualStyleBackColor = True
        '
        'rbHtml
        '
        resources.ApplyResources(Me.rbHtml, "rbHtml")
        Me.rbHtml.Name = "rbHtml"
        Me.rbHtml.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'txtSubject
        '
        resources.ApplyResources(Me.txtSubject, "txtSubject")
        Me.txtSubject.Name = "txtSubject"
        '
        'txtSender
        '
        resources.ApplyResources(Me.txtSender, "txtSender")
        Me.txtSender.Name = "txtSender"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtSmtp
        '
        resources.ApplyResources(Me.txtSmtp, "txtSmtp")
        Me.txtSmtp.Name = "txtSmtp"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.ToolStrip1)
        Me.TabPage1.Controls.Add(Me.bRemoveAttach)
        Me.TabPage1.Controls.Add(Me.lbAttacch)
        Me.TabPage1.Controls.Add(Me.txtBody)
        Me.TabPage1.Controls.Add(Me.bAddAttacchmant)
        Me.TabPage1.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.email_edit
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBodyNew, Me.tsBodyLoad, Me.tsBodySave, Me.tsBodyPrint, Me.tsBodyPreview, Me.ToolStripSeparator1, Me.tsBodyCut, Me.tsBodyCopy, Me.tsBodyPaste, Me.tsBodyUndo, Me.tsBodyRedo, Me.ToolStripSeparator2, Me.tsBodyAlignLeft, Me.tsBodyAlignCenter, Me.tsBodyAlignRight, Me.tsBodyBold, Me.tsBodyItalic, Me.tsBodyUnderline, Me.tsBodyBulletList, Me.tsBodyNumericList, Me.ToolStripDropDownButton1, Me.tsBodyHTMLColor, Me.tsBodyLink, Me.tsBodyImg, Me.tsBodyTable, Me.tsBodyHr})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'tsBodyNew
        '
        Me.tsBodyNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyNew.Image = My.Resources.Resources.page_white
        resources.ApplyResources(Me.tsBodyNew, "tsBodyNew")
        Me.tsBodyNew.Name = "tsBodyNew"
        '
        'tsBodyLoad
        '
        Me.tsBodyLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyLoad.Image = My.Resources.Resources.folder_page
        resources.ApplyResources(Me.tsBodyLoad, "tsBodyLoad")
        Me.tsBodyLoad.Name = "tsBodyLoad"
        '
        'tsBodySave
        '
        Me.tsBodySave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodySave.Image = My.Resources.Resources.disk
        resources.ApplyResources(Me.tsBodySave, "tsBodySave")
        Me.tsBodySave.Name = "tsBodySave"
        '
        'tsBodyPrint
        '
        Me.tsBodyPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyPrint, "tsBodyPrint")
        Me.tsBodyPrint.Name = "tsBodyPrint"
        '
        'tsBodyPreview
        '
        Me.tsBodyPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyPreview.Image = My.Resources.Resources.page_world
        resources.ApplyResources(Me.tsBodyPreview, "tsBodyPreview")
        Me.tsBodyPreview.Name = "tsBodyPreview"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsBodyCut
        '
        Me.tsBodyCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyCut.Image = My.Resources.Resources.cut_red
        resources.ApplyResources(Me.tsBodyCut, "tsBodyCut")
        Me.tsBodyCut.Name = "tsBodyCut"
        '
        'tsBodyCopy
        '
        Me.tsBodyCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyCopy.Image = My.Resources.Resources.page_copy
        resources.ApplyResources(Me.tsBodyCopy, "tsBodyCopy")
        Me.tsBodyCopy.Name = "tsBodyCopy"
        '
        'tsBodyPaste
        '
        Me.tsBodyPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyPaste.Image = My.Resources.Resources.paste_plain
        resources.ApplyResources(Me.tsBodyPaste, "tsBodyPaste")
        Me.tsBodyPaste.Name = "tsBodyPaste"
        '
        'tsBodyUndo
        '
        Me.tsBodyUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyUndo, "tsBodyUndo")
        Me.tsBodyUndo.Name = "tsBodyUndo"
        '
        'tsBodyRedo
        '
        Me.tsBodyRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyRedo, "tsBodyRedo")
        Me.tsBodyRedo.Name = "tsBodyRedo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tsBodyAlignLeft
        '
        Me.tsBodyAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyAlignLeft.Image = My.Resources.Resources.text_align_left
        resources.ApplyResources(Me.tsBodyAlignLeft, "tsBodyAlignLeft")
        Me.tsBodyAlignLeft.Name = "tsBodyAlignLeft"
        '
        'tsBodyAlignCenter
        '
        Me.tsBodyAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyAlignCenter.Image = My.Resources.Resources.text_align_center
        resources.ApplyResources(Me.tsBodyAlignCenter, "tsBodyAlignCenter")
        Me.tsBodyAlignCenter.Name = "tsBodyAlignCenter"
        '
        'tsBodyAlignRight
        '
        Me.tsBodyAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyAlignRight.Image = My.Resources.Resources.text_align_right
        resources.ApplyResources(Me.tsBodyAlignRight, "tsBodyAlignRight")
        Me.tsBodyAlignRight.Name = "tsBodyAlignRight"
        '
        'tsBodyBold
        '
        Me.tsBodyBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyBold.Image = My.Resources.Resources.text_bold
        resources.ApplyResources(Me.tsBodyBold, "tsBodyBold")
        Me.tsBodyBold.Name = "tsBodyBold"
        '
        'tsBodyItalic
        '
        Me.tsBodyItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyItalic.Image = My.Resources.Resources.text_italic
        resources.ApplyResources(Me.tsBodyItalic, "tsBodyItalic")
        Me.tsBodyItalic.Name = "tsBodyItalic"
        '
        'tsBodyUnderline
        '
        Me.tsBodyUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyUnderline.Image = My.Resources.Resources.text_underline
        resources.ApplyResources(Me.tsBodyUnderline, "tsBodyUnderline")
        Me.tsBodyUnderline.Name = "tsBodyUnderline"
        '
        'tsBodyBulletList
        '
        Me.tsBodyBulletList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyBulletList.Image = My.Resources.Resources.text_list_bullets
        resources.ApplyResources(Me.tsBodyBulletList, "tsBodyBulletList")
        Me.tsBodyBulletList.Name = "tsBodyBulletList"
        '
        'tsBodyNumericList
        '
        Me.tsBodyNumericList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyNumericList.Image = My.Resources.Resources.text_list_numbers
        resources.ApplyResources(Me.tsBodyNumericList, "tsBodyNumericList")
        Me.tsBodyNumericList.Name = "tsBodyNumericList"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.H1ToolStripMenuItem, Me.H2ToolStripMenuItem, Me.H3ToolStripMenuItem, Me.H4ToolStripMenuItem, Me.H5ToolStripMenuItem, Me.H6ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.text_heading
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'H1ToolStripMenuItem
        '
        Me.H1ToolStripMenuItem.Image = My.Resources.Resources.text_heading_11
        Me.H1ToolStripMenuItem.Name = "H1ToolStripMenuItem"
        resources.ApplyResources(Me.H1ToolStripMenuItem, "H1ToolStripMenuItem")
        '
        'H2ToolStripMenuItem
        '
        Me.H2ToolStripMenuItem.Image = My.Resources.Resources.text_heading_21
        Me.H2ToolStripMenuItem.Name = "H2ToolStripMenuItem"
        resources.ApplyResources(Me.H2ToolStripMenuItem, "H2ToolStripMenuItem")
        '
        'H3ToolStripMenuItem
        '
        Me.H3ToolStripMenuItem.Image = My.Resources.Resources.text_heading_3
        Me.H3ToolStripMenuItem.Name = "H3ToolStripMenuItem"
        resources.ApplyResources(Me.H3ToolStripMenuItem, "H3ToolStripMenuItem")
        '
        'H4ToolStripMenuItem
        '
        Me.H4ToolStripMenuItem.Image = My.Resources.Resources.text_heading_4
        Me.H4ToolStripMenuItem.Name = "H4ToolStripMenuItem"
        resources.ApplyResources(Me.H4ToolStripMenuItem, "H4ToolStripMenuItem")
        '
        'H5ToolStripMenuItem
        '
        Me.H5ToolStripMenuItem.Image = My.Resources.Resources.text_heading_5
        Me.H5ToolStripMenuItem.Name = "H5ToolStripMenuItem"
        resources.ApplyResources(Me.H5ToolStripMenuItem, "H5ToolStripMenuItem")
        '
        'H6ToolStripMenuItem
        '
        Me.H6ToolStripMenuItem.Image = My.Resources.Resources.text_heading_6
        Me.H6ToolStripMenuItem.Name = "H6ToolStripMenuItem"
        resources.ApplyResources(Me.H6ToolStripMenuItem, "H6ToolStripMenuItem")
        '
        'tsBodyHTMLColor
        '
        Me.tsBodyHTMLColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyHTMLColor.Image = My.Resources.Resources.color_swatch
        resources.ApplyResources(Me.tsBodyHTMLColor, "tsBodyHTMLColor")
        Me.tsBodyHTMLColor.Name = "tsBodyHTMLColor"
        '
        'tsBodyLink
        '
        Me.tsBodyLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyLink, "tsBodyLink")
        Me.tsBodyLink.Name = "tsBodyLink"
        '
        'tsBodyImg
        '
        Me.tsBodyImg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyImg, "tsBodyImg")
        Me.tsBodyImg.Name = "tsBodyImg"
        '
        'tsBodyTable
        '
        Me.tsBodyTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsBodyTable, "tsBodyTable")
        Me.tsBodyTable.Name = "tsBodyTable"
        '
        'tsBodyHr
        '
        Me.tsBodyHr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsBodyHr.Image = My.Resources.Resources.text_horizontalrule
        resources.ApplyResources(Me.tsBodyHr, "tsBodyHr")
        Me.tsBodyHr.Name = "tsBodyHr"
        '
        'bRemoveAttach
        '
        Me.bRemoveAttach.Image = My.Resources.Resources.cancel1
        resources.ApplyResources(Me.bRemoveAttach, "bRemoveAttach")
        Me.bRemoveAttach.Name = "bRemoveAttach"
        Me.ToolTip1.SetToolTip(Me.bRemoveAttach, resources.GetString("bRemoveAttach.ToolTip"))
        Me.bRemoveAttach.UseVisualStyleBackColor = True
        '
        'lbAttacch
        '
        Me.lbAttacch.AllowDrop = True
        Me.lbAttacch.FormattingEnabled = True
        resources.ApplyResources(Me.lbAttacch, "lbAttacch")
        Me.lbAttacch.Name = "lbAttacch"
        '
        'txtBody
        '
        Me.txtBody.AcceptsTab = True
        Me.txtBody.AutoWordSelection = True
        Me.txtBody.ContextMenuStrip = Me.cmTextBody
        Me.txtBody.EnableAutoDragDrop = True
        resources.ApplyResources(Me.txtBody, "txtBody")
        Me.txtBody.Name = "txtBody"
        '
        'cmTextBody
        '
        Me.cmTextBody.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.SelezionaTuttoToolStripMenuItem})
        Me.cmTextBody.Name = "cmTextBody"
        resources.ApplyResources(Me.cmTextBody, "cmTextBody")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = My.Resources.Resources.cut_red
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.page_copy
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.paste_plain
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'SelezionaTuttoToolStripMenuItem
        '
        Me.SelezionaTuttoToolStripMenuItem.Name = "SelezionaTuttoToolStripMenuItem"
        resources.ApplyResources(Me.SelezionaTuttoToolStripMenuItem, "SelezionaTuttoToolStripMenuItem")
        '
        'bAddAttacchmant
        '
        Me.bAddAttacchmant.Image = My.Resources.Resources.add
        resources.ApplyResources(Me.bAddAttacchmant, "bAddAttacchmant")
        Me.bAddAttacchmant.Name = "bAddAttacchmant"
        Me.ToolTip1.SetToolTip(Me.bAddAttacchmant, resources.GetString("bAddAttacchmant.ToolTip"))
        Me.bAddAttacchmant.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Image = My.Resources.Resources.attach
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.LabelNotCheckeC)
        Me.TabPage2.Controls.Add(Me.LabelCheckedCount)
        Me.TabPage2.Controls.Add(Me.LabelCount)
        Me.TabPage2.Controls.Add(Me.txtAddContatto)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtLoadFile)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.bValidateList)
        Me.TabPage2.Controls.Add(Me.bUncheckAll)
        Me.TabPage2.Controls.Add(Me.bCheckAll)
        Me.TabPage2.Controls.Add(Me.bRemoveAllItem)
        Me.TabPage2.Controls.Add(Me.bRemoveContact)
        Me.TabPage2.Controls.Add(Me.bSaveContacts)
        Me.TabPage2.Controls.Add(Me.bAddContact)
        Me.TabPage2.Controls.Add(Me.bLoadContactList)
        Me.TabPage2.Controls.Add(Me.cContactList)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'LabelNotCheckeC
        '
        resources.ApplyResources(Me.LabelNotCheckeC, "LabelNotCheckeC")
        Me.LabelNotCheckeC.Name = "LabelNotCheckeC"
        '
        'LabelCheckedCount
        '
        resources.ApplyResources(Me.LabelCheckedCount, "LabelCheckedCount")
        Me.LabelCheckedCount.Name = "LabelCheckedCount"
        '
        'LabelCount
        '
        resources.ApplyResources(Me.LabelCount, "LabelCount")
        Me.LabelCount.Name = "LabelCount"
        '
        'txtAddContatto
        '
        resources.ApplyResources(Me.txtAddContatto, "txtAddContatto")
        Me.txtAddContatto.Name = "txtAddContatto"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtLoadFile
        '
        resources.ApplyResources(Me.txtLoadFile, "txtLoadFile")
        Me.txtLoadFile.Name = "txtLoadFile"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'bValidateList
        '
        Me.bValidateList.Image = My.Resources.Resources.tick
        resources.ApplyResources(Me.bValidateList, "bValidateList")
        Me.bValidateList.Name = "bValidateList"
        Me.ToolTip1.SetToolTip(Me.bValidateList, resources.GetString("bValidateList.ToolTip"))
        Me.bValidateList.UseVisualStyleBackColor = True
        '
        'bUncheckAll
        '
        Me.bUncheckAll.Image = My.Resources.Resources.report_delete
        resources.ApplyResources(Me.bUncheckAll, "bUncheckAll")
        Me.bUncheckAll.Name = "bUncheckAll"
        Me.ToolTip1.SetToolTip(Me.bUncheckAll, resources.GetString("bUncheckAll.ToolTip"))
        Me.bUncheckAll.UseVisualStyleBackColor = True
        '
        'bCheckAll
        '
        Me.bCheckAll.Image = My.Resources.Resources.report_add
        resources.ApplyResources(Me.bCheckAll, "bCheckAll")
        Me.bCheckAll.Name = "bCheckAll"
        Me.ToolTip1.SetToolTip(Me.bCheckAll, resources.GetString("bCheckAll.ToolTip"))
        Me.bCheckAll.UseVisualStyleBackColor = True
        '
        'bRemoveAllItem
        '
        Me.bRemoveAllItem.Image = My.Resources.Resources.group_delete
        resources.ApplyResources(Me.bRemoveAllItem, "bRemoveAllItem")
        Me.bRemoveAllItem.Name = "bRemoveAllItem"
        Me.ToolTip1.SetToolTip(Me.bRemoveAllItem, resources.GetString("bRemoveAllItem.ToolTip"))
        Me.bRemoveAllItem.UseVisualStyleBackColor = True
        '
        'bRemoveContact
        '
        Me.bRemoveContact.Image = My.Resources.Resources.user_delete
        resources.ApplyResources(Me.bRemoveContact, "bRemoveContact")
        Me.bRemoveContact.Name = "bRemoveContact"
        Me.ToolTip1.SetToolTip(Me.bRemoveContact, resources.GetString("bRemoveContact.ToolTip"))
        Me.bRemoveContact.UseVisualStyleBackColor = True
        '
        'bSaveContacts
        '
        Me.bSaveContacts.Image = My.Resources.Resources.disk1
        resources.ApplyResources(Me.bSaveContacts, "bSaveContacts")
        Me.bSaveContacts.Name = "bSaveContacts"
        Me.ToolTip1.SetToolTip(Me.bSaveContacts, resources.GetString("bSaveContacts.ToolTip"))
        Me.bSaveContacts.UseVisualStyleBackColor = True
        '
        'bAddContact
        '
        Me.bAddContact.Image = My.Resources.Resources.user_add
        resources.ApplyResources(Me.bAddContact, "bAddContact")
        Me.bAddContact.Name = "bAddContact"
        Me.ToolTip1.SetToolTip(Me.bAddContact, resources.GetString("bAddContact.ToolTip"))
        Me.bAddContact.UseVisualStyleBackColor = True
        '
        'bLoadContactList
        '
        Me.bLoadContactList.Image = My.Resources.Resources.folder_page
        resources.ApplyResources(Me.bLoadContactList, "bLoadContactList")
        Me.bLoadContactList.Name = "bLoadContactList"
        Me.ToolTip1.SetToolTip(Me.bLoadContactList, resources.GetString("bLoadContactList.ToolTip"))
        Me.bLoadContactList.UseVisualStyleBackColor = True
        '
        'cContactList
        '
        Me.cContactList.ContextMenuStrip = Me.cmContacList
        Me.cContactList.FormattingEnabled = True
        resources.ApplyResources(Me.cContactList, "cContactList")
        Me.cContactList.Name = "cContactList"
        '
        'cmContacList
        '
        Me.cmContacList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelezionaTuttaLaListaToolStripMenuItem, Me.DeselezionaTuttaLaListaToolStripMenuItem, Me.ToolStripSeparator3, Me.CopiaContattoToolStripMenuItem, Me.RimuoviContattoToolStripMenuItem, Me.OrdinaListaToolStripMenuItem})
        Me.cmContacList.Name = "cmContacList"
        resources.ApplyResources(Me.cmContacList, "cmContacList")
        '
        'SelezionaTuttaLaListaToolStripMenuItem
        '
        Me.SelezionaTuttaLaListaToolStripMenuItem.Image = My.Resources.Resources.report_add
        Me.SelezionaTuttaLaListaToolStripMenuItem.Name = "SelezionaTuttaLaListaToolStripMenuItem"
        resources.ApplyResources(Me.SelezionaTuttaLaListaToolStripMenuItem, "SelezionaTuttaLaListaToolStripMenuItem")
        '
        'DeselezionaTuttaLaListaToolStripMenuItem
        '
        Me.DeselezionaTuttaLaListaToolStripMenuItem.Image = My.Resources.Resources.report_delete
        Me.DeselezionaTuttaLaListaToolStripMenuItem.Name = "DeselezionaTuttaLaListaToolStripMenuItem"
        resources.ApplyResources(Me.DeselezionaTuttaLaListaToolStripMenuItem, "DeselezionaTuttaLaListaToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'CopiaContattoToolStripMenuItem
        '
        Me.CopiaContattoToolStripMenuItem.Image = My.Resources.Resources.group_go
        Me.CopiaContattoToolStripMenuItem.Name = "CopiaContattoToolStripMenuItem"
        resources.ApplyResources(Me.CopiaContattoToolStripMenuItem, "CopiaContattoToolStripMenuItem")
        '
        'RimuoviContattoToolStripMenuItem
        '
        Me.RimuoviContattoToolStripMenuItem.Image = My.Resources.Resources.user_delete
        Me.RimuoviContattoToolStripMenuItem.Name = "RimuoviContattoToolStripMenuItem"
        resources.ApplyResources(Me.RimuoviContattoToolStripMenuItem, "RimuoviContattoToolStripMenuItem")
        '
        'OrdinaListaToolStripMenuItem
        '
        Me.OrdinaListaToolStripMenuItem.Image = My.Resources.Resources.table_sort
        Me.OrdinaListaToolStripMenuItem.Name = "OrdinaListaToolStripMenuItem"
        resources.ApplyResources(Me.OrdinaListaToolStripMenuItem, "OrdinaListaToolStripMenuItem")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cbTerminate)
        Me.TabPage3.Controls.Add(Me.txtReport)
        Me.TabPage3.Controls.Add(Me.pBar)
        Me.TabPage3.Controls.Add(Me.Button7)
        Me.TabPage3.Controls.Add(Me.bSendMail)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cbTerminate
        '
        resources.ApplyResources(Me.cbTerminate, "cbTerminate")
        Me.cbTerminate.Name = "cbTerminate"
        Me.cbTerminate.UseVisualStyleBackColor = True
        '
        'txtReport
        '
        resources.ApplyResources(Me.txtReport, "txtReport")
        Me.txtReport.Name = "txtReport"
        '
        'pBar
        '
        resources.ApplyResources(Me.pBar, "pBar")
        Me.pBar.Name = "pBar"
        '
        'Button7
        '
        Me.Button7.Image = My.Resources.Resources.disk
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.ToolTip1.SetToolTip(Me.Button7, resources.GetString("Button7.ToolTip"))
        Me.Button7.UseVisualStyleBackColor = True
        '
        'bSendMail
        '
        Me.bSendMail.Image = My.Resources.Resources.email_go
        resources.ApplyResources(Me.bSendMail, "bSendMail")
        Me.bSendMail.Name = "bSendMail"
        Me.ToolTip1.SetToolTip(Me.bSendMail, resources.GetString("bSendMail.ToolTip"))
        Me.bSendMail.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "email_32.png")
        Me.ImageList1.Images.SetKeyName(1, "email_48.png")
        Me.ImageList1.Images.SetKeyName(2, "email_64.png")
        Me.ImageList1.Images.SetKeyName(3, "email_128.png")
        Me.ImageList1.Images.SetKeyName(4, "cancel.png")
        Me.ImageList1.Images.SetKeyName(5, "wrench.png")
        Me.ImageList1.Images.SetKeyName(6, "email.png")
        Me.ImageList1.Images.SetKeyName(7, "email_go.png")
        Me.ImageList1.Images.SetKeyName(8, "help.png")
        Me.ImageList1.Images.SetKeyName(9, "group.png")
        Me.ImageList1.Images.SetKeyName(10, "email_edit.png")
        Me.ImageList1.Images.SetKeyName(11, "user.png")
        Me.ImageList1.Images.SetKeyName(12, "")
        '
        'BottomToolStripPanel
        '
        resources.ApplyResources(Me.BottomToolStripPanel, "BottomToolStripPanel")
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        '
        'TopToolStripPanel
        '
        resources.ApplyResources(Me.TopToolStripPanel, "TopToolStripPanel")
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        '
        'RightToolStripPanel
        '
        resources.ApplyResources(Me.RightToolStripPanel, "RightToolStripPanel")
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        '
        'LeftToolStripPanel
        '
        resources.ApplyResources(Me.LeftToolStripPanel, "LeftToolStripPanel")
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        '
        'ContentPanel
        '
        resources.ApplyResources(Me.ContentPanel, "ContentPanel")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.cmTextBody.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.cmContacList.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChiudiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComeFilemsgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaContattiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileDiTestoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FoglioMSExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaDaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniSuFastMLSimpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsBodyNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodySave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsBodyCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsBodyAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyAlignCenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyAlignRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyUnderline As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents H1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsBodyHTMLColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyLink As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyImg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsBodyTable As System.Windows.Forms.ToolStripButton
    Friend WithEvents bRemoveAttach As System.Windows.Forms.Button
    Friend WithEvents cmTextBody As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelezionaTuttoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bAddAttacchmant As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LabelNotCheckeC As System.Windows.Forms.Label
    Friend WithEvents LabelCheckedCount As System.Windows.Forms.Label
    Friend WithEvents LabelCount As System.Windows.Forms.Label
    Friend WithEvents txtAddContatto As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bValidateList As System.Windows.Forms.Button
    Friend WithEvents bUncheckAll As System.Windows.Forms.Button
    Friend WithEvents bCheckAll As System.Windows.Forms.Button
    Friend WithEvents bRemoveAllItem As System.Windows.Forms.Button
    Friend WithEvents bRemoveContact As System.Windows.Forms.Button
    Friend WithEvents bSaveContacts As System.Windows.Forms.Button
    Friend WithEvents bAddContact As System.Windows.Forms.Button
    Friend WithEvents bLoadContactList As System.Windows.Forms.Button
    Friend WithEvents cmContacList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelezionaTuttaLaListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselezionaTuttaLaListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopiaContattoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RimuoviContattoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrdinaListaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtReport As System.Windows.Forms.TextBox
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents bSendMail As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cDialog1 As System.Windows.Forms.ColorDialog
End Class
