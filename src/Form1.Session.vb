' Runs a timed arithmetic drill. Form1_Load copies saved settings into the input boxes, writes a
' header to the RichTextBox1 log, lays out the panels and asks Button2 for the first problem.
' Button2 builds a problem from the limit in TextBox1 and the operators in TextBox2. Button1
' checks the typed answer, logs it as Rätt or Fel, recolors the log through Button3 and asks
' Button2 for the next problem. Each answer raises answerCount, and once Label27 equals the count
' in TextBox3, Label27_TextChanged ends the session and stops the timer that Button4 started from
' startTime.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.WindowState = FormWindowState.Maximized
            ' The single-argument Point takes X from the low 16 bits and Y from the high 16 bits,
            ' so a centered X below 32768 gives Y = 0. For example, a 1200-wide Panel1 and a
            ' 400-wide box give (400, 0), a box centered at the top edge.
            RichTextBox2.Location = New Point((Panel1.Width - RichTextBox2.Width) \ 2)
            ToolStripButton8.PerformClick()
            ToolStripButton4.PerformClick()
            RichTextBox1.ReadOnly = True
            ' Map, File and ".txt" are joined with no separator, so Map needs its own trailing
            ' backslash, which Button8 adds: a folder "D:\Drill\" and a file "log" give
            ' "D:\Drill\log.txt".
            ToolStripLabel6.Text = My.Settings.Map + My.Settings.File + ".txt"
            TextBox10.Text = My.Settings.Map
            TextBox11.Text = My.Settings.File
            TextBox8.Text = My.Settings.Namn
            TextBox9.Text = My.Settings.ar
            TextBox6.Text = My.Settings.Rakne
            TextBox7.Text = My.Settings.Tal
            ' TextBox1, TextBox2 and TextBox3 are the working copies read during the session
            ' (limit, operators and question count), mirrored from the editable TextBox7, TextBox6
            ' and TextBox5.
            TextBox1.Text = My.Settings.Tal
            TextBox5.Text = My.Settings.Fragor
            TextBox2.Text = TextBox6.Text
            TextBox3.Text = TextBox5.Text
            Label19.Visible = False
            Panel7.Dock = DockStyle.Bottom
            WebView22.Dock = DockStyle.Fill
            WebView22.Source = New Uri("https://vendor.example/count/annons.html")
            WebView23.Dock = DockStyle.Fill
            WebView23.Source = New Uri("https://vendor.example/count/kontakt.html")
            WebView24.Dock = DockStyle.Fill
            WebView24.Source = New Uri("https://vendor.example/count/annons1.html")
            WebView25.Dock = DockStyle.Fill
            WebView25.Source = New Uri("https://vendor.example/count/help.html")
            Panel10.Visible = False
            Panel10.Dock = DockStyle.Fill
            ' Panel2 is centered in a height 300 smaller, so it sits 150 pixels above the true
            ' center; Panel8 uses 350 more and sits 175 below it.
            Panel2.Location = New Point((Panel1.Width - Panel2.Width) \ 2, (Panel1.Height - 300 - Panel2.Height) \ 2)
            Panel3.Location = New Point((Panel1.Width - Panel3.Width) \ 2, (Panel1.Height - Panel3.Height) \ 2)
            Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
            Panel5.Location = New Point((Panel1.Width - Panel5.Width) \ 2, (Panel1.Height - Panel5.Height) \ 2)
            Panel6.Location = New Point((Panel1.Width - Panel6.Width) \ 2)
            Panel8.Location = New Point((Panel1.Width - Panel8.Width) \ 2, (Panel1.Height + 350 - Panel8.Height) \ 2)
            Panel9.Location = New Point((Panel1.Width - Panel9.Width) \ 2)
            WebView21.Dock = DockStyle.Fill
            WebView21.Source = New Uri("https://vendor.example/annons/annons.html")
            Panel2.Height = 140
            Panel3.Height = 250
            Panel4.Height = 240
            Panel5.Height = 180
            Panel9.Height = 24
            RichTextBox1.AppendText("Användare" + vbCrLf)
            RichTextBox1.AppendText(Label18.Text + ": " + DateString + vbCrLf)
            RichTextBox1.AppendText(Label14.Text + ": " + TextBox8.Text + vbCrLf)
            RichTextBox1.AppendText(Label15.Text + ": " + TextBox9.Text + vbCrLf)
            RichTextBox1.AppendText(Label13.Text + ": " + TextBox6.Text + vbCrLf)
            RichTextBox1.AppendText("Tal: " + TextBox7.Text + vbCrLf)
            RichTextBox1.AppendText(Label11.Text + ": " + TextBox5.Text + vbCrLf + vbCrLf)
            RichTextBox1.AppendText("Svar" + vbCrLf + vbCrLf)
            ' The working boxes are locked, so they only change when Button7 copies the settings
            ' boxes and restarts.
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            Panel4.Visible = False

            ' Or evaluates every operand. TextBox11 is not checked. With any required box empty,
            ' Panel4 comes to the top edge with the boxes grayed, so the settings can be filled in
            ' before anything else.
            If TextBox10.Text = String.Empty Or TextBox5.Text = String.Empty Or TextBox6.Text = String.Empty Or TextBox7.Text = String.Empty Then
                MsgBox("Textfälten måste innehålla någonting !", MsgBoxStyle.OkOnly, "ERROR Textfälten")
                TextBox10.BackColor = Color.LightGray
                TextBox5.BackColor = Color.LightGray
                TextBox6.BackColor = Color.LightGray
                TextBox7.BackColor = Color.LightGray
                Panel4.Visible = True
                Panel4.BringToFront()
                Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2)
            Else
                Panel4.SendToBack()
            End If
            ' The first problem is created whether or not the settings check passed.
            Button2.PerformClick()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the exact texts "1" to "4" are refused as a limit. Other text goes on to evaluation,
    ''' where the Catch absorbs any failure.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, e As EventArgs) Handles Button1.Click
        Try

            If {"1", "2", "3", "4"}.Contains(TextBox1.Text) Then
                MsgBox("För lågt nummer lägsta är 5 <!")
            Else
                Dim table As New DataTable
                ' DataTable.Compute evaluates the question text, e.g. "9-4" gives "5". Because
                ' operand order is random, "3-8" gives "-5".
                Label5.Text = table.Compute(Label1.Text + Label2.Text + Label3.Text, Nothing).ToString

                ' The typed answer must match the computed text exactly, with no numeric
                ' tolerance.
                If TextBox4.Text.ToUpper = Label5.Text Then
                    RichTextBox1.AppendText(Label6.Text + "=" + TextBox4.Text + " Rätt " + vbCrLf)

                Else
                    RichTextBox1.AppendText(Label6.Text + "=" + TextBox4.Text + " Fel  Rätt svar: " + Label5.Text + vbCrLf + "Där talet " + Label1.Text + " är täljaren talet, " + Label3.Text + " är nämnaren." + vbCrLf)

                End If

                If Button1.Text = "Start" Then
                End If
                Button1.Text = "Rätta"

                TextBox4.Text = ""
                TextBox4.Focus()

                RichTextBox1.SelectionStart = RichTextBox1.TextLength
                RichTextBox1.ScrollToCaret()
                ' The log line is appended before Button3 runs, so the new line gets its color.
                ' The next problem is created last.
                Button3.PerformClick()
                Button2.PerformClick()
            End If


            ' Sits outside the If, so a refused limit still counts as an answer. Setting Label27
            ' raises its TextChanged handler, which can end the session.
            Try
                answerCount += 1
                Label27.Text = answerCount

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a new problem. Only the first two distinct values become operands, so Label1 and
    ''' Label3 never match. With a limit of 2, Next(1, 2) can only give 1, the loop stops at one
    ''' value, and reading tal(1) throws into the Catch.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, e As EventArgs) Handles Button2.Click
        Try
            Dim operators As String = New String(TextBox2.Text.Where(Function(c) "+-*/".Contains(c)).ToArray())
            ' Shuffles the operator characters of TextBox2, passing over any other such as a space or
            ' comma, and keeps one of them as the operator.
            ' Random.Next(1, 2) always returns 1, so exactly one character is taken, and an empty
            ' TextBox2 gives an empty operator.
            Label2.Text = New String(operators.OrderBy(Function() prng.Next()).Take(prng.Next(1, 2)).ToArray())
            Dim tal As New List(Of Integer)
            Dim randomgen As New Random()
            Do
                ' The upper bound is exclusive, so values run from 1 to TextBox1 minus 1. The loop
                ' ends after three distinct values are found, or once every value in that range is
                ' drawn. Non-numeric text throws here, and so does a range with fewer than two
                ' values; the Catch below then leaves the previous problem on screen.
                Dim value As Integer = randomgen.Next(1, TextBox1.Text)
                If Not tal.Contains(value) Then tal.Add(value)
            Loop Until tal.Count = 3 OrElse tal.Count >= TextBox1.Text - 1
            Label1.Text = tal(0).ToString
            Label3.Text = tal(1).ToString
            ' Label6 holds the question text, e.g. "8*3", which Button1 writes into the log line.
            Label6.Text = Label1.Text + Label2.Text + Label3.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Try

            ' Label25 mirrors the question count.
            Label25.Text = TextBox3.Text

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, e As EventArgs) Handles Timer1.Tick

        Try
            Dim elapsed = Now - startTime
            ' Math.Floor(TotalHours) lets hours pass 23: 25 h 3 min 7 s shows as "25:03:07".
            Label10.Text = String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(elapsed.TotalHours), elapsed.Minutes, elapsed.Seconds)
            Label22.Text = String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(elapsed.TotalHours), elapsed.Minutes, elapsed.Seconds)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label25_Click(ByVal sender As Object, e As EventArgs) Handles Label25.Click

    End Sub

    Private Sub Label27_Click(ByVal sender As Object, e As EventArgs) Handles Label27.Click

    End Sub

    Private Sub Label27_TextChanged(ByVal sender As Object, e As EventArgs) Handles Label27.TextChanged
        Try
            ' This is a plain text comparison: a count of "20" matches after the twentieth answer,
            ' but "020" never matches. On a match it locks answering, shows Label19, stops the
            ' timer through Button5 and clicks Button10.
            If Label27.Text.ToUpper = TextBox3.Text Then
                Button1.Enabled = False
                Label19.Visible = True
                Button5.PerformClick()
                Button10.PerformClick()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button3_Click(ByVal sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Dim q As Integer = 0
            ' Reassigning Text drops all existing rich formatting, so each call recolors the whole
            ' log from plain text.
            RichTextBox1.Text = RichTextBox1.Text


            ' Find gives the next occurrence at or after q, which is then selected. Moving q one
            ' past that match lets the loop stop after the last occurrence.
            While q < RichTextBox1.Text.LastIndexOf("Fel") + 1
                ' Every "Fel" is colored red, e.g. in "3+4=6 Fel  Rätt svar: 7".
                RichTextBox1.Select(RichTextBox1.Find("Fel", q, RichTextBox1.TextLength, RichTextBoxFinds.None), 3)

                RichTextBox1.SelectionBackColor = Color.Transparent
                q = RichTextBox1.Text.IndexOf("Fel", q) + 1
                RichTextBox1.SelectionColor = Color.Red
            End While
            q = 0
            ' The same pass colors each "Rätt" green. That includes the "Rätt svar" inside
            ' wrong-answer lines, so those lines show both colors.
            While q < RichTextBox1.Text.LastIndexOf("Rätt") + 1
                RichTextBox1.Select(RichTextBox1.Find("Rätt", q, RichTextBox1.TextLength, RichTextBoxFinds.None), 4)

                RichTextBox1.SelectionBackColor = Color.Transparent
                q = RichTextBox1.Text.IndexOf("Rätt", q) + 1
                RichTextBox1.SelectionColor = Color.Green

            End While

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, e As EventArgs) Handles Button4.Click
        Try
            ' startTime is set before the timer starts, so the first tick already measures from
            ' this moment.
            startTime = Now
            Timer1.Start()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, e As EventArgs) Handles Button5.Click
        Try
            ' Stopping leaves Label10 and Label22 showing the final time.
            Timer1.Stop()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, e As EventArgs) Handles Button6.Click

        Try
            ' Closes and relaunches the application, so Form1_Load rebuilds every box from
            ' My.Settings.
            Application.Restart()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Panel4_Paint(ByVal sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub Button7_Click(ByVal sender As Object, e As EventArgs) Handles Button7.Click

        Try


            ' Tal must be a number of at least 10.
            If Not IsNumeric(TextBox7.Text) OrElse TextBox7.Text < 10 Then

                ' OrElse keeps non-numeric text away from the numeric comparison, and the minimum
                ' of 10 applies here, not the 5 checked in Button1.
                MsgBox("För lågt nummer lägsta är 10 <!")
            Else
                Panel4.SendToBack()
                Panel4.Location = New Point((Panel1.Width - Panel4.Width) \ 2, (Panel1.Height - Panel4.Height) \ 2)
                ' Reads the stored path before the assignments below change it. The restart at the
                ' end rebuilds the label from the new values.
                ToolStripLabel6.Text = My.Settings.Map + My.Settings.File + ".txt"
                My.Settings.Map = TextBox10.Text
                My.Settings.File = TextBox11.Text
                My.Settings.Namn = TextBox8.Text
                My.Settings.ar = TextBox9.Text
                My.Settings.Rakne = TextBox6.Text
                My.Settings.Tal = TextBox7.Text
                My.Settings.Fragor = TextBox5.Text
                TextBox1.Text = TextBox7.Text
                TextBox2.Text = TextBox6.Text
                TextBox3.Text = TextBox5.Text
                Button6.PerformClick()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, e As EventArgs) Handles Button8.Click

        Try
            Dim result As DialogResult
            Dim fbd As New FolderBrowserDialog
            fbd.ShowNewFolderButton = True
            result = fbd.ShowDialog()
            If result = DialogResult.OK Then
                ' The trailing backslash lets Map and File be joined directly elsewhere. Cancel
                ' leaves TextBox10 unchanged.
                TextBox10.Text = fbd.SelectedPath + "\"
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button9_Click(ByVal sender As Object, e As EventArgs) Handles Button9.Click
        Try
            Dim folderPath As String = TextBox10.Text
            Dim fileName As String = TextBox11.Text & ".txt"
            ' Path.Combine accepts a folder with or without a trailing backslash.
            Dim fullPath As String = Path.Combine(folderPath, fileName)

            ' AppendAllLines creates the file when it is missing. Otherwise each click appends
            ' another "Title#Code#" line.
            File.AppendAllLines(fullPath, New String() {"Title#" + "Code#"})

        Catch ex As Exception
            ' Unlike the other handlers, a failure here is reported, such as an empty or invalid
            ' folder.
            MsgBox("Filen kunde inte skapas: " & ex.Message, MsgBoxStyle.OkOnly, "ERROR Skapa")

        End Try
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub

    Private Sub Label25_TextChanged(ByVal sender As Object, e As EventArgs) Handles Label25.TextChanged

    End Sub

    Private Sub ToolStripLabel3_Click(ByVal sender As Object, e As EventArgs)

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As Object, e As EventArgs) Handles TextBox4.TextChanged

    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, e As KeyEventArgs) Handles TextBox4.KeyDown
        Try

            ' KeyData equals Keys.Enter only with no modifier held, so Shift+Enter does not submit
            ' an answer.
            If e.KeyData = Keys.Enter Then
                Button1.PerformClick()

            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub ToolStripLabel7_Click(ByVal sender As Object, e As EventArgs)

    End Sub

    Private Sub RichTextBox2_TextChanged(ByVal sender As Object, e As EventArgs)

    End Sub

End Class
