''' <summary>J1 to J7: the start, the practice session and its log.</summary>
Public Class SessionTests

    <Fact>
    Public Sub StartFillsSetupLogAndWebPanesAndShowsAProblem()
        Dim map = NewFolder()
        Using form = Start(map, "+-", "12", "5")
            ' Each setup field shows one stored setting, and the session fields copy Tal, Rakne
            ' and Fragor. Label25 shows the number of questions again.
            Assert.Equal({map, "facit", "Anna", "9", "+-", "12", "5"}, {form.TextBox10.Text, form.TextBox11.Text, form.TextBox8.Text, form.TextBox9.Text, form.TextBox6.Text, form.TextBox7.Text, form.TextBox5.Text})
            Assert.Equal({"12", "+-", "5", "5"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.Label25.Text})
            ' The log begins with a header of the user's details and DateString, followed by an
            ' empty Svar section.
            Assert.Equal("Användare" & vbLf & "Datum / Tid: " & DateString & vbLf & "Namn: Anna" & vbLf & "Ålder: 9" & vbLf &
                         "Räknesätt: +-" & vbLf & "Tal: 12" & vbLf & "Antal frågor: 5" & vbLf & vbLf & "Svar" & vbLf & vbLf, Log(form))
            ' Each of the five browsers starts on its own fixed page.
            Assert.Equal({"https://vendor.example/annons/annons.html", "https://vendor.example/count/annons.html", "https://vendor.example/count/kontakt.html", "https://vendor.example/count/annons1.html", "https://vendor.example/count/help.html"},
                         {form.WebView21.Source.AbsoluteUri, form.WebView22.Source.AbsoluteUri, form.WebView23.Source.AbsoluteUri, form.WebView24.Source.AbsoluteUri, form.WebView25.Source.AbsoluteUri})
            ' The first problem is already on screen when the form is shown: a number, one of the
            ' chosen operators, and a number.
            Assert.Matches("^\d+[+-]\d+$", form.Label6.Text)
            Assert.False(form.Panel4.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EmptySettingWarnsGreysTheFieldsAndShowsSetup()
        Dim form As Form1 = Nothing
        ' Only Map is empty, but all four of these fields are greyed, and the Setup panel is
        ' brought to the front.
        Dim message = MessageOf(Sub() form = Start(map:=""))
        Using form
            Assert.Equal("Textfälten måste innehålla någonting !", message)
            Assert.All({form.TextBox10, form.TextBox5, form.TextBox6, form.TextBox7}, Sub(box) Assert.Equal(Color.LightGray, box.BackColor))
            Assert.True(form.Panel4.Visible)
            Assert.Equal(0, form.Panel1.Controls.GetChildIndex(form.Panel4))
        End Using
    End Sub

    <Fact>
    Public Sub NewProblemTakesOneOperatorAndTwoDistinctNumbersBelowTal()
        Using form = Start(rakne:="+-*/", tal:="5")
            ' Forty draws with a Tal of 5 check that every operand lies between 1 and 4 and that
            ' the two operands always differ.
            For i = 1 To 40
                form.Button2.PerformClick()
                Assert.Contains(form.Label2.Text, {"+", "-", "*", "/"})
                Assert.InRange(CInt(form.Label1.Text), 1, 4)
                Assert.InRange(CInt(form.Label3.Text), 1, 4)
                Assert.NotEqual(form.Label1.Text, form.Label3.Text)
                Assert.Equal(form.Label1.Text & form.Label2.Text & form.Label3.Text, form.Label6.Text)
            Next
            ' A Tal of 3 leaves only 1 and 2 to draw, and the problem is made of them.
            form.Label6.Text = ""
            form.TextBox1.Text = "3"
            Dim worker As New Threading.Thread(Sub() form.Button2.PerformClick()) With {.IsBackground = True}
            worker.Start()
            Assert.True(worker.Join(5000), "Button2 never ends with Tal 3")
            Assert.Matches("^(1.2|2.1)$", form.Label6.Text)
            ' A Tal that is no number leaves the problem on screen.
            Dim shown = form.Label6.Text
            form.TextBox1.Text = "tio"
            form.Button2.PerformClick()
            Assert.Equal(shown, form.Label6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnswersAreLoggedRightOrWrongColouredAndCounted()
        Using form = Start(rakne:="*", tal:="12")
            Dim first = form.Label6.Text
            ' The right answer comes from the labels on screen, for example 7 and 8 give 56.
            Dim product = CInt(form.Label1.Text) * CInt(form.Label3.Text)
            form.TextBox4.Text = product.ToString()
            PressEnter(form.TextBox4)
            Assert.EndsWith(first & "=" & product & " Rätt " & vbLf, Log(form))
            ' A logged answer clears the entry box, and Label27 counts the answers given so far.
            Assert.Equal("", form.TextBox4.Text)
            Assert.Equal("1", form.Label27.Text)

            Dim a = form.Label1.Text, b = form.Label3.Text
            form.TextBox4.Text = "0"
            form.Button1.PerformClick()
            ' A wrong answer is logged with "Fel", the right result and a line naming both
            ' operands.
            Assert.EndsWith(a & "*" & b & "=0 Fel  Rätt svar: " & CInt(a) * CInt(b) & vbLf & "Där talet " & a & " är täljaren talet, " & b & " är nämnaren." & vbLf, Log(form))
            Assert.Equal("2", form.Label27.Text)

            Dim box = form.RichTextBox1
            ' The first "Rätt" is the verdict on the right answer and the last is the "Rätt svar:"
            ' in the wrong line, and both are green.
            box.Select(box.Text.IndexOf("Fel"), 3)
            Assert.Equal(Color.Red, box.SelectionColor)
            box.Select(box.Text.IndexOf("Rätt"), 4)
            Assert.Equal(Color.Green, box.SelectionColor)
            box.Select(box.Text.LastIndexOf("Rätt"), 4)
            Assert.Equal(Color.Green, box.SelectionColor)
        End Using
    End Sub

    <Fact>
    Public Sub AnswerRefusesTalBelowFive()
        Using form = Start()
            Dim before = Log(form)
            form.TextBox1.Text = "4"
            ' A Tal of 4 is refused with a message and adds nothing to the log.
            Assert.Equal("För lågt nummer lägsta är 5 <!", MessageOf(Sub() form.Button1.PerformClick()))
            Assert.Equal(before, Log(form))
        End Using
    End Sub

    <Fact>
    Public Sub LastAnswerEndsTheSessionStopsTheTimerAndSaves()
        Dim map = NewFolder()
        ' With Fragor at 2, the second answer ends the session. It disables answering, shows
        ' Label19, stops the timer and writes one file.
        Using form = Start(map, fragor:="2")
            form.Button4.PerformClick()
            For i = 1 To 2
                form.TextBox4.Text = "0"
                form.Button1.PerformClick()
            Next
            Assert.False(form.Button1.Enabled)
            Assert.True(form.Label19.Visible)
            Assert.False(form.Timer1.Enabled)
            ' NewFolder ends its paths with a backslash, which is an ordinary file name character
            ' on Linux, so it is trimmed off before the folder is listed.
            Assert.Single(Directory.GetFiles(map.TrimEnd("\"c)))
        End Using
    End Sub

    <Fact>
    Public Sub AutoSaveCountsTheErrorsAndWritesTheLogToMap()
        Dim map = NewFolder()
        ' The name in the log header holds "Fel" too, and is no error.
        Using form = Start(map, fragor:="5", namn:="Felix")
            For i = 1 To 2
                form.TextBox4.Text = "0"
                form.Button1.PerformClick()
            Next
            form.Button10.PerformClick()
            Assert.Equal("Facit Antal fel: 2 Av: 5", form.ToolStripLabel2.Text)
            Dim saved = Directory.GetFiles(map.TrimEnd("\"c)).Single()
            ' The saved file is named after the date and time, for example "2024-maj-03 14 h 05 m
            ' 7 s.txt".
            Assert.Matches("/\d{4}-\w+-\d{2} \d{2} h \d{2} m \d{1,2} s\.txt$", saved)
            Assert.Contains(vbLf & "Time: " & form.Label22.Text & vbLf & "Facit Antal fel: 2 Av: 5" & vbLf & vbLf & "Slut ( Du måste ladda om för att försätta. )" & vbLf & "Resultatet sparas automatiskt som: ", Log(form))
            ' The file holds the log plus one line break, compared with its carriage returns
            ' removed.
            Assert.Equal(Log(form) & vbLf, File.ReadAllText(saved).Replace(vbCr, ""))

            ' A folder written without the closing backslash still takes the file.
            Dim other = NewFolder().TrimEnd("\"c)
            form.TextBox10.Text = other
            form.Button10.PerformClick()
            Assert.Single(Directory.GetFiles(other))
            ' A folder that is not there is reported, not passed over.
            form.TextBox10.Text = Path.Combine(Temp, "saknas") & "\"
            Assert.StartsWith("Resultatet kunde inte sparas: ", MessageOf(Sub() form.Button10.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub TimerShowsTheElapsedTimeUntilStopped()
        Using form = Start()
            ' A click in the answer box starts the clock. After 1.3 seconds, both time labels read
            ' one second.
            Raise(form.TextBox4, "Click", EventArgs.Empty)
            Pump(1300)
            Assert.Equal("00:00:01", form.Label10.Text)
            Assert.Equal("00:00:01", form.Label22.Text)
            form.Button5.PerformClick()
            ' After Button5, another second passes with no change.
            Pump(1000)
            Assert.Equal("00:00:01", form.Label10.Text)
        End Using
    End Sub

End Class
