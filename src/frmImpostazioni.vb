''' <summary>
''' Edits the body text settings. On load it fills the font list with the installed font families
''' and shows the saved font and size. OK writes the font, the size and the two button colors to
''' My.Settings and saves them, while Cancel closes without writing anything.
''' </summary>
Public Class frmImpostazioni

    Private Sub bAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAnnulla.Click
        Me.Close()
    End Sub

    Private Sub frmImpostazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The color buttons, their labels and the preview stay hidden, so the colors that OK saves
        ' are whatever BackColor the two buttons already have.
        Label3.Visible = False
        Label4.Visible = False
        bTxtColor.Visible = False
        bBgColor.Visible = False
        txtPreview.Visible = False

        Dim fontCollection As New System.Drawing.Text.InstalledFontCollection()

        Dim font As FontFamily
        For Each font In fontCollection.Families
            cbFonts.Items.Add(font.Name)
        Next
        ' Only the family names are kept in the list, so the collection can be disposed as soon as
        ' the list is filled.
        fontCollection.Dispose()

        ' The dialog starts from the saved font and size, so OK alone keeps them.
        cbFonts.Text = My.Settings.bodyTxtFont
        ' A saved size outside the NumericUpDown's Minimum to Maximum range makes this assignment
        ' throw.
        nUD.Value = My.Settings.bodyTxtSize
    End Sub

    Private Sub bTxtColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTxtColor.Click
        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            bTxtColor.BackColor = cDialog.Color
            txtPreview.ForeColor = cDialog.Color
        End If
    End Sub

    Private Sub bBgColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBgColor.Click
        If cDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            bBgColor.BackColor = cDialog.Color
            txtPreview.BackColor = cDialog.Color
        End If
    End Sub

    Private Sub nUD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUD.ValueChanged

    End Sub

    Private Sub cbFonts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFonts.SelectedIndexChanged

    End Sub

    Private Sub bOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOk.Click
        My.Settings.bodyTxtColor = bTxtColor.BackColor
        ' Unlike the text color, the background is stored as the Color's ToString text, such as
        ' "Color [White]".
        My.Settings.bodyTxtBg = bBgColor.BackColor.ToString()
        My.Settings.bodyTxtSize = CInt(nUD.Value)
        ' Text, not SelectedItem: a typed name is saved as is.
        My.Settings.bodyTxtFont = cbFonts.Text
        My.Settings.Save()

        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
