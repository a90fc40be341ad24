''' <summary>J8 and J10 to J13: saving the log, the Setup panel and its fields.</summary>
Public Class SetupTests

    <Fact>
    Public Sub SaveAsWritesTheLogToTheChosenFile()
        Using form = Start()
            Dim target = Path.Combine(NewFolder().TrimEnd("\"c), "kopia.txt")
            ' In the save dialog, the editable combo box takes the file name, and the file must
            ' then hold exactly the log text.
            WithDialog(Sub() form.ToolStripButton1.PerformClick(),
                Sub(dialog)
                    Controls(dialog).OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = target
                    Press(dialog, "Save")
                End Sub)
            Assert.Equal(form.RichTextBox1.Text, File.ReadAllText(target))
        End Using
    End Sub

    <Fact>
    Public Sub SaveSettingsStoresTheSetupFields()
        Using form = Start()
            form.ToolStripButton10.PerformClick()
            Dim map = NewFolder()
            form.TextBox10.Text = map
            form.TextBox11.Text = "prov"
            form.TextBox8.Text = "Bo"
            form.TextBox9.Text = "10"
            form.TextBox6.Text = "-"
            form.TextBox7.Text = "20"
            form.TextBox5.Text = "3"
            ' With no Button6 the restart that follows the storing is never reached.
            form.Button6 = Nothing
            ' Button7 stores all seven setup fields in the settings and copies Tal, Rakne and
            ' Fragor into the session fields.
            form.Button7.PerformClick()
            Assert.Equal({map, "prov", "Bo", "10", "-", "20", "3"}, {Settings.Map, Settings.File, Settings.Namn, Settings.ar, Settings.Rakne, Settings.Tal, Settings.Fragor})
            Assert.Equal({"20", "-", "3"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub SaveSettingsRefusesAOneCharacterTal()
        Using form = Start(tal:="99")
            form.ToolStripButton10.PerformClick()
            form.TextBox7.Text = "9"
            ' Tal must have at least two characters, so "9" is refused and the stored 99 stays.
            Assert.Equal("För lågt nummer lägsta är 10 <!", MessageOf(Sub() form.Button7.PerformClick()))
            Assert.Equal("99", Settings.Tal)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseFolderPutsTheFolderAndABackslashInMap()
        Using form = Start()
            form.ToolStripButton10.PerformClick()
            WithDialog(Sub() form.Button8.PerformClick(),
                Sub(dialog)
                    Dim tree = Controls(dialog).OfType(Of TreeView)().Single()
                    tree.SelectedNode = tree.Nodes(0) ' the desktop
                    Press(dialog, "OK")
                End Sub)
            ' Map gets the chosen folder with a backslash added, in the same form Setup uses.
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\", form.TextBox10.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreateFileAppendsAHeaderLineOnEachClick()
        Dim map = NewFolder()
        Using form = Start(map)
            form.ToolStripButton10.PerformClick()
            ' Each click appends the same header line to the file named by Settings.File with a
            ' .txt ending, so two clicks give two lines.
            form.Button9.PerformClick()
            form.Button9.PerformClick()
            Assert.Equal({"Title#Code#", "Title#Code#"}, File.ReadAllLines(Path.Combine(map.TrimEnd("\"c), "facit.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub SetupPanelOpensClosesAndItsGreyFieldsClear()
        Dim form As Form1 = Nothing
        MessageOf(Sub() form = Start(map:=""))
        Using form
            form.TextBox6.Text = "+"
            Raise(form.TextBox10, "Click", EventArgs.Empty)
            ' Typing in a grey field or clicking it turns it back to the window colour. TextBox7
            ' was left alone and stays grey.
            Assert.Equal({SystemColors.Window, SystemColors.Window, Color.LightGray}, {form.TextBox6.BackColor, form.TextBox10.BackColor, form.TextBox7.BackColor})

            form.ToolStripButton11.PerformClick()
            Assert.False(form.Panel4.Visible)
            ' Closing Setup also centres its hidden panel, by the same integer halving used for
            ' Panel5.
            Assert.Equal(New Point((form.Panel1.Width - form.Panel4.Width) \ 2, (form.Panel1.Height - form.Panel4.Height) \ 2), form.Panel4.Location)
            form.ToolStripButton10.PerformClick()
            Assert.True(form.Panel4.Visible)
            Assert.Equal(0, form.Panel1.Controls.GetChildIndex(form.Panel4))
            ' Opening Setup also docks Panel3 to the right.
            Assert.Equal(DockStyle.Right, form.Panel3.Dock)

            form.ToolStripButton11.PerformClick()
            form.Panel9.Height = 140
            ' ToolStripButton17 opens Setup as well, and shrinks Panel9 back to 24 pixels.
            form.ToolStripButton17.PerformClick()
            Assert.True(form.Panel4.Visible)
            Assert.Equal(0, form.Panel1.Controls.GetChildIndex(form.Panel4))
            Assert.Equal(24, form.Panel9.Height)
        End Using
    End Sub

End Class
