''' <summary>
''' Starts the program through its own application framework and checks that the splash screen
''' appears before the main window. It then records the window title, the available menus and the
''' tab names. A 50 ms timer polls the open forms, because Application.Run blocks until the main
''' window closes.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsSplashThenMainWindowWithMenusAndFourTabs()
        Dim splashSeen = False
        Dim title = "", menus = "", tabs = ""
        Run(Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           Dim open = Application.OpenForms.Cast(Of Form)().ToList()
                                           If open.OfType(Of SplashScreen1)().Any(Function(s) s.Visible) Then splashSeen = True
                                           Dim main = open.OfType(Of Form1)().FirstOrDefault(Function(f) f.Visible)
                                           ' Nothing is recorded until the splash has been seen
                                           ' and the main window is visible; closing the window
                                           ' then ends Application.Run.
                                           If main Is Nothing OrElse Not splashSeen Then Return
                                           timer.Stop()
                                           title = main.Text
                                           ' Only Available items are joined, so hidden menu items
                                           ' are left out.
                                           menus = String.Join(",", main.MenuStrip1.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Select(Function(i) i.Text))
                                           tabs = String.Join(",", main.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
                                           main.Close()
                                       End Sub
                timer.Start()
                Global.Fast_ML.My.MyProject.Application.Run(New String() {})
                timer.Dispose()
            End Sub)
        Assert.True(splashSeen)
        Assert.Equal("Fast ML 1.0", title)
        Assert.Equal("&File,&Contacts,&?", menus)
        Assert.Equal("Profile,Body,Contacts,Send", tabs)
    End Sub
End Class
