<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValidateContact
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValidateContact))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton
        Me.SalvaComeFileDiTestoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.SvuotaListaDaFiltrareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SvuotaListaFiltrataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RimuoviDallaListaFiltrataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.tsLabel = New System.Windows.Forms.ToolStripLabel
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'ListBox1
        '
        Me.ListBox1.AccessibleDescription = Nothing
        Me.ListBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.BackgroundImage = Nothing
        Me.ListBox1.Font = Nothing
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'ListBox2
        '
        Me.ListBox2.AccessibleDescription = Nothing
        Me.ListBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.BackgroundImage = Nothing
        Me.ListBox2.Font = Nothing
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AccessibleDescription = Nothing
        Me.ToolStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackgroundImage = Nothing
        Me.ToolStrip1.Font = Nothing
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton4, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.tsLabel})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.AccessibleDescription = Nothing
        Me.ToolStripDropDownButton4.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripDropDownButton4, "ToolStripDropDownButton4")
        Me.ToolStripDropDownButton4.BackgroundImage = Nothing
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalvaComeFileDiTestoToolStripMenuItem})
        Me.ToolStripDropDownButton4.Image = My.Resources.Resources.disk1
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        '
        'SalvaComeFileDiTestoToolStripMenuItem
        '
        Me.SalvaComeFileDiTestoToolStripMenuItem.AccessibleDescription = Nothing
        Me.SalvaComeFileDiTestoToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.SalvaComeFileDiTestoToolStripMenuItem, "SalvaComeFileDiTestoToolStripMenuItem")
        Me.SalvaComeFileDiTestoToolStripMenuItem.BackgroundImage = Nothing
        Me.SalvaComeFileDiTestoToolStripMenuItem.Name = "SalvaComeFileDiTestoToolStripMenuItem"
        Me.SalvaComeFileDiTestoToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleDescription = Nothing
        Me.ToolStripButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.BackgroundImage = Nothing
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.folder_page
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AccessibleDescription = Nothing
        Me.ToolStripSeparator1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.AccessibleDescription = Nothing
        Me.ToolStripDropDownButton1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.BackgroundImage = Nothing
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SvuotaListaDaFiltrareToolStripMenuItem, Me.SvuotaListaFiltrataToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.report_delete
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'SvuotaListaDaFiltrareToolStripMenuItem
        '
        Me.SvuotaListaDaFiltrareToolStripMenuItem.AccessibleDescription = Nothing
        Me.SvuotaListaDaFiltrareToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.SvuotaListaDaFiltrareToolStripMenuItem, "SvuotaListaDaFiltrareToolStripMenuItem")
        Me.SvuotaListaDaFiltrareToolStripMenuItem.BackgroundImage = Nothing
        Me.SvuotaListaDaFiltrareToolStripMenuItem.Name = "SvuotaListaDaFiltrareToolStripMenuItem"
        Me.SvuotaListaDaFiltrareToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'SvuotaListaFiltrataToolStripMenuItem
        '
        Me.SvuotaListaFiltrataToolStripMenuItem.AccessibleDescription = Nothing
        Me.SvuotaListaFiltrataToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.SvuotaListaFiltrataToolStripMenuItem, "SvuotaListaFiltrataToolStripMenuItem")
        Me.SvuotaListaFiltrataToolStripMenuItem.BackgroundImage = Nothing
        Me.SvuotaListaFiltrataToolStripMenuItem.Name = "SvuotaListaFiltrataToolStripMenuItem"
        Me.SvuotaListaFiltrataToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.AccessibleDescription = Nothing
        Me.ToolStripDropDownButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
        Me.ToolStripDropDownButton2.BackgroundImage = Nothing
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem, Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources.user_add
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        '
        'AggiungiContattoAllaListaNonFiltrataToolStripMenuItem
        '
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem.AccessibleDescription = Nothing
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem, "AggiungiContattoAllaListaNonFiltrataToolStripMenuItem")
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem.BackgroundImage = Nothing
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem.Name = "AggiungiContattoAllaListaNonFiltrataToolStripMenuItem"
        Me.AggiungiContattoAllaListaNonFiltrataToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'AggiungiContattoAllaListaFiltrataToolStripMenuItem
        '
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem.AccessibleDescription = Nothing
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem, "AggiungiContattoAllaListaFiltrataToolStripMenuItem")
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem.BackgroundImage = Nothing
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem.Name = "AggiungiContattoAllaListaFiltrataToolStripMenuItem"
        Me.AggiungiContattoAllaListaFiltrataToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.AccessibleDescription = Nothing
        Me.ToolStripDropDownButton3.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripDropDownButton3, "ToolStripDropDownButton3")
        Me.ToolStripDropDownButton3.BackgroundImage = Nothing
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RimuovoDallaListaNonFiltrataToolStripMenuItem, Me.RimuoviDallaListaFiltrataToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = My.Resources.Resources.user_delete
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        '
        'RimuovoDallaListaNonFiltrataToolStripMenuItem
        '
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem.AccessibleDescription = Nothing
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.RimuovoDallaListaNonFiltrataToolStripMenuItem, "RimuovoDallaListaNonFiltrataToolStripMenuItem")
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem.BackgroundImage = Nothing
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem.Name = "RimuovoDallaListaNonFiltrataToolStripMenuItem"
        Me.RimuovoDallaListaNonFiltrataToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'RimuoviDallaListaFiltrataToolStripMenuItem
        '
        Me.RimuoviDallaListaFiltrataToolStripMenuItem.AccessibleDescription = Nothing
        Me.RimuoviDallaListaFiltrataToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.RimuoviDallaListaFiltrataToolStripMenuItem, "RimuoviDallaListaFiltrataToolStripMenuItem")
        Me.RimuoviDallaListaFiltrataToolStripMenuItem.BackgroundImage = Nothing
        Me.RimuoviDallaListaFiltrataToolStripMenuItem.Name = "RimuoviDallaListaFiltrataToolStripMenuItem"
        Me.RimuoviDallaListaFiltrataToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AccessibleDescription = Nothing
        Me.ToolStripSeparator2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AccessibleDescription = Nothing
        Me.ToolStripButton3.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.BackgroundImage = Nothing
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.tick
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'tsLabel
        '
        Me.tsLabel.AccessibleDescription = Nothing
        Me.tsLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.tsLabel, "tsLabel")
        Me.tsLabel.BackgroundImage = Nothing
        Me.tsLabel.Name = "tsLabel"
        '
        'SaveFileDialog1
        '
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'frmValidateContact
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmValidateContact"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SvuotaListaDaFiltrareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SvuotaListaFiltrataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AggiungiContattoAllaListaNonFiltrataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiungiContattoAllaListaFiltrataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents RimuovoDallaListaNonFiltrataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RimuoviDallaListaFiltrataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SalvaComeFileDiTestoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tsLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
