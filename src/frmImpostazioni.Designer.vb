<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostazioni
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostazioni))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPreview = New System.Windows.Forms.TextBox()
        Me.bBgColor = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bTxtColor = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbFonts = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nUD = New System.Windows.Forms.NumericUpDown()
        Me.bOk = New System.Windows.Forms.Button()
        Me.bAnnulla = New System.Windows.Forms.Button()
        Me.cDialog = New System.Windows.Forms.ColorDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.txtPreview)
        Me.GroupBox1.Controls.Add(Me.bBgColor)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.bTxtColor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbFonts)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.nUD)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtPreview
        '
        Me.txtPreview.AccessibleDescription = Nothing
        Me.txtPreview.AccessibleName = Nothing
        resources.ApplyResources(Me.txtPreview, "txtPreview")
        Me.txtPreview.BackgroundImage = Nothing
        Me.txtPreview.Font = Nothing
        Me.txtPreview.Name = "txtPreview"
        '
        'bBgColor
        '
        Me.bBgColor.AccessibleDescription = Nothing
        Me.bBgColor.AccessibleName = Nothing
        resources.ApplyResources(Me.bBgColor, "bBgColor")
        Me.bBgColor.BackgroundImage = Nothing
        Me.bBgColor.Font = Nothing
        Me.bBgColor.Name = "bBgColor"
        Me.bBgColor.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'bTxtColor
        '
        Me.bTxtColor.AccessibleDescription = Nothing
        Me.bTxtColor.AccessibleName = Nothing
        resources.ApplyResources(Me.bTxtColor, "bTxtColor")
        Me.bTxtColor.BackgroundImage = Nothing
        Me.bTxtColor.Font = Nothing
        Me.bTxtColor.Name = "bTxtColor"
        Me.bTxtColor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'cbFonts
        '
        Me.cbFonts.AccessibleDescription = Nothing
        Me.cbFonts.AccessibleName = Nothing
        resources.ApplyResources(Me.cbFonts, "cbFonts")
        Me.cbFonts.BackgroundImage = Nothing
        Me.cbFonts.Font = Nothing
        Me.cbFonts.FormattingEnabled = True
        Me.cbFonts.Name = "cbFonts"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'nUD
        '
        Me.nUD.AccessibleDescription = Nothing
        Me.nUD.AccessibleName = Nothing
        resources.ApplyResources(Me.nUD, "nUD")
        Me.nUD.Font = Nothing
        Me.nUD.Name = "nUD"
        Me.nUD.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'bOk
        '
        Me.bOk.AccessibleDescription = Nothing
        Me.bOk.AccessibleName = Nothing
        resources.ApplyResources(Me.bOk, "bOk")
        Me.bOk.BackgroundImage = Nothing
        Me.bOk.Font = Nothing
        Me.bOk.Name = "bOk"
        Me.bOk.UseVisualStyleBackColor = True
        '
        'bAnnulla
        '
        Me.bAnnulla.AccessibleDescription = Nothing
        Me.bAnnulla.AccessibleName = Nothing
        resources.ApplyResources(Me.bAnnulla, "bAnnulla")
        Me.bAnnulla.BackgroundImage = Nothing
        Me.bAnnulla.Font = Nothing
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.UseVisualStyleBackColor = True
        '
        'frmImpostazioni
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.bAnnulla)
        Me.Controls.Add(Me.bOk)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = Nothing
        Me.Name = "frmImpostazioni"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents bOk As System.Windows.Forms.Button
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFonts As System.Windows.Forms.ComboBox
    Friend WithEvents cDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents bBgColor As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bTxtColor As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
