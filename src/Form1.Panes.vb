' Handlers behind Form1's buttons and toolbar. They finish a test run by counting " Fel " entries
' in the RichTextBox1 log, appending a summary and saving the log as a timestamped text file. They
' also rearrange panels by docking, hiding, resizing and centring them, and drive the embedded
' WebView24 browser from ToolStripComboBox1 and navigation buttons. Another handler downloads text
' from a settings address into textboxes. State passes only through controls: ToolStripLabel2
' carries the error count from Button11 to Button10, ToolStripComboBox1 holds the address text
' read by several buttons, and Panel1's size is the reference for every centring calculation.
Imports System.IO
Imports System.Net

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Ends a run: appends the time, the error summary and a closing notice to the log, scrolls to
    ''' the end, then writes the whole log to disk.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
  
        Try
            ' Runs the counting handler synchronously first, so ToolStripLabel2 holds a fresh
            ' count before it is copied into the log on the next lines.
            Button11.PerformClick()
            RichTextBox1.AppendText(Environment.NewLine & "Time: " & Label22.Text)
            RichTextBox1.AppendText(Environment.NewLine & ToolStripLabel2.Text & vbCrLf)
            RichTextBox1.AppendText(Environment.NewLine & "Slut ( Du måste ladda om för att försätta. )")
            ' The backslash-escaped h, m and s are written as literal letters, so the name reads
            ' hours, then h, minutes, then m, seconds, then s; seconds use s, so they are not
            ' zero-padded.
            RichTextBox1.AppendText(Environment.NewLine & "Resultatet sparas automatiskt som: " & Date.Now.ToString("yyyy-MMMM-dd HH \h mm \m s \s") & vbCrLf)
            Label19.Visible = True
            ' Moving the caret to the end and scrolling keeps the appended summary in view.
            RichTextBox1.SelectionStart = RichTextBox1.TextLength
            RichTextBox1.ScrollToCaret()


            ' The file goes into the folder in TextBox10, such as C:\Res\ or C:\Res.
            Using outputFile As StreamWriter = File.CreateText(Path.Combine(TextBox10.Text, Date.Now.ToString("yyyy-MMMM-dd HH \h mm \m s \s") & ".txt"))

                ' The saved text already includes the summary lines appended above;
                ' File.CreateText overwrites any existing file with the same name.
                outputFile.WriteLine(RichTextBox1.Text)
            End Using
        Catch ex As Exception
            ' Any failure in the block, such as a missing folder or an invalid path in TextBox10,
            ' ends here; log lines appended before the failure stay in RichTextBox1.
            MsgBox("Resultatet kunde inte sparas: " & ex.Message, MsgBoxStyle.OkOnly, "ERROR Spara")

        End Try

    End Sub

    ''' <summary>
    ''' Counts every " Fel " in the log, one for each wrong answer; a name such as Felix does not
    ''' count. Empty text gives 0.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Exceptions are swallowed, so the label keeps whatever it last showed.
        Try
            Dim position As Integer
            Dim errorCount As Long = 0
            position = 0
            Do
                ' InStr is 1-based and returns 0 when nothing is found; starting at position + 1
                ' resumes just after the previous match start. For "a Fel b Fel c" it finds 2,
                ' then 8, then 0, giving a count of 2.
                position = InStr(position + 1, RichTextBox1.Text, " Fel ")
                ' Any nonzero position converts to True here, so every match counts.
                If position Then
                    errorCount = errorCount + 1
                End If
                ' The label is rewritten on every pass, including the final one that finds
                ' nothing, so it always ends with the full count against the total in Label25.
                ToolStripLabel2.Text = "Facit Antal fel: " & errorCount & " Av: " & Label25.Text
            Loop Until position = 0
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripLabel2.Click

    End Sub

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged

    End Sub

    ''' <summary>
    ''' Clicking the folder box restores the standard window background, clearing any other colour
    ''' set on it; the TextBox6, TextBox7 and TextBox5 handlers below do the same on each text
    ''' change.
    ''' </summary>
    Private Sub TextBox10_Click(sender As Object, e As EventArgs) Handles TextBox10.Click
        Try
            TextBox10.BackColor = SystemColors.Window
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        Try
            TextBox6.BackColor = SystemColors.Window
        Catch ex As Exception
        End Try

    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        Try
            TextBox7.BackColor = SystemColors.Window
        Catch ex As Exception
        End Try

    End Sub
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged

        Try
            TextBox5.BackColor = SystemColors.Window
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' ToolStripButton3 also has the handler ToolStripButton3_Click_1, so both run on each click,
    ''' one moving Panel6 and the other filling with Panel5.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            Panel6.Location = New Point((Panel1.Width - Panel1.Width) \ 2)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Saves the log wherever the user chooses; a cancelled dialog writes nothing, and WriteAllText
    ''' replaces an existing file.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Try
            Dim dialog As New SaveFileDialog
            dialog.Filter = "TXT files (.txt) |*.txt"
            dialog.FilterIndex = 2
            dialog.RestoreDirectory = False

            If dialog.ShowDialog() = DialogResult.OK Then
                System.IO.File.WriteAllText(dialog.FileName, RichTextBox1.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        Try
            Panel6.Dock = DockStyle.None
            Panel6.Location = New Point((Panel1.Width - Panel1.Width) \ 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        Try
            Panel3.Dock = DockStyle.Right
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripLabel9_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Docks Panel3 to the right and raises Panel4 above its siblings so it is not hidden behind
    ''' them.
    ''' </summary>
    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        Try
            Panel3.Dock = DockStyle.Right
            Panel4.Visible = True
            Panel4.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        Try
            Panel3.Dock = DockStyle.None
            ' The packed Point takes the full width difference as x with y 0. For example, Panel1
            ' 800 wide and Panel3 300 wide gives (500, 0), which is flush right at the top.
            Panel3.Location = New Point(Panel1.Width - Panel3.Width)
            ' A fixed height of 200 is used once undocked, whatever Panel3's height was while
            ' docked.
            Panel3.Height = 200
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        Try
            Panel4.Visible = False
            ' Integer division centres Panel4 against Panel1's size. For Panel1 at 800 by 600 and
            ' Panel4 at 300 by 200, the result is (250, 200).
            Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label26_Click(sender As Object, e As EventArgs) Handles Label26.Click
    End Sub

    Private Sub RichTextBox3_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox3.TextChanged
    End Sub

    Private Sub RichTextBox3_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox3.LinkClicked
        Try
            ' On .NET 9, UseShellExecute must be True for a link to open in the default handler.
            ' Mono on Linux finds the default handler, xdg-open, that way but never starts it, so
            ' there xdg-open is started directly.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & e.LinkText & """") With {.UseShellExecute = False})
            Else
                Process.Start(New ProcessStartInfo(e.LinkText) With {.UseShellExecute = True})
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a mailto URI with TextBox2 as the subject and TextBox3 as the body, the same boxes
    ''' that ToolStripButton27 fills from downloaded text.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs)
        Try
            Dim addr As String = "support@mailhost.example"
            Dim subject As String = TextBox2.Text
            Dim body As String = TextBox3.Text

            Process.Start($"mailto:{addr}?subject={subject}&body={body}")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        Try
            Panel5.Dock = DockStyle.None
            ' Undocks Panel5 first, because a docked panel ignores Location; then it centres it
            ' with the same arithmetic used for Panel4.
            Panel5.Location = New Point((Panel1.Width - Panel5.Width) \ 2, (Panel1.Height - Panel5.Height) \ 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton3_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Try
            Panel5.Dock = DockStyle.Fill
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        Try
            ' Panel9 switches between 140, set here and by ToolStripButton16, and 24, set by
            ' ToolStripButton6, ToolStripButton17 and ToolStripButton18.
            Panel9.Height = 140
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        Try
            Panel9.Height = 24
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles ToolStripButton15.Click
        Try
            Panel10.Dock = DockStyle.Fill
        Catch ex As Exception
        End Try

    End Sub


    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        ' Hides Panel10 and points the browser back at its fixed start page.
        Panel10.SendToBack()
        Panel10.Visible = False
        WebView24.Source = New Uri("https://adhost.example/count/annons1.html")
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        Try
            RichTextBox3.Dock = DockStyle.Fill
            Panel6.Dock = DockStyle.Left
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        Try
            Panel9.Height = 140
            Panel4.Visible = False
            Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets Panel4 to hidden and centred, collapses Panel9, then shows Panel4 on top with Panel3
    ''' docked right, as ToolStripButton10 does.
    ''' </summary>
    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        Try
            Panel4.Visible = False
            Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
            Panel9.Height = 24
            Panel3.Dock = DockStyle.Right
            Panel4.Visible = True
            Panel4.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same reset as ToolStripButton17, but Panel10 is brought forward instead of Panel4.
    ''' </summary>
    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        Try
            Panel4.Visible = False
            Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
            Panel9.Height = 24
            Panel10.Visible = True
            Panel10.BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripComboBox1_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox1.Click
    End Sub

    Private Sub ToolStripComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ToolStripComboBox1.KeyDown
        Try
            ' KeyData includes modifier keys, so only Enter pressed on its own matches;
            ' Shift+Enter does nothing.
            If e.KeyData = Keys.Enter Then
                ToolStripComboBox1.Items.Add(ToolStripComboBox1.Text)
                ' Sorting makes the list alphabetical; the duplicate pass below compares every
                ' pair, so it does not rely on the sort.
                ToolStripComboBox1.Sorted = True
                For j As Short = 0 To ToolStripComboBox1.Items.Count - 2
                    ' Scanning i downward from the end means RemoveAt(i) only shifts items after
                    ' i, so indices still to be visited stay valid.
                    For i As Short = ToolStripComboBox1.Items.Count - 1 To j + 1 Step -1
                        If ToolStripComboBox1.Items.Item(j).ToString = ToolStripComboBox1.Items.Item(i).ToString Then ToolStripComboBox1.Items.RemoveAt(i)
                    Next i
                Next j
                If ToolStripComboBox1.Text.StartsWith("www.") Then
                    WebView24.Source = New Uri("http://" + ToolStripComboBox1.Text)
                ElseIf ToolStripComboBox1.Text.StartsWith("http://") Then
                    WebView24.Source = New Uri(ToolStripComboBox1.Text)
                ElseIf ToolStripComboBox1.Text.StartsWith("https://") Then
                    WebView24.Source = New Uri(ToolStripComboBox1.Text)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripButton23_Click(sender As Object, e As EventArgs) Handles ToolStripButton23.Click
        Try
            WebView24.Source = New Uri(ToolStripComboBox1.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton21_Click(sender As Object, e As EventArgs) Handles ToolStripButton21.Click
        Try
            WebView24.GoBack()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs) Handles ToolStripButton20.Click
        Try
            WebView24.GoForward()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton19_Click(sender As Object, e As EventArgs) Handles ToolStripButton19.Click
        Try

            WebView24.Reload()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton22_Click(sender As Object, e As EventArgs) Handles ToolStripButton22.Click
        Try
            WebView24.Stop()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton24_Click(sender As Object, e As EventArgs) Handles ToolStripButton24.Click
        Try
            ' EscapeDataString encodes the typed text for the query string, so "a b" is sent as
            ' "a%20b".
            WebView24.Source = New Uri("https://www.google.se/search?q=" + Uri.EscapeDataString(ToolStripComboBox1.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton25_Click(sender As Object, e As EventArgs) Handles ToolStripButton25.Click
        Try
            WebView24.Source = New Uri("https://adhost.example/count/annons1.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebView22_Click(sender As Object, e As EventArgs) Handles WebView22.Click
    End Sub

    Private Sub WebView24_Click(sender As Object, e As EventArgs) Handles WebView24.Click
    End Sub

    Private Sub WebView24_NavigationCompleted(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2NavigationCompletedEventArgs) Handles WebView24.NavigationCompleted
        Try
            ' After each completed navigation, including back, forward and reload, the label shows
            ' the page's full absolute address.
            ToolStripLabel5.Text = WebView24.Source.AbsoluteUri
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton27_Click(sender As Object, e As EventArgs) Handles ToolStripButton27.Click
        Try

            ' The download address comes from the application setting prov.
            Dim url As String = My.Settings.prov
            Using client As New WebClient(), reader As New StreamReader(client.OpenRead(url))
                RichTextBox2.Text = reader.ReadToEnd
            End Using
            ' The first three lines of the downloaded text go to TextBox2, TextBox1 and TextBox3.
            ' With fewer lines, Lines throws partway through; RichTextBox2 keeps the full text,
            ' and the boxes already filled keep their new values.
            TextBox2.Text = RichTextBox2.Lines(0)
            TextBox1.Text = RichTextBox2.Lines(1)
            TextBox3.Text = RichTextBox2.Lines(2)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ToolStripButton28_Click(sender As Object, e As EventArgs) Handles ToolStripButton28.Click
        Try
            ' A new Form2 is created on every click, so several can be open at once.
            Dim newForm = New Form2
            newForm.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles TextBox4.Click
        Try
            ' Clicking TextBox4 runs the Button4 click handler as if that button were pressed.
            Button4.PerformClick()
        Catch ex As Exception
        End Try

    End Sub
End Class
