Imports MySql.Data.MySqlClient

Public Class ImportMySQLTests

    ''' <summary>
    ''' The server comes from an environment variable and falls back to localhost; the account and
    ''' database names are fixed.
    ''' </summary>
    Private Shared ReadOnly Server As String = If(Environment.GetEnvironmentVariable("FASTML_MYSQL_SERVER"), "localhost")

    <Fact>
    Public Sub Import_AddsTheFirstColumnOfEachRowChecked_AndAWrongPasswordAddsNothing()
        Using conn As New MySqlConnection("server=" & Server & ";user id=fastml;password=fastml;database=fastml")
            conn.Open()
            ' The table is emptied and refilled with two known addresses through parameters, so
            ' the imported result is predictable.
            Call New MySqlCommand("DELETE FROM contacts", conn).ExecuteNonQuery()
            For Each address In {"db1@example.com", "db2@example.com"}
                Dim insert As New MySqlCommand("INSERT INTO contacts (email) VALUES (@email)", conn)
                insert.Parameters.AddWithValue("@email", address)
                insert.ExecuteNonQuery()
            Next
        End Using
        Run(Sub()
                Dim f = NewMain()
                ' An unchecked contact already in the list shows that the import appends after it
                ' and leaves it unchecked, giving 3/2/1.
                f.cContactList.Items.Add("first@example.com", False)
                ' Clearing the default instance gives a fresh dialog with empty boxes.
                Forms.frmImportMySQL = Nothing
                Forms.frmImportMySQL.Show()
                Dim dialog = Forms.frmImportMySQL
                dialog.txtServer.Text = Server
                dialog.txtUser.Text = "fastml"
                dialog.txtPassword.Text = "wrong"
                dialog.txtDatabase.Text = "fastml"
                ' The second column and the sort order show that only the first column is
                ' imported, in query order.
                dialog.txtQuery.Text = "SELECT email, 'second column' FROM contacts ORDER BY email"
                ' A wrong password gives exactly one error box containing the server's "Access
                ' denied" text, and the list stays unchanged.
                Assert.Contains("Access denied", Assert.Single(Answer(Sub() dialog.bImport.PerformClick(), Reply(DialogResult.OK))))
                Assert.Equal({"first@example.com"}, Contacts(f))

                dialog.txtPassword.Text = "fastml"
                ' A successful import shows no dialog at all.
                Assert.Empty(Answer(Sub() dialog.bImport.PerformClick()))
                Assert.Equal({"first@example.com", "db1@example.com", "db2@example.com"}, Contacts(f))
                Assert.Equal("3/2/1", Counts(f))
                dialog.bClose.PerformClick()
                Assert.False(dialog.Visible)
            End Sub)
    End Sub
End Class
