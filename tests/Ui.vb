Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the settings, a Form1 shown as the program shows it, and modal windows
''' answered from a timer on the UI thread, as a user would answer them.
''' </summary>
Friend Module Ui

    ''' <summary>Every file a test writes, and the settings folder (XDG_DATA_HOME), lie below it.</summary>
    Friend ReadOnly Temp As String = MakeTemp()

    Private Function MakeTemp() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "count-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        Return folder
    End Function

    Friend ReadOnly Property Settings As Global.Count.My.MySettings
        Get
            Return Global.Count.My.MySettings.Default
        End Get
    End Property

    ''' <summary>A new empty folder, written as Setup writes Map: ending in "\".</summary>
    Friend Function NewFolder() As String
        Dim folder = Path.Combine(Temp, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder & "\"
    End Function

    ''' <summary>Stores the settings that Setup stores, then shows a Form1.</summary>
    Friend Function Start(Optional map As String = Nothing, Optional rakne As String = "+-*/", Optional tal As String = "99", Optional fragor As String = "5", Optional namn As String = "Anna") As Form1
        Settings.Map = If(map, NewFolder())
        Settings.File = "facit"
        Settings.Namn = namn
        Settings.ar = "9"
        Settings.Rakne = rakne
        Settings.Tal = tal
        Settings.Fragor = fragor
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>The log as text, with one line break between lines.</summary>
    Friend Function Log(form As Form1) As String
        Return form.RichTextBox1.Text.Replace(vbCr, "")
    End Function

    ''' <summary>Runs action and hands the first modal window that it opens to answer.</summary>
    Friend Sub WithDialog(action As Action, answer As Action(Of Form))
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If dialog IsNot Nothing Then
                        timer.Stop()
                        answer(dialog)
                    End If
                End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>Runs action and returns the text of the message box it shows, closed with OK.</summary>
    Friend Function MessageOf(action As Action) As String
        Dim message As String = Nothing
        WithDialog(action,
            Sub(box)
                message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                Press(box, "OK")
            End Sub)
        Return message
    End Function

    Friend Sub Press(window As Control, caption As String)
        Controls(window).OfType(Of Button)().First(Function(b) b.Text = caption).PerformClick()
    End Sub

    Friend Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Raises an event of a control as its user would, through its protected On method.</summary>
    Friend Sub Raise(target As Object, name As String, args As EventArgs)
        target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Friend Sub PressEnter(target As Control)
        Raise(target, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Lets the form's timers and messages run for the given time.</summary>
    Friend Sub Pump(milliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

End Module
