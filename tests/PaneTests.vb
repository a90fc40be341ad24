''' <summary>J14 to J19: the panes, the web pane and its browser, the help link, Prov and Admin.</summary>
Public Class PaneTests

    ''' <summary>
    ''' ToolStripButton9 is expected to undock Panel3 into Panel1's top right corner at a height of
    ''' 200, and ToolStripButton8 to dock it right again, so the bounds check needs only Panel1's
    ''' and Panel3's widths.
    ''' </summary>
    <Fact>
    Public Sub PaneButtonsDockEnlargeShrinkAndCentreTheirPanes()
        Using form = Start()
            form.ToolStripButton9.PerformClick()
            Assert.Equal(DockStyle.None, form.Panel3.Dock)
            Assert.Equal(New Rectangle(form.Panel1.Width - form.Panel3.Width, 0, form.Panel3.Width, 200), form.Panel3.Bounds)
            form.ToolStripButton8.PerformClick()
            Assert.Equal(DockStyle.Right, form.Panel3.Dock)

            form.ToolStripButton5.PerformClick()
            Assert.Equal(DockStyle.None, form.Panel6.Dock)
            Assert.Equal(Point.Empty, form.Panel6.Location)
            form.ToolStripButton4.PerformClick()
            Assert.Equal({DockStyle.Left, DockStyle.Fill}, {form.Panel6.Dock, form.RichTextBox3.Dock})

            form.ToolStripButton3.PerformClick()
            Assert.Equal(DockStyle.Fill, form.Panel5.Dock)
            form.ToolStripButton12.PerformClick()
            Assert.Equal(DockStyle.None, form.Panel5.Dock)
            ' Integer division centres the pane: with Panel1 at 800 by 600 and Panel5 at 300 by
            ' 200, the expected location is (250, 200).
            Assert.Equal(New Point((form.Panel1.Width - form.Panel5.Width) \ 2, (form.Panel1.Height - form.Panel5.Height) \ 2), form.Panel5.Location)

            ' Panel9 switches between 140 and 24 pixels high, and ToolStripButton16 must both
            ' enlarge it and hide the Setup panel that ToolStripButton10 has just shown.
            form.ToolStripButton13.PerformClick()
            Assert.Equal(140, form.Panel9.Height)
            form.ToolStripButton6.PerformClick()
            Assert.Equal(24, form.Panel9.Height)
            form.ToolStripButton10.PerformClick()
            form.ToolStripButton16.PerformClick()
            Assert.Equal(140, form.Panel9.Height)
            Assert.False(form.Panel4.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WebPaneOpensFillsAndClosesBackToTheAdPage()
        Using form = Start()
            form.ToolStripButton18.PerformClick()
            Assert.True(form.Panel10.Visible)
            ' Child index 0 is the front of Panel1's z-order, so the opened web pane covers the
            ' other panes.
            Assert.Equal(0, form.Panel1.Controls.GetChildIndex(form.Panel10))
            ' The dock is cleared first so that the Fill seen afterwards can only come from
            ' ToolStripButton15.
            form.Panel10.Dock = DockStyle.None
            form.ToolStripButton15.PerformClick()
            Assert.Equal(DockStyle.Fill, form.Panel10.Dock)
            ' The browser is moved off its start page so that closing the pane is seen to bring it
            ' back to the ad page.
            form.WebView24.Source = New Uri("http://www.example.se/")
            form.ToolStripButton14.PerformClick()
            Assert.False(form.Panel10.Visible)
            Assert.Equal("https://adhost.example/count/annons1.html", form.WebView24.Source.AbsoluteUri)
        End Using
    End Sub

    <Fact>
    Public Sub BrowserOpensAddressesAndWalksItsHistory()
        Using form = Start()
            form.ToolStripButton18.PerformClick()
            Dim box = form.ToolStripComboBox1
            For Each address In {"www.b.example", "https://a.example/", "www.b.example"}
                box.Text = address
                PressEnter(box.Control)
            Next
            Assert.Equal({"https://a.example/", "www.b.example"}, box.Items.Cast(Of Object)().Select(Function(item) item.ToString()))
            Assert.Equal("http://www.b.example/", form.ToolStripLabel5.Text)

            box.Text = "http://c.example/sida"
            form.ToolStripButton23.PerformClick()
            Assert.Equal("http://c.example/sida", form.ToolStripLabel5.Text)
            box.Text = "tal"
            form.ToolStripButton24.PerformClick()
            ' ToolStripButton24 treats the box text as a search term and puts it in the q
            ' parameter.
            Dim search = "https://www.google.se/search?q=tal"
            Assert.Equal(search, form.ToolStripLabel5.Text)
            form.ToolStripButton25.PerformClick()
            Assert.Equal("https://adhost.example/count/annons1.html", form.ToolStripLabel5.Text)

            ' The history now runs ad page, b, a, b, c, search, ad page, so two steps back from
            ' the ad page land on c, past the search page.
            form.ToolStripButton21.PerformClick()
            form.ToolStripButton21.PerformClick()
            Assert.Equal("http://c.example/sida", form.ToolStripLabel5.Text)
            form.ToolStripButton20.PerformClick()
            Assert.Equal(search, form.ToolStripLabel5.Text)
            form.ToolStripButton22.PerformClick()
            form.ToolStripButton19.PerformClick()
            ' The search page is expected on screen once ToolStripButton22 and ToolStripButton19
            ' have both been clicked.
            Assert.Equal(search, form.WebView24.Source.AbsoluteUri)
        End Using
    End Sub

    <Fact>
    Public Sub BrowserRefusesAnAddressWithoutSchemeOrWww()
        Using form = Start()
            ' Neither Enter nor ToolStripButton23 may navigate with the address "example.se",
            ' which has neither a scheme nor "www". The label keeps showing the page that was
            ' already open.
            Dim shown = form.WebView24.Source
            form.ToolStripComboBox1.Text = "example.se"
            PressEnter(form.ToolStripComboBox1.Control)
            form.ToolStripButton23.PerformClick()
            Assert.Equal(shown, form.WebView24.Source)
            Assert.Equal(shown.AbsoluteUri, form.ToolStripLabel5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpLinkOpensInTheDefaultHandler()
        ' A stand-in for xdg-open, the desktop's default handler, that writes down what it is given.
        Dim bin = NewFolder().TrimEnd("\"c)
        Dim opened = Path.Combine(bin, "opened.txt")
        ' The script writes its first argument to opened.txt, which lets the test read which link
        ' was passed on.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & opened & vbLf)
        Process.Start(New ProcessStartInfo("chmod", "+x " & Path.Combine(bin, "xdg-open")) With {.UseShellExecute = False}).WaitForExit()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first in PATH, with the colon separator, makes this script the
        ' xdg-open that is found.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & searchPath)
        Try
            Using form = Start()
                Const link = "https://vendor.example/count/help.html"
                Assert.Contains(link, form.RichTextBox3.Text)
                Raise(form.RichTextBox3, "LinkClicked", New LinkClickedEventArgs(link))
                Dim watch = Stopwatch.StartNew()
                ' The link opens in a separate process, so the test waits for it, for at most five
                ' seconds, and then waits a further 200 ms so that the script has finished
                ' writing.
                While Not File.Exists(opened) AndAlso watch.ElapsedMilliseconds < 5000
                    Pump(50)
                End While
                Pump(200)
                Assert.Equal(link, File.ReadAllText(opened).Trim())
            End Using
        Finally
            ' PATH is restored even when an assertion fails, so later tests see the normal search
            ' path.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

    <Fact>
    Public Sub ProvReadsTheTestIntoTheSessionFields()
        Dim test = Path.Combine(NewFolder().TrimEnd("\"c), "prov.txt")
        File.WriteAllLines(test, {"*", "20", "4"})
        Using form = Start()
            ' Prov is read from a file URI, and its three lines fill Rakne, Tal and the question
            ' count. Label25 repeats that count.
            Settings.prov = New Uri(test).AbsoluteUri
            form.ToolStripButton27.PerformClick()
            Assert.Equal({"*", "20", "4", "4"}, {form.TextBox2.Text, form.TextBox1.Text, form.TextBox3.Text, form.Label25.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ProvThatCannotBeReadLeavesTheFields()
        ' The fields start with known values, so the test can check that a file that is not there
        ' changes none of them.
        Using form = Start(rakne:="+", tal:="30", fragor:="6")
            Settings.prov = New Uri(Path.Combine(Temp, "saknas.txt")).AbsoluteUri
            form.ToolStripButton27.PerformClick()
            Assert.Equal({"+", "30", "6"}, {form.TextBox2.Text, form.TextBox1.Text, form.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub AdminOpensTheAdminWindow()
        Using form = Start()
            form.ToolStripButton28.PerformClick()
            ' Single also checks that exactly one Admin window is open. The Using block closes it
            ' before the main form closes.
            Using admin = Application.OpenForms.OfType(Of Form2)().Single()
                Assert.Equal("Admin", admin.Text)
                Assert.True(admin.Visible)
            End Using
        End Using
    End Sub

End Class
