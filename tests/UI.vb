Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: every test runs on one UI thread, drives the program's own default form
''' instances (My.Forms) and answers the modal dialogs that a click opens.
''' </summary>
Module UI
    Private ReadOnly jobs As New BlockingCollection(Of Action)

    Sub New()
        Dim uiThread As New Thread(Sub()
                                       For Each job In jobs.GetConsumingEnumerable()
                                           job()
                                       Next
                                   End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
    End Sub

    ''' <summary>Runs body on the UI thread and waits for it.</summary>
    Sub Run(ByVal body As Action)
        Dim err As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            jobs.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>The program's default form instances.</summary>
    ReadOnly Property Forms As Global.Fast_ML.My.MyProject.MyForms
        Get
            Return Global.Fast_ML.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A new main window, shown as the program shows it.</summary>
    Function NewMain() As Form1
        Forms.Form1 = Nothing
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>Clicks a button on its tab page, as a user would after choosing the tab.</summary>
    Sub Click(ByVal b As Button)
        Dim page = TryCast(b.Parent, TabPage)
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = page
        b.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs click and answers each modal dialog it opens with the next answer (a dialog beyond
    ''' them is cancelled); returns each dialog's message, or its title where it has none.
    ''' </summary>
    Function Answer(ByVal click As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not seen.Contains(x))
                                   If f Is Nothing Then Return
                                   seen.Add(f)
                                   ' Mono's message box keeps its message in a private field.
                                   Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                   texts.Add(If(message Is Nothing, f.Text, CStr(message.GetValue(f))))
                                   If texts.Count > answers.Length Then
                                       f.DialogResult = DialogResult.Cancel
                                   Else
                                       answers(texts.Count - 1)(f)
                                   End If
                               End Sub
        timer.Start()
        Try
            click()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Closes a message box or dialog with the given result.</summary>
    Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types a path into an open or save dialog and presses its Open or Save button.</summary>
    Function PickFile(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>The main window's contacts.</summary>
    Function Contacts(ByVal f As Form1) As String()
        Return f.cContactList.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>The main window's counts: all, checked and not checked.</summary>
    Function Counts(ByVal f As Form1) As String
        Return f.LabelCount.Text & "/" & f.LabelCheckedCount.Text & "/" & f.LabelNotCheckeC.Text
    End Function

    ''' <summary>A new empty folder for the files of one test.</summary>
    Function NewFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "fastml-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function
End Module
