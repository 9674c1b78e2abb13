' Runs a guided quiz on three word problems about gross, net and tare weight. Each problem is a
' 20-entry block of paroleProblema1, selected by the offset giri (0, 20, 40) and by the index
' problema (0, 1, 2). Button1_Click loops over the problems: it shows the text, lays out three
' schema labels, then calls domande, which asks each sub-question through ControllaRisposta and
' writes solved numbers into the schema. ControllaRisposta blocks on an InputBox, handles the mode
' keywords and updates the shared fields PUNTI, ERRORE and dom. Form1_Load sets web, which forces
' demo mode, so answers are shown and any input advances.
Option Explicit On

Public Class Form1
    ''' <summary>
    ''' Holds three 20-entry problem blocks in the same positions as paroleProblema1, with the net
    ''' and tare roles swapped in the labels, followed by the same six operation entries.
    ''' </summary>
    Dim paroleProblema2 As New List(Of String) From {
        "x   kg PESO TARA TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO NETTO TOTALE",
        "y    kg PESO LORDO   ",
        "35    kg PESO LORDO / CASSA ",
        "10   CASSE ",
        "z   kg PESO NETTO  ",
        "25    kg PESO NETTO/ CASSA",
        "10  CASSE",
        "250",
        "350",
        "100",
        "x=(35*10)-(25*10)",
        "25 e 10",
        "35 e 10",
        "350 e 250",
        "10",
        "25",
        "10",
        "35",
        "x   kg PESO TARA TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO NETTO TOTALE",
        "y   kg PESO LORDO / SACCO",
        "40   kg  PESO LORDO ",
        "10  SACCHI",
        "z   kg PESO NETTO ",
        "20   kg PESO NETTO / SACCO",
        "10  SACCHI",
        "200",
        "400",
        "200",
        "x=(40*10)-(20*10)",
        "20 e 10",
        "40 e 10",
        "400  e 200",
        "10",
        "20",
        "10",
        "40",
        "x   kg PESO TARA TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO NETTO TOTALE",
        "y   kg PESO LORDO ",
        "100   kg PESO LORDO / CONFEZIONE",
        "10  CONFEZIONI",
        "z   kg PESO NETTO ",
        "30   kg PESO NETTO / CONFEZIONE",
        "10   CONFEZIONI",
        "300",
        "1000",
        "700",
        "x=(100*10)-(30*10)",
        "10 e 30",
        "10 e 100",
        "1000 e 300",
        "10",
        "30",
        "10",
        "100",
        "DIVISIONE",
        "DIVISIONE",
        "SOTTRAZIONE",
        "X",
        "X",
        "-"
    }
    Sub New()


        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione
        ' dopo la chiamata a InitializeComponent().


    End Sub
    ''' <summary>
    ''' Each 20-entry block is laid out by offset: 0-2 are the unknowns x, y, z; 3-5 the gross
    ''' group; 6-8 the tare group; 9, 10, 11 the tare, gross and net totals; 12 the expression;
    ''' 13-15 the operand pairs; 16-19 count, tare per unit, count, gross per unit. For the first
    ''' block 25*10=250 and 35*10=350, so 350-250 gives the net of 100. Entries 60-65 follow the
    ''' last block, and domande reads the operator answers at 63, 64 and 65.
    ''' </summary>
    Dim paroleProblema1 As New List(Of String) From {
        "x   kg PESO NETTO  TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO TARA TOTALE",
        "y    kg PESO LORDO ",
        "35    kg PESO LORDO / CASSA ",
        "10   CASSE ",
        "z   kg PESO TARA ",
        "25    kg PESO TARA / CASSA ",
        "10  CASSE",
        "250",
        "350",
        "100",
        "x=(35*10)-(25*10)",
        "25 e 10",
        "35 e 10",
        "350 e 250",
        "10",
        "25",
        "10",
        "35",
        "x   kg PESO NETTO  TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO TARA TOTALE",
        "y   kg PESO LORDO ",
        "40   kg  PESO LORDO / SACCO",
        "10  SACCHI",
        "z   kg PESO TARA ",
        "20   kg PESO TARA / SACCO",
        "10  SACCHI",
        "200",
        "400",
        "200",
        "x=(40*10)-(20*10)",
        "20 e 10",
        "40 e 10",
        "400  e 200",
        "10",
        "20",
        "10",
        "40",
        "x   kg PESO NETTO  TOTALE",
        "y   kg PESO LORDO TOTALE",
        "z   kg PESO TARA TOTALE",
        "y   kg PESO LORDO ",
        "100   kg PESO LORDO / CONFEZIONE",
        "10  CONFEZIONI",
        "z   kg PESO TARA ",
        "30   kg PESO TARA / CONFEZIONE",
        "10   CONFEZIONI",
        "300",
        "1000",
        "700",
        "x=(100*10)-(30*10)",
        "10 e 30",
        "10 e 100",
        "1000 e 300",
        "10",
        "30",
        "10",
        "100",
        "DIVISIONE",
        "DIVISIONE",
        "SOTTRAZIONE",
        "X",
        "X",
        "-"
    }

    Dim questoProb As String
    Dim DATIPRO As String
    ''' <summary>
    ''' parolaICS, parolaIPSILON and parolaZETA each hold one label per problem and are indexed by
    ''' problema, so their three entries match the three blocks; Button1_Click ends the app before
    ''' problema could reach 3 here.
    ''' </summary>
    Dim parolaICS As New List(Of String) From {
        " kg PESO NETTO TOTALE ",
        " kg PESO NETTO TOTALE",
        " kg PESO NETTO TOTALE"
    }
    Dim parolaIPSILON As New List(Of String) From {
        " kg PESO LORDO TOTALE",
        "kg PESO LORDO TOTALE ",
        "kg PESO LORDO TOTALE"
    }
    Dim parolaZETA As New List(Of String) From {
        "kg PESO TARA TOTALE",
        "kg PESO TARA TOTALE",
        "kg PESO TARA "
    }
    Dim domandaProblema As String = " spesa unitaria?"
    Dim NUMY As String
    Dim unicoSchema As String
    Dim NUMZ As String
    Dim testopro As String
    Dim problema As Integer = 0
    Dim completo As String
    ''' <summary>
    ''' giri is the start of the current block in paroleProblema1; it grows by 20 after each
    ''' problem, so it stays equal to 20 times problema.
    ''' </summary>
    Dim giri As Integer = 0
    Dim testoProblema As String
    Dim NumLista As Integer
    Dim NONSCRIVO As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With web set to 1 the demo branch below runs: Button1 stays hidden until Button2 is
        ' clicked, and prova=1 puts ControllaRisposta in demo mode.
        web = 1

        If web = 0 Then
            Button2.Visible = False
        End If
        If web = 1 Then
            Button1.Visible = False
            Label9.Visible = False
            prova = 1
            Button2.Text = " QUESTO SOFTWARE E' IN FORMA" + vbCrLf + _
                            " DEMO " + vbCrLf + _
                            "PER AVERE IL SW INTERATTIVO CONTATTARE" + vbCrLf + _
                            " MARIO ROSSI" + vbCrLf + _
                            "autore@problemi.example" + vbCrLf + _
                            "IN QUESTA FORMA E' COMUNQUE " + vbCrLf + _
                            "ESPLORABILE" + vbCrLf + _
                            "E ANCHE UTILIZZABILE NELLA LEZIONE" + vbCrLf + _
                            "CON LIM O PROIETTORE"

        End If

        ' Label9 holds a sample message, shown when Button2 is clicked and again when the last
        ' problem ends.
        Label9.Text = "Caro Mario," + vbCrLf + _
            " sono Luca, oggi mi sono molto divertito perché i problemi " + vbCrLf + _
            " a 3 OPERAZIONI  sono intriganti, " + vbCrLf + _
            "  mi sono un po' annoiato nel lavoro successivo " + vbCrLf + _
             " perché i dati li dava il computer. " + vbCrLf + _
            "La battaglia navale è stata divertentissima. Grazie" + vbCrLf + _
            "(classe V elementare)"

    End Sub


    ''' <summary>
    ''' Runs all remaining problems inside one click, with the modal MsgBox and InputBox calls
    ''' pausing the loop; it leaves only through End once problema passes 2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Do
            Label4.Visible = False
            Label9.Visible = False
            Label2.Visible = True
            questoProb = "Problema n. " & (problema + 1)
            ' With giri=0 this reads entry 5 (10 cases), entry 19 (35 kg gross per unit) and entry
            ' 17 (25 kg tare per unit).
            testopro = "Il furgone ha trasportato " + paroleProblema1(5 + giri) + " il cui peso LORDO UNITARIO era di " + paroleProblema1(19 + giri) + " kg. " + vbCrLf + " Il peso TARA UNITARIO era di " + paroleProblema1(17 + giri) + " kg. " + vbCrLf + "Numero di " + parolaICS(problema) + "?"
            DATIPRO = "                      DATI DEL PROBLEMA" + vbCrLf + paroleProblema1(8 + giri) + vbCrLf + paroleProblema1(7 + giri) + vbCrLf + paroleProblema1(4 + giri) + vbCrLf + paroleProblema1(0 + giri)
            Label2.Text = questoProb + vbCrLf + vbCrLf + testopro + vbCrLf + DATIPRO
            Label3.Visible = False
            Button1.Visible = False
            MsgBox("LEGGI IL TESTO DEL PROBLEMA", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Information)

            Label2.Visible = False
            lbSchema2.Visible = True
            lbSchema1.Visible = True
            lbSchema3.Visible = True
            ' The three schema labels start as the raw unknown groups, entries 0-2, 3-5 and 6-8;
            ' domande rewrites them as answers arrive.
            lbSchema1.Text = paroleProblema1(0 + giri) + vbCrLf + paroleProblema1(1 + giri) + vbCrLf + paroleProblema1(2 + giri)
            lbSchema2.Text = paroleProblema1(3 + giri) + vbCrLf + paroleProblema1(4 + giri) + vbCrLf + paroleProblema1(5 + giri)
            lbSchema3.Text = paroleProblema1(6 + giri) + vbCrLf + paroleProblema1(7 + giri) + vbCrLf + paroleProblema1(8 + giri)
            ' unicoSchema keeps this unsolved layout, captured before domande changes the labels,
            ' for the summary shown later in Label8.
            unicoSchema = vbCrLf + vbCrLf + lbSchema1.Text
            unicoSchema = unicoSchema + vbCrLf + vbCrLf + lbSchema2.Text
            unicoSchema = unicoSchema + vbCrLf + vbCrLf + lbSchema3.Text

            Label3.Visible = True

            Label7.Visible = True
            Label6.Visible = True
            Button1.Visible = False

            Label3.Text = titolo + vbCrLf + "NUMERO  DI  " + parolaICS(problema) + "?"




            domande()
            ' This is incremented only after domande, so parolaICS, parolaZETA and parolaIPSILON
            ' see the current problem during its questions.
            problema = problema + 1
            MsgBox("fine del problema")
            Label3.Visible = False
            pulisci()



            Label3.Visible = False
            Label2.Visible = False
            Label1.Visible = False
            Label4.Visible = False


            Label8.Visible = True
            ' Label2 still holds the problem text and data set at the top of the loop, so Label8
            ' repeats them before the expression and the reasoning path.
            Label8.Text = Label2.Text
            With Label8
                .Text = .Text + "                               ESPRESSIONE " + paroleProblema1(12 + giri) + vbCrLf + " PERCORSO DEL RAGIONAMENTO RISOLUTIVO" + unicoSchema



            End With

            ' This only pauses until the user dismisses it; the value stored in risposta is not
            ' checked here.
            risposta = InputBox("Ecco il PROBLEMA COMPLETO " + vbCrLf + " ALTRO PROBLEMA CLICCA", DefaultResponse:="NON SCRIVERE", XPos:=Me.Left + Me.Width / 3 + 250, YPos:=Me.Top + 400)

            ' After the third problem problema is 3, so End closes the app here; otherwise the
            ' labels are restored and giri moves to the next block.
            If problema > 2 Then
                Label8.Visible = False
                Label9.Visible = True
                MsgBox("FINE DEL LAVORO: ARRIVEDERCI ")
                End
            End If
            Label3.Visible = True

            Label1.Visible = True
            Label2.Visible = True
            Label4.Visible = False
            Label8.Visible = False
            giri = giri + 20
        Loop
    End Sub

    ''' <summary>
    ''' Field initializers run in declaration order, so these reads work only because
    ''' paroleProblema1 is declared and filled earlier in the class.
    ''' </summary>
    Dim parolaUno As String = paroleProblema1(0)
    Dim parolaDue As String = paroleProblema1(1)
    Dim parolaTre As String = paroleProblema1(2)
    Dim parolaQua As String = paroleProblema1(3)
    Dim parolaCin As String = paroleProblema1(4)
    Dim parolaSEI As String = paroleProblema1(5)
    Dim parolaSETTE As String = paroleProblema1(6)
    Dim parolaOTTO As String = paroleProblema1(7)
    Dim parolaNOVE As String = paroleProblema1(8)
    Dim parolaAssegnata As String = parolaCin
    Dim parolaChiave As String = " "
    Dim POSIZIONEdiy As String = "lab1"
    Dim parolaSEGNO1 As String = "PER"
    Dim parolaSEGNO2 As String = "più"

    Dim NARCISIVA As Integer
    Dim OPERAZIONE1 As String = "MOLTIPLICAZIONE"
    Dim OPERAZIONE2 As String = "ADDIZIONE"
    Dim problemUno As String
    Dim problemDue As String
    Dim problemTre As String
    Dim problemQUa As String

    Dim saltaDomande As String = "vero"

    Dim inversoSegno1 As String = ":"
    Dim inversoSegno2 As String = "-"
    Dim segnoUguale As String = "="

    Dim comunicazione As String

    Dim giusto3 As String
    Dim giusto As String
    Dim giusto2 As String

    Dim AIUTO As Integer

    Dim assegno As Integer
    Dim PUNTI As Integer
    Dim risposta As String
    Dim NumeroEstratto2 As Integer

    Dim NumeroEstratto As Integer
    Dim NumeroEstratto3 As Integer

    Dim numx As Integer
    Dim quesito As String
    Dim NomeUtente As Integer
    Dim ERRORE As Integer

    Dim ERRORElocale As Integer

    Dim dom As Integer
    Dim numLab1 As Integer
    Dim numLab3 As Integer
    Dim numLab5 As Integer
    Dim numLab9 As Integer
    Dim numLab11 As Integer
    Dim numLab13 As Integer

    Dim prova As Integer = 0

    Dim numProblema As String = "PROBLEMA NUMERO 1"
    Dim titolo As String = "DOMANDA FINALE DEL PROBLEMA: "
    Dim OPERAZIONI As String = " In questo problema ci sono una "

    Dim oraInizio As Integer
    Dim oraFine As Integer
    Dim oraDiff As Integer
    Dim web As Integer

    Dim problemi As Integer = 0


    ''' <summary>
    ''' Asks the sub-questions of the current problem in a fixed order, setting giusto before each
    ''' ControllaRisposta call; after each numeric answer it writes the solved value into the
    ''' matching schema label, so the order of the steps is the order in which the schema fills in.
    ''' </summary>
    Sub domande()
        giusto = paroleProblema1(63)

        quesito = "operazione con " + paroleProblema1(13 + giri) + vbCrLf + _
                    "(+ - x : ) ?"
        ControllaRisposta()


        giusto = paroleProblema1(64)
        quesito = "operazione con " + paroleProblema1(14 + giri) + vbCrLf + _
                    "(+ - x : ) ? "
        ControllaRisposta()

        giusto = paroleProblema1(9 + giri)
        ' For the first block this asks the result of '25X10', and the expected answer is entry 9,
        ' which is 250.
        quesito = "risultato di " + paroleProblema1(17 + giri) + paroleProblema1(63) + paroleProblema1(16 + giri)
        ControllaRisposta()
        lbSchema3.Text = paroleProblema1(9 + giri) + "  " + paroleProblema1(6 + giri) + vbCrLf + paroleProblema1(7 + giri) + vbCrLf + paroleProblema1(8 + giri)

        giusto = paroleProblema1(10 + giri)
        quesito = "risultato di " + paroleProblema1(19 + giri) + paroleProblema1(64) + paroleProblema1(18 + giri)
        ControllaRisposta()
        lbSchema2.Text = giusto + "  " + paroleProblema1(3 + giri) + vbCrLf + paroleProblema1(4 + giri) + vbCrLf + paroleProblema1(5 + giri)
        ' NUMZ and NUMY keep the tare and gross totals, so later rewrites of lbSchema1 can show
        ' both after giusto has moved on.
        giusto = paroleProblema1(9 + giri)
        NUMZ = giusto
        quesito = "NUMERO DI  " + parolaZETA(problema)
        ControllaRisposta()
        lbSchema1.Text = paroleProblema1(0 + giri) + vbCrLf + paroleProblema1(1 + giri) + vbCrLf + paroleProblema1(9 + giri) + "  " + paroleProblema1(2 + giri)


        giusto = paroleProblema1(10 + giri)
        NUMY = giusto
        quesito = "NUMERO DI  " + parolaIPSILON(problema)
        ControllaRisposta()
        lbSchema1.Text = paroleProblema1(0 + giri) + vbCrLf + paroleProblema1(10 + giri) + "  " + paroleProblema1(1 + giri) + vbCrLf + NUMZ + "  " + paroleProblema1(2 + giri)


        ' Entry 65 is '-', the operator for the pair of gross and tare totals, for example '350 e
        ' 250'.
        giusto = paroleProblema1(65)
        quesito = "operazione con " + paroleProblema1(15 + giri) + vbCrLf + _
                    "(+ - x : ) ? "
        ControllaRisposta()

        ' Assigning the text to the Integer numx converts it, for example '100' to 100, which is
        ' then printed back in lbSchema1.
        giusto = paroleProblema1(11 + giri)
        'x=y -z
        numx = giusto
        quesito = "NUMERO DI  " + parolaICS(problema)
        ControllaRisposta()
        lbSchema1.Text = numx.ToString + "    " + paroleProblema1(0 + giri) + vbCrLf + paroleProblema1(10 + giri) + "  " + paroleProblema1(1 + giri) + vbCrLf + NUMZ + "  " + paroleProblema1(2 + giri)


        ' The last two questions both expect the stored expression; since both sides are
        ' uppercased, 'x=(35*10)-(25*10)' is matched as 'X=(35*10)-(25*10)'.
        giusto = paroleProblema1(12 + giri)
        quesito = "copia l'espressione   " + vbCrLf + paroleProblema1(12 + giri)
        ControllaRisposta()


        giusto = paroleProblema1(12 + giri)
        quesito = "GIUSTO ! Prova a" + vbCrLf + "riscrivere l'espressione"
        ControllaRisposta()

    End Sub

    ''' <summary>
    ''' Shows quesito, reads one answer and compares it with giusto; it returns when the answer is
    ''' right, when demo mode is on, or after the third wrong try, so domande always moves on to its
    ''' next question. Labels 110 and 120 let mode changes redraw the prompt and let empty input
    ''' re-ask, without counting a new question.
    ''' </summary>
    Private Sub ControllaRisposta()
100:
        Label7.BackColor = Color.Azure
        Label4.Visible = False
        Label1.Visible = True
        Label6.Visible = True
        Label7.Visible = True

        Label6.Text = " PUNTI " + PUNTI.ToString + "     ERRORI N. " + ERRORE.ToString
        Label5.Visible = False
        ' dom counts the questions asked, and its parity alternates Label7's colour between beige
        ' and chartreuse.
        dom = dom + 1
        ' ERRORElocale is reset only here, not at 110 or 120, so retries of the same question keep
        ' adding to it.
        ERRORElocale = 0
        If dom Mod 2 = 0 Then
            Label7.BackColor = Color.Beige
        Else
            Label7.BackColor = Color.Chartreuse
        End If
        ' giusto is uppercased because risposta is uppercased after input, which makes the
        ' comparison case-insensitive.
        giusto = giusto.ToUpper()

110:
        Label1.Text = "DOMANDE N. " + dom.ToString
        If prova = 1 Then
            Label5.Text = " MODALITA' DEMO:" + vbCrLf + " RISPOSTA GIUSTA" + vbCrLf + " -->" + giusto + vbCrLf + " Leggi e batti invio o clic"
        End If
        If AIUTO = 1 Then
            Label5.Text = " MODALITA' AIUTO: RISPOSTA GIUSTA --> " + giusto + vbCrLf + "COPIA LA RISPOSTA      ERRORI N. " + ERRORE.ToString
        End If
        quesito = quesito.ToUpper()
        If NONSCRIVO = 1 Then
            Label5.Visible = False

        End If
        If assegno = 1 Then
            Label7.Text = " batti solo invio "

        End If

        Label7.Text = " Per modalità DEMO scrivi 'PROVA'" + vbCrLf + _
           " per aiuto scrivi 'AIUTO' " + vbCrLf + _
           "Ecco la domanda: " + vbCrLf + vbCrLf + "" + quesito.ToUpper() + vbCrLf + vbCrLf + "PER USCIRE SCRIVI C"
        If prova = 1 Then
            Label7.Text = " Per USCIRE dalla DEMO scrivi 'N'" + vbCrLf + _
               "Ecco la domanda: " + vbCrLf + vbCrLf + "" + quesito.ToUpper() + vbCrLf + vbCrLf + "PER USCIRE SCRIVI C"
        End If
        If AIUTO = 1 Then
            Label7.Text = " Per USCIRE da AIUTO scrivi 'N'" + vbCrLf + _
               "Ecco la domanda: " + vbCrLf + "" + quesito.ToUpper() + vbCrLf + "la risposta giusta è --> " + giusto + vbCrLf + "PER USCIRE SCRIVI C"
        End If
        ' While web is 1 this branch runs last, so it overwrites Label7 with the answer and sets
        ' prova back to 1 on every redraw, even after 'N' or 'AIUTO' cleared it; only 'NO' clears
        ' web.
        If web = 1 Then
            Label7.Text = " DEMO: CLICCA PER CONTINUARE " + vbCrLf + _
               "Ecco la domanda: " + vbCrLf + vbCrLf + "" + quesito.ToUpper() + vbCrLf + vbCrLf + "Ecco la risposta: " + vbCrLf + giusto + vbCrLf + "PER USCIRE SCRIVI C"
            prova = 1
            Label6.Visible = False
        End If

120:
        ' InputBox returns an empty string when cancelled, and the check below turns that into a
        ' new prompt.
        risposta = InputBox(" ECCO LA DOMANDA -->" + vbCrLf + vbCrLf + quesito + vbCrLf + vbCrLf + "SCRIVI  C  PER USCIRE", "domanda n. " & dom, "Scrivi qui", XPos:=Me.Left + Me.Width / 3 + 250, YPos:=Me.Top + 400)
        risposta = risposta.ToUpper()
        ' From here on a runtime error jumps back to 110 and redraws the prompt.
        On Error GoTo 110
        If risposta = "" Then
            GoTo 120
        End If

        If risposta = "C" Then
            End
        End If

        ' 'PROVA' does not jump back, so it falls through to the demo exit below and the current
        ' question counts as passed.
        If risposta = "PROVA" Then
            prova = 1
            AIUTO = 0
            Label5.Visible = True

        End If

        If risposta = "N" Then
            prova = 0
            AIUTO = 0

            parolaChiave = ""
            GoTo 110


        End If

        If risposta = "AIUTO" Then
            AIUTO = 1
            prova = 0
            GoTo 110
        End If

        If risposta = "NO" Then
            prova = 0
            AIUTO = 0
            parolaChiave = ""
            web = 0
            GoTo 110
        End If


        ' In demo mode any input that is not a keyword ends the question without scoring.
        If prova = 1 Then
            Exit Sub

        End If


        If risposta = giusto Or risposta = giusto2 Or risposta = giusto3 Then
            Dim ritardo2 As Integer
            ' The empty loop is a short pause before returning.
            For ritardo2 = 0 To 15000 : Next

            ' In help mode a correct copy earns only 2 points.
            If AIUTO = 1 Then
                PUNTI = PUNTI + 2
                Exit Sub
            End If
            ERRORElocale = 0
            PUNTI = PUNTI + 10
            Label7.Visible = False

            Exit Sub
        Else

            ' Each wrong try costs 10 points. Three wrong tries on one question cost -10, -10,
            ' then -10 plus the extra -10 at the third, 40 points and 3 errors in all, and the
            ' question is skipped.
            ERRORE = ERRORE + 1


            PUNTI = PUNTI - 10

            ERRORElocale = ERRORElocale + 1

            Label4.BackColor = Color.Azure
            ' ...e cosa scrive
            Label6.Text = " PUNTI " + PUNTI.ToString + "     ERRORI N. " + ERRORE.ToString

            Label4.Text = "Riprova"

            Label7.BackColor = Color.Red

            Label7.Text += vbCrLf + "TUA RISPOSTA NON VALIDA -->  " + risposta + vbCrLf + "Prova ancora."
            ' From the second wrong try on, the prompt shows the correct answer next to the
            ' user's.
            If ERRORElocale > 1 Then

                Label7.Text = "No, prova ancora. " + "ERRORI " + ERRORE.ToString + vbCrLf + " giusto " + vbCrLf + giusto + vbCrLf + " TUA RISPOSTA " + vbCrLf + risposta
            End If
            If ERRORElocale > 2 Then
                PUNTI = PUNTI - 10
                ERRORElocale = 0
                Exit Sub


            End If


            ' After fewer than three wrong tries the same question is asked again, without
            ' resetting ERRORElocale.
            GoTo 120

        End If

    End Sub


    ''' <summary>
    ''' Hides the schema labels and the question and score labels at the end of each problem;
    ''' Button1_Click then shows Label8 with the summary.
    ''' </summary>
    Sub pulisci()

        lbSchema1.Visible = False
        lbSchema2.Visible = False
        lbSchema3.Visible = False

        Label4.Visible = False
        Label5.Visible = False
        Label7.Visible = False
        Label6.Visible = False
        Button1.Visible = False

    End Sub

    ''' <summary>
    ''' End stops the process at once, without running the form's closing events.
    ''' </summary>
    Private Sub btnEsco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsco.Click
        End


    End Sub

    ''' <summary>
    ''' Hides the demo notice and shows Button1 so the problems can start.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button2.Visible = False
        Label9.Visible = True
        Button1.Visible = True
    End Sub
End Class
