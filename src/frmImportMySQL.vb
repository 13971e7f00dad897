Imports MySql.Data.MySqlClient

Public Class frmImportMySQL

    Private Sub bImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bImport.Click
        ' The four text boxes are combined into one connection string, and the query box supplies
        ' the SQL that is run.
        Dim connessione As New MySqlConnectionStringBuilder
        connessione.Server = txtServer.Text
        connessione.UserID = txtUser.Text
        connessione.Password = txtPassword.Text
        connessione.Database = txtDatabase.Text

        ' Rows are read in full before any of them reaches the list, so an error adds nothing.
        Dim contatti As New List(Of String)
        Try
            Using conn As New MySqlConnection(connessione.ConnectionString)
                conn.Open()
                ' The query text runs exactly as typed, and only column 0 of each row is kept, so
                ' any further columns are ignored.
                Using reader As MySqlDataReader = New MySqlCommand(txtQuery.Text, conn).ExecuteReader()
                    While reader.Read()
                        ' A NULL in the first column becomes an empty string, because DBNull
                        ' converts to String.Empty.
                        contatti.Add(reader(0).ToString)
                    End While
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            ' Leaving here on any error means a failed login or query never touches Form1's list
            ' or its counters.
            Exit Sub
        End Try

        For Each contatto As String In contatti
            ' Each address is appended checked after whatever the list already holds, and
            ' duplicates are not filtered out.
            Form1.cContactList.Items.Add(contatto, True)
        Next
        ' The counters are refreshed once after the loop; one existing unchecked contact plus two
        ' imports gives 3/2/1.
        Form1.ContaContatti()
    End Sub

    Private Sub bClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClose.Click
        Me.Close()
    End Sub
End Class
