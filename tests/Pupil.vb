''' <summary>
''' Runs the program's Form1 as a pupil would, in the process that a test starts: "start" shows it
''' and clicks Button2; "run" then clicks Button1 and types the answers that follow, in order, in
''' the question boxes ("ok" once they run out), and presses OK in every other dialog. Each state
''' and dialog is written as one line.
''' </summary>
Module Pupil
    Dim form As Form1
    Dim answers As Queue(Of String)
    Dim handled As Form

    Function Main(args As String()) As Integer
        answers = New Queue(Of String)(args.Skip(1))
        form = New Form1()
        form.Show()
        Console.WriteLine("START " & State())
        CType(Control("Button2"), Button).PerformClick()
        Console.WriteLine("BUTTON2 " & State())
        If args(0) <> "run" Then Return 0
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
        CType(Control("Button1"), Button).PerformClick()
        Return 1
    End Function

    Function Control(name As String) As Control
        Return form.Controls(name)
    End Function

    Function Text(name As String) As String
        Return Control(name).Text.Replace(vbCrLf, " / ")
    End Function

    Function State() As String
        Return String.Join(" | ", From name In {"Button1", "Button2", "Label9"}
                                  Select name & If(Control(name).Visible, "=" & Text(name), " hidden"))
    End Function

    Sub Answer(sender As Object, e As EventArgs)
        Dim dialog = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f IsNot handled AndAlso f.Visible)
        If dialog Is Nothing Then Return
        handled = dialog
        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Console.WriteLine(dialog.Text & " | " & If(message Is Nothing, "", message.GetValue(dialog)) & " | " &
                          String.Join(" | ", From name In {"Label2", "Label4", "Label5", "Label6", "Label7", "lbSchema1", "Label8"} Select name & "=" & Text(name)))
        Dim box = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
        If box IsNot Nothing Then box.Text = If(answers.Count > 0, answers.Dequeue(), "ok")
        dialog.AcceptButton.PerformClick()
    End Sub
End Module
