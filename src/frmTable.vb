''' <summary>
''' Builds n1 rows of n2 empty HTML cells and puts them into Form1's txtBody at the caret, replacing
''' any selection, then closes.
''' </summary>
Public Class frmTable
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i, j As Integer
        Dim s As String = ""

        ' For 2 rows of 3 cells, each row is "<tr>", a newline, three "   <td></td>" on one line,
        ' a newline and "</tr>". The rows join with no break between them. Zero rows gives an
        ' empty string, which still clears the selection.
        For i = 1 To CInt(n1.Value)
            s &= "<tr>" & vbNewLine

            For j = 1 To CInt(n2.Value)
                s &= "   <td></td>"
            Next

            s &= vbNewLine & "</tr>"
        Next

        Form1.txtBody.SelectedText = s
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
