''' <summary>
''' One test a job of the program. Each runs Pupil in a child process, since the program ends with
''' End, and reads the lines it wrote and its exit code.
''' </summary>
Public Class FormTests

    Private Shared Function RunPupil(ParamArray args As String()) As (Code As Integer, Lines As String())
        ' This assembly's own path comes first so mono runs it, and Pupil's Main then sees only
        ' args; each argument is quoted so an empty answer still arrives as its own argument.
        Dim arguments = From a In {New Uri(Assembly.GetExecutingAssembly().CodeBase).LocalPath}.Concat(args) Select """" & a & """"
        Dim start As New ProcessStartInfo("mono", String.Join(" ", arguments)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using child = Process.Start(start)
            ' Reading starts before the wait so that a full output pipe cannot stall the child
            ' while the test waits for it to exit.
            Dim output = child.StandardOutput.ReadToEndAsync()
            Dim ended = child.WaitForExit(60000)
            ' A child still running after 60 seconds is killed before the assert fails, so no
            ' process is left behind.
            If Not ended Then child.Kill()
            Assert.True(ended, "the program did not end")
            ' Splitting on line feeds and dropping empty entries means a trailing newline adds no
            ' extra line.
            Return (child.ExitCode, output.Result.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Function

    ''' <summary>The dialogs after START, BUTTON2 and the first problem's text.</summary>
    Private Shared Function Questions(lines As String()) As String()
        ' The result's index 0 is the first question dialog.
        Return lines.Skip(3).ToArray()
    End Function

    Private Shared Function Title(line As String) As String
        ' Keeps the dialog title before the first " |", e.g. "domanda n. 1 | ..." gives "domanda
        ' n. 1"; a line without " |" makes Substring throw.
        Return line.Substring(0, line.IndexOf(" |"))
    End Function

    <Fact>
    Public Sub StartOpensInDemoForm()
        Dim run = RunPupil("start")
        Assert.Equal(0, run.Code)
        ' Text shown with line breaks appears here with " / " in their place.
        Assert.StartsWith("START Button1 hidden | Button2= QUESTO SOFTWARE E' IN FORMA /  DEMO ", run.Lines(0))
        Assert.EndsWith("| Label9 hidden", run.Lines(0))
    End Sub

    <Fact>
    Public Sub Button2ShowsTheLetterAndButton1()
        Dim run = RunPupil("start")
        Assert.StartsWith("BUTTON2 Button1=             PROGETTO DRAVOZO /  / TI PROPONGO UN PROBLEMA A TRE OPERAZIONI", run.Lines(1))
        Assert.Contains("| Button2 hidden | Label9=Caro Mario, /  sono Luca", run.Lines(1))
    End Sub

    <Fact>
    Public Sub Button1WalksThroughTheThreeProblemsInDemo()
        Dim run = RunPupil("run")
        ' Pupil's Main returns 1 after clicking Button1, so an exit code of 0 shows the program
        ' ended the process itself.
        Assert.Equal(0, run.Code)
        Assert.Contains("| LEGGI IL TESTO DEL PROBLEMA | Label2=Problema n. 1 /  / Il furgone ha trasportato 10   CASSE  il cui peso LORDO UNITARIO era di 35 kg.", run.Lines(2))
        Dim asked = run.Lines.Where(Function(l) l.StartsWith("domanda n. ")).ToArray()
        Assert.Equal(Enumerable.Range(1, 30).Select(Function(n) "domanda n. " & n), asked.Select(AddressOf Title))
        ' In demo mode each question shows its right answer; these ten belong to problem 1.
        Dim answers = {"X", "X", "250", "350", "250", "350", "-", "100", "X=(35*10)-(25*10)", "X=(35*10)-(25*10)"}
        For i = 0 To 9
            Assert.Contains("Ecco la risposta:  / " & answers(i) & " / PER USCIRE SCRIVI C", asked(i))
        Next
        Dim ends = run.Lines.Where(Function(l) l.Contains("| fine del problema |")).ToArray()
        ' Problem 1 worked through: 10 cases at 35 kg give 350 gross, 10 at 25 kg give 250, and
        ' 350 - 250 leaves the 100 net.
        Dim schemes = {"100    x   kg PESO NETTO  TOTALE / 350  y   kg PESO LORDO TOTALE / 250  z",
                       "200    x   kg PESO NETTO  TOTALE / 400  y   kg PESO LORDO TOTALE / 200  z",
                       "700    x   kg PESO NETTO  TOTALE / 1000  y   kg PESO LORDO TOTALE / 300  z"}
        Assert.Equal(3, ends.Length)
        For i = 0 To 2
            Assert.Contains("lbSchema1=" & schemes(i), ends(i))
        Next
        ' The dialog right after problem 1's end shows the whole solution in Label8.
        Dim complete = run.Lines(Array.IndexOf(run.Lines, ends(0)) + 1)
        Assert.Contains("Label8=Problema n. 1 /", complete)
        Assert.Contains("ESPRESSIONE x=(35*10)-(25*10) /  PERCORSO DEL RAGIONAMENTO RISOLUTIVO", complete)
        Assert.Contains("| FINE DEL LAVORO: ARRIVEDERCI  |", run.Lines.Last())
    End Sub

    <Fact>
    Public Sub BlankAnswerAsksAgainAndCEnds()
        Dim run = RunPupil("run", "", "C")
        Assert.Equal(0, run.Code)
        ' The blank answer brings back question 1, and "C" then ends, so only two questions
        ' appear.
        Assert.Equal({"domanda n. 1", "domanda n. 1"}, Questions(run.Lines).Select(AddressOf Title))
    End Sub

    <Fact>
    Public Sub ModeWordsSwitchDemoAndHelp()
        Dim run = RunPupil("run", "NO", "AIUTO", "x", "N", "X", "PROVA", "C")
        Dim asked = Questions(run.Lines)
        ' "NO" leaves demo, "AIUTO" shows the answer, and the lowercase "x" then scores 2. "N"
        ' asks question 2 again without scoring, "X" adds 10, and "PROVA" skips question 3 with
        ' the score unchanged.
        Assert.Equal({"domanda n. 1", "domanda n. 1", "domanda n. 1", "domanda n. 2", "domanda n. 2", "domanda n. 3", "domanda n. 4"}, asked.Select(AddressOf Title))
        Assert.Contains("Label7= DEMO: CLICCA PER CONTINUARE", asked(0))
        Assert.Contains("Label7= Per modalità DEMO scrivi 'PROVA'", asked(1))
        Assert.Contains("la risposta giusta è --> X /", asked(2))
        Assert.Contains("Label6= PUNTI 2     ERRORI N. 0", asked(3))
        Assert.Contains("Label7= Per modalità DEMO scrivi 'PROVA'", asked(4))
        Assert.Contains("Label6= PUNTI 12     ERRORI N. 0", asked(5))
        Assert.Contains("Label5= MODALITA' DEMO: /  RISPOSTA GIUSTA /  -->350 /", asked(6))
        Assert.Contains("Label6= PUNTI 12     ERRORI N. 0 | Label7= Per USCIRE dalla DEMO scrivi 'N'", asked(6))
    End Sub

    <Fact>
    Public Sub ScoringAfterNo()
        Dim run = RunPupil("run", "NO", "X", "bad", "bad", "bad", "C")
        Dim asked = Questions(run.Lines)
        ' "X" scores 10, and each "bad" keeps question 2 until the third, which moves on with the
        ' penalties taking the score from 10 to 0, -10 and -30.
        Assert.Equal({"domanda n. 1", "domanda n. 1", "domanda n. 2", "domanda n. 2", "domanda n. 2", "domanda n. 3"}, asked.Select(AddressOf Title))
        Assert.Contains("Label6= PUNTI 10     ERRORI N. 0", asked(2))
        Assert.Contains("Label4=Riprova", asked(3))
        Assert.Contains("Label6= PUNTI 0     ERRORI N. 1", asked(3))
        Assert.Contains("TUA RISPOSTA NON VALIDA -->  BAD", asked(3))
        Assert.Contains("Label6= PUNTI -10     ERRORI N. 2 | Label7=No, prova ancora. ERRORI 2 /  giusto  / X / ", asked(4))
        Assert.Contains("Label6= PUNTI -30     ERRORI N. 3", asked(5))
        ' After help and the right answer, "N" and a wrong answer still leave the run on question
        ' 2.
        Dim helped = Questions(RunPupil("run", "NO", "bad", "bad", "AIUTO", "X", "N", "bad", "C").Lines)
        Assert.Equal("domanda n. 2", Title(helped.Last()))
    End Sub
End Class
