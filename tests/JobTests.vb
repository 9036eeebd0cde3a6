''' <summary>
''' One test for each job, through the forms as the program joins them. The window tests need an
''' X display with a window manager, which the README's test command gives.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Writes the markup into a uniquely named .html file in the temp folder and returns its path,
    ''' so each test loads its own page and Navigate2 can read it as a file path.
    ''' </summary>
    Private Shared Function WritePage(ByVal html As String) As String
        Dim page As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".html")
        File.WriteAllText(page, "<html><body>" & html & "</body></html>")
        Return page
    End Function

    ''' <summary>
    ''' Starts the built program as a user would, on an address; what it prints goes to StandardError.
    ''' </summary>
    Private Shared Function StartTulipcast(ByVal address As String) As Diagnostics.Process
        ' The built program is looked for beside the test assembly and run under mono, with the
        ' address as its only argument.
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tulipcast.exe")
        Dim info As New Diagnostics.ProcessStartInfo("mono", exe & " " & address)
        info.UseShellExecute = False
        info.RedirectStandardError = True
        Return Diagnostics.Process.Start(info)
    End Function

    ''' <summary>
    ''' Polls the condition every 50 ms for up to 30 seconds, pumping the message loop with
    ''' Application.DoEvents so the forms' events can run meanwhile; the final Assert fails the test
    ''' if the condition is still false at the deadline.
    ''' </summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.True(condition())
    End Sub

    <Fact>
    Public Sub StartLoadsTheAddressGivenOnTheCommandLine()
        Using program As Diagnostics.Process = StartTulipcast(WritePage("<tulipcast alpha=""200"" colorkey=""255"">"))
            ' Lines are read on another thread until one contains "alpha=" or the stream ends, so
            ' that a program that never prints cannot block the test thread.
            Dim reading = Threading.Tasks.Task.Run(Function()
                                                       Dim line As String = program.StandardError.ReadLine()
                                                       Do Until line Is Nothing OrElse line.Contains("alpha=")
                                                           line = program.StandardError.ReadLine()
                                                       Loop
                                                       Return line
                                                   End Function)
            Dim printed As Boolean = reading.Wait(60000)
            ' The process is killed before asserting, so a failed assert leaves no program
            ' running.
            program.Kill()
            Assert.True(printed)
            Assert.EndsWith("colorkey=0000FF alpha=200 flags=3", reading.Result)
        End Using
    End Sub

    <Fact>
    Public Sub PageTagsSetAlphaColorKeyAndBoundsAfterALoad()
        Using main As New Main()
            main.Show()
            ' The stub's Navigate2 raises DocumentComplete before returning, so the results can be
            ' asserted straight after the call. Of the two tags, the later one's alpha and left
            ' win, while width from the first is kept.
            main.AxWebBrowser1.Navigate2(WritePage(
                "<tulipcast alpha=""100"" width=""400"" left=""5"">" &
                "<TULIPCAST alpha=""200"" colorkey=""255"" height=""300"" top=""10"" left=""20"" sound=""on"">"))
            Assert.Equal(200, Module1.Alpha)
            Assert.Equal(255, Module1.ColorKey)
            Assert.Equal(New Rectangle(20, 10, 400, 324), main.Bounds)

            ' A key without a value, a value that is not a number and a self-closing slash.
            main.AxWebBrowser1.Navigate2(WritePage("<tulipcast width colorkey=""red"" alpha=""150""/>"))
            ' A colorkey that is not a number leaves the earlier 255 in place, while alpha still
            ' takes the new 150.
            Assert.Equal(150, Module1.Alpha)
            Assert.Equal(255, Module1.ColorKey)
        End Using
    End Sub

    <Fact>
    Public Sub ActivationShowsMenuAndBorderAndDeactivationHidesThem()
        Using main As New Main()
            main.Show()
            ' Focus is awaited first, so that the next wait sees the focus being lost to the other
            ' program's window.
            WaitFor(Function() main.ContainsFocus)
            ' Another program's window takes the focus when it opens.
            Using other As Diagnostics.Process = StartTulipcast(WritePage("other"))
                Try
                    WaitFor(Function() Not main.MenuStrip1.Visible AndAlso main.FormBorderStyle = FormBorderStyle.None)
                    ' Reactivating the form should bring back both the menu and a sizable border.
                    main.Activate()
                    WaitFor(Function() main.MenuStrip1.Visible AndAlso main.FormBorderStyle = FormBorderStyle.Sizable)
                Finally
                    ' Killed in Finally so that a failed wait does not leave the second program
                    ' running.
                    other.Kill()
                End Try
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FileOpenOkLoadsTheAddressInTheShownWindowAndCancelLeavesIt()
        ' Default instances from My.Forms are used, so the forms.Open read after the click is the
        ' same form the menu item showed.
        Dim forms = Global.Tulipcast.My.MyProject.Forms
        Dim main As Main = forms.Main
        Dim first As String = WritePage("first")
        Try
            main.Show()
            main.mnuFileOpen.PerformClick()
            Dim open As Open = forms.Open
            open.txtUrl.Text = first
            open.btnOk.PerformClick()
            ' OK both disposes the dialog and loads its address into the main window's browser.
            Assert.True(open.IsDisposed)
            Assert.Equal(File.ReadAllText(first), main.AxWebBrowser1.Document.documentElement.outerHTML)

            main.mnuFileOpen.PerformClick()
            open = forms.Open
            open.txtUrl.Text = WritePage("second")
            open.btnCancel.PerformClick()
            Assert.True(open.IsDisposed)
            ' Cancel disposes the dialog without loading anything, so the first page's text is
            ' still shown.
            Assert.Equal(File.ReadAllText(first), main.AxWebBrowser1.Document.documentElement.outerHTML)
        Finally
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpAboutShowsNameVersionAndCopyrightAndOkClosesIt()
        Using main As New Main()
            ' The About form opens from the menu even though main itself was never shown.
            main.mnuHelpAbout.PerformClick()
            Dim about As About = Global.Tulipcast.My.MyProject.Forms.About
            Assert.True(about.Visible)
            Assert.Equal("Tulipcast release 17", about.lblApplicationName.Text)
            Assert.Equal("Copyright (c) 2004-2006 YAMADA Taro", about.lblCopyright.Text)
            about.Button1.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub
End Class
