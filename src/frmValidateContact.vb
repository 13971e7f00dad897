Imports System.Text.RegularExpressions
Imports System.IO

Public Class frmValidateContact

    Public Function IsValidEmail(ByVal email As String) As Boolean
        Dim strRegex As String = "^[-a-zA-Z0-9][-_.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\.(com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$"
        Dim re As Regex = New Regex(strRegex, RegexOptions.IgnorePatternWhitespace)

        IsValidEmail = False

        ' Regex.IsMatch throws on Nothing, so null and empty return False before the pattern is
        ' run.
        If String.IsNullOrEmpty(email) Then
            IsValidEmail = False
        Else
            IsValidEmail = re.IsMatch(email)

        End If

    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the text of each entry in Form1's contact list and shows how many there
    ''' are, so a check starts from the main list's current contents.
    ''' </summary>
    Private Sub frmValidateContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripDropDownButton2.Visible = False
        Label1.Text = Form1.cContactList.Items.Count.ToString

        Dim i As Integer
        For i = 0 To Form1.cContactList.Items.Count - 1

            ListBox1.Items.Add(Form1.cContactList.Items.Item(i).ToString)

        Next
    End Sub

    ''' <summary>
    ''' Copies the entries that pass IsValidEmail into ListBox2, then drops repeats from ListBox2
    ''' and shows the kept, invalid and duplicate counts.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("La lista è vuota")
        Else

        ' Clearing first keeps repeated runs from piling results onto the last output.
        ListBox2.Items.Clear()
        Dim cInvalid As Integer = 0
        Dim cDuplicate As Integer = 0
        Dim i As Integer = 0
        Dim counter As Integer = 0
        For i = 0 To ListBox1.Items.Count - 1

            ' Lines are not trimmed, so a leading or trailing space makes an entry invalid.
            If IsValidEmail(ListBox1.Items(i).ToString) = True Then
                ListBox2.Items.Add(ListBox1.Items(i).ToString)
            Else
                ' Invalid entries are counted before deduplication, so a repeated invalid address
                ' adds only to the invalid count.
                cInvalid = cInvalid + 1
            End If


        Next i


        ' Walks backwards so a removal only shifts items already visited, and stops at 1 because
        ' index 0 is always the first copy of its text; for ["a","b","a"], counter 2 finds "a" at
        ' 0 and is removed, and counter 1 finds "b" at 1 and stays.
        For counter = ListBox2.Items.Count - 1 To 1 Step -1

            ' FindStringExact returns the index of the first item with this text, so any later
            ' copy gives a smaller index than its own; the match ignores case, so addresses that
            ' differ only in letter case also count as duplicates.
            If ListBox2.FindStringExact(ListBox2.GetItemText(ListBox2.Items(counter))) <> counter Then

                ListBox2.Items.RemoveAt(counter)
                cDuplicate = cDuplicate + 1
            End If
        Next counter

        Label2.Text = ListBox2.Items.Count.ToString
        Label3.Text = "Invalid: " & cInvalid.ToString & vbNewLine & "Duplicate: " & cDuplicate.ToString
    End If
    End Sub

    Private Sub RimuovoDallaListaNonFiltrataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RimuovoDallaListaNonFiltrataToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Writes the kept addresses from ListBox2 to the chosen file, one per line, in list order.
    ''' </summary>
    Private Sub SalvaComeFileDiTestoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaComeFileDiTestoToolStripMenuItem.Click
        SaveFileDialog1.Filter = "File TXT (*.txt)|*.txt|All (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim sw As StreamWriter = New StreamWriter(SaveFileDialog1.FileName)
            Dim counter As Integer = 0
            For counter = 0 To ListBox2.Items.Count - 1
                sw.WriteLine(ListBox2.Items(counter))
            Next
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen text file line by line into ListBox1; an error from opening or reading the
    ''' file is shown in a message box instead of being thrown further.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim path As String
        Dim aline As String
        Try
            OpenFileDialog1.Filter = "File TXT (*.txt)|*.txt|All (*.*)|*.*"
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                path = OpenFileDialog1.FileName
                Dim sr As StreamReader = File.OpenText(path)
                ' Appends to the current list without clearing it, and blank lines are kept and
                ' later counted as invalid.
                aline = sr.ReadLine()
                While aline IsNot Nothing
                    ListBox1.Items.Add(aline)
                    aline = sr.ReadLine()
                End While
                Console.WriteLine("Fine del file")
                sr.Close()

                tsLabel.Text = OpenFileDialog1.FileName
                ' The integer count is converted to text on assignment, the same value the load
                ' handler shows with ToString.
                Label1.Text = ListBox1.Items.Count
            End If
        Catch e2 As Exception
            MsgBox(e2.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ''' <summary>
    ''' Empties only the unchecked list; ListBox2 and the result labels keep their values until the
    ''' next check.
    ''' </summary>
    Private Sub SvuotaListaDaFiltrareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvuotaListaDaFiltrareToolStripMenuItem.Click
        ListBox1.Items.Clear()
    End Sub

    Private Sub SvuotaListaFiltrataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SvuotaListaFiltrataToolStripMenuItem.Click
        ListBox2.Items.Clear()
    End Sub

    ''' <summary>
    ''' Runs the same validation and deduplication as Button1_Click; only the empty-list message and
    ''' the label wording differ.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("Empty")
        Else


            ListBox2.Items.Clear()
            Dim cInvalid As Integer = 0
            Dim cDuplicate As Integer = 0
            Dim i As Integer = 0
            Dim counter As Integer = 0
            For i = 0 To ListBox1.Items.Count - 1

                If IsValidEmail(ListBox1.Items(i).ToString) = True Then
                    ListBox2.Items.Add(ListBox1.Items(i).ToString)
                Else
                    cInvalid = cInvalid + 1
                End If


            Next i


            For counter = ListBox2.Items.Count - 1 To 1 Step -1

                If ListBox2.FindStringExact(ListBox2.GetItemText(ListBox2.Items(counter))) <> counter Then

                    ListBox2.Items.RemoveAt(counter)
                    cDuplicate = cDuplicate + 1
                End If
            Next counter

            Label2.Text = ListBox2.Items.Count.ToString
            Label3.Text = "Invalid e-mail: " & cInvalid.ToString & vbNewLine & "Duplicate: " & cDuplicate.ToString

        End If
    End Sub

    ''' <summary>
    ''' Copies ListBox2 back into Form1's contact list only when it holds at least one address, so
    ''' an empty result leaves the main list unchanged; ContaContatti is called and the form closes
    ''' in either case.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListBox2.Items.Count <> 0 Then
            Dim i As Integer

            ' The kept list replaces the main list, each address checked.
            Form1.cContactList.Items.Clear()
            For i = 0 To ListBox2.Items.Count - 1
                ' The True argument adds each address as a checked entry.
                Form1.cContactList.Items.Add(ListBox2.Items(i), True)
            Next

        End If
        Form1.ContaContatti()
        Me.Close()
    End Sub
End Class
