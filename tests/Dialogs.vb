Imports System.Reflection

''' <summary>Test helpers: answers the modal dialogs an action opens, and reads the explorer stand-in's log.</summary>
Friend Module Dialogs
    ''' <summary>
    ''' Runs the action and answers each modal dialog it opens, in turn, by clicking the button with
    ''' the given text; "=text" types the text into an input box and clicks OK. Returns the dialogs'
    ''' texts: a message box's message, an input box's prompt, another dialog's title.
    ''' </summary>
    Friend Function Answer(action As Action, ParamArray answers() As String) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                If f Is Nothing OrElse texts.Count >= answers.Length Then Return
                Dim msg As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                texts.Add(If(msg IsNot Nothing, CStr(msg.GetValue(f)), If(f.Controls.OfType(Of Label)().FirstOrDefault()?.Text, f.Text)))
                Dim ans As String = answers(texts.Count - 1)
                If ans.StartsWith("=") Then
                    f.Controls.OfType(Of TextBox)().First().Text = ans.Substring(1)
                    ans = "OK"
                End If
                f.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).
                    OfType(Of Button)().First(Function(b) b.Text = ans).PerformClick()
            End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>Puts the explorer stand-in on PATH with a fresh log, runs the action and returns what it opened.</summary>
    Friend Function Opened(action As Action, count As Integer) As List(Of String)
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim log As String = Path.GetTempFileName()
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(stubs) Then
            Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        action()
        Dim lines As New List(Of String)
        For i As Integer = 1 To 100
            lines = File.ReadAllLines(log).ToList()
            If lines.Count >= count Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return lines
    End Function

    ''' <summary>A new folder with files a.txt (2000 bytes) and b.log and a subfolder sub holding c.txt.</summary>
    Friend Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllBytes(Path.Combine(dir, "a.txt"), New Byte(1999) {})
        File.WriteAllText(Path.Combine(dir, "b.log"), "b")
        File.WriteAllText(Path.Combine(dir, "sub", "c.txt"), "c")
        Return dir
    End Function
End Module
