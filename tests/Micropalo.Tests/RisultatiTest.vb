''' <summary>
''' Builds the Risultati report with Report and reads capacities with Valore, comparing them with
''' numbers worked from the default pile and sand. Most tests start from the pile line at LATERALE −
''' PESO and change one input, such as tip, free-length friction, water table, design approach or
''' direction, to see only its share move. Others check the red marking, the sections shown for each
''' direction, and that bad input keeps the last report.
''' </summary>
Public Class RisultatiTest
    Inherits Programma

    Private Const PALO As String = "Formula palo di grande diametro"
    ''' <summary>
    ''' π/4·(0.18² − 0.15²) = 0.00778 m² of steel and 0.03142 − 0.00778 = 0.02364 m² of grout give
    ''' 0.6104 + 0.5674 = 1.1777 kN/m over ll + li = 8 m.
    ''' </summary>
    Private Const PESO As Double = 9.422 'kN, 8 m of the default section
    Private Const LATERALE As Double = 89.783 'kN, bowels on the bonded length 3..8 m of the default sand

    <Fact>
    Public Sub Report_con_portate_instabilita_e_cedimento()
        ' A Winkler value of 1 in column 7 lets stabilita find a nonzero k; G and ν allow the
        ' settlement line.
        UI(Sub()
               Cella(0, 5, "10")
               Cella(0, 7, "1")
               g_main.TB_G.Text = "50000"
               g_main.TB_Nu.Text = N("", 0.3)
           End Sub)
        Dim r As String = Report()
        ' The default approach divides by 1: 89.783 − 9.422 = 80.361 kN.
        Assert.Equal(LATERALE - PESO, Valore(r, PALO), 0.011)
        Assert.Equal(125.25, Valore(r, "Fleming"), 0.011)
        Assert.Equal(533.31, Valore(r, "Norma spagnola"), 0.011)
        Assert.Equal(170.14, Valore(r, "Mammino"), 0.011)
        Assert.True(Valore(r, "Bustamante") > 0)
        Assert.Contains("istabilità il micropalo è " & N("N2", 7330.62) & " kN;", r)
        Assert.Contains("è quindi garantito il fattore di sicurezza 10", r)
        Assert.Contains("La stima del cedimento è di " & N("N4", 0.00019) & " m", r)
    End Sub

    <Fact>
    Public Sub Riga_rossa_solo_dove_il_carico_supera_la_portata()
        Report()
        Dim rosso As Func(Of String, Boolean) = Function(metodo) UI(Function()
                                                                          g_main.RTB.Select(g_main.RTB.Find(metodo), metodo.Length)
                                                                          Return g_main.RTB.SelectionColor = Color.Red
                                                                      End Function)
        ' The default 100 kN load exceeds the pile line's 80.36 kN, so that line is red and
        ' Fleming's is not.
        Assert.True(rosso(PALO))
        Assert.False(rosso("Fleming"))
        UI(Sub()
               g_main.TB_carico.Text = "50"
               Invio(g_main.TB_carico)
           End Sub)
        Assert.Equal(50.0, carico)
        ' Enter alone redraws the report, and 50 kN no longer exceeds the pile line.
        Assert.False(rosso(PALO))
        UI(Sub() g_main.TB_carico.Text = "x")
        Assert.Equal({"Non hai inserito dei numeri!"}, Messaggi(Sub() Invio(g_main.TB_carico)))
        Assert.Equal(50.0, carico)
        UI(Sub() g_main.TB_carico.Text = "50")
    End Sub

    ''' <summary>
    ''' Each design approach divides the shaft and takes off (compression) or adds (tension) the
    ''' pile's weight, factored by 1.3 where the approach says so.
    ''' </summary>
    <Theory>
    <InlineData("RB_noCoef", True, 1, 1)>
    <InlineData("RB_da1_1", True, 1.7, 1.3)>
    <InlineData("RB_da1_2", True, 1.7 * 1.45, 1)>
    <InlineData("RB_da2", True, 1.7 * 1.15, 1.3)>
    <InlineData("RB_da1_1", False, 1.7, -1)>
    <InlineData("RB_da1_2", False, 1.7 * 1.6, -1)>
    <InlineData("RB_da2", False, 1.7 * 1.25, -1)>
    Public Sub Fattori_degli_approcci_e_peso_del_palo(approccio As String, compressione As Boolean, fattore As Double, fattorePeso As Double)
        UI(Sub()
               g_main.CB_PesoPalo.Checked = False
               g_main.RB_trazione.Checked = Not compressione
           End Sub)
        Assert.Equal(LATERALE, Valore(Report(), PALO), 0.011)
        UI(Sub()
               g_main.CB_PesoPalo.Checked = True
               CType(g_main.GroupBox1.Controls(approccio), RadioButton).Checked = True
           End Sub)
        ' For example, RB_da1_2 in compression gives 89.783 / 2.465 − 9.422 = 27.00 kN, while
        ' RB_da1_1 in tension adds the weight: 89.783 / 1.7 + 9.422 = 62.24 kN.
        Assert.Equal(LATERALE / fattore - fattorePeso * PESO, Valore(Report(), PALO), 0.011)
    End Sub

    <Fact>
    Public Sub Compressione_e_trazione()
        UI(Sub()
               Cella(0, 7, "1")
               g_main.TB_G.Text = "50000"
               g_main.TB_Nu.Text = N("", 0.3)
               g_main.CB_punta.Checked = True
           End Sub)
        Dim r As String = Report()
        Assert.Contains("istabilità", r)
        Assert.Contains("cedimento", r)
        ' Schneebeli shows only in tension, and instability and settlement only in compression.
        Assert.DoesNotContain("Schneebeli", r)
        UI(Sub() g_main.RB_trazione.Checked = True)
        r = UI(Function() g_main.RTB.Text)
        Assert.DoesNotContain("istabilità", r)
        Assert.DoesNotContain("cedimento", r)
        Assert.True(Valore(r, "Schneebeli") > 0)
        Assert.Equal(LATERALE, Valore(r, PALO), 0.011) 'no tip in tension, though it was on when the switch recomputed
        ' Switching to tension unchecks the tip and disables the G box.
        Assert.False(UI(Function() g_main.CB_punta.Checked))
        Assert.False(UI(Function() g_main.TB_G.Enabled))
        UI(Sub()
               g_main.RB_A.Checked = True
               g_main.RB_da1_1.Checked = True
           End Sub)
        Assert.DoesNotContain("Mammino", Report())
    End Sub

    ''' <summary>
    ''' The flat tip is 15% of each shaft; the formula gives every method the same tip, larger with
    ''' a base bulb (type D in sand below 5 m: 1.5 times the diameter).
    ''' </summary>
    <Fact>
    Public Sub Punta_forfettaria_e_da_formula()
        UI(Sub() g_main.CB_punta.Checked = True)
        Dim r As String = Report()
        ' The flat tip raises the shaft by 15% before the weight comes off: 1.15 · 89.783 − 9.422
        ' = 93.83 kN.
        Assert.Equal(1.15 * LATERALE - PESO, Valore(r, PALO), 0.011)
        UI(Sub() g_main.RB_formuletta.Checked = True)
        Dim f As String = Report()
        ' Area π/4·0.2², factor e^(π·tan 30°) ≈ 6.13, unit weight 18 and depth ll + li = 8 m; with
        ' the 3 as written this is about 83.2 kN.
        Dim punta As Double = Math.PI / 4 * 0.2 ^ 2 * Math.Exp(Math.PI * Math.Tan(Math.PI / 6)) * 3 * 18 * 8
        Assert.Equal(LATERALE - PESO + punta, Valore(f, PALO), 0.011)
        ' Both sides equal shaft − PESO/1.15 + tip, since the flat Fleming value is 1.15 · shaft −
        ' weight and the formula one is shaft − weight + tip.
        Assert.Equal(Valore(r, "Fleming") / 1.15 + punta, Valore(f, "Fleming") + PESO * 0.15 / 1.15, 0.02)
        UI(Sub() Cella(0, 5, "10"))
        Dim senzaBulbo As Double = Valore(Report(), PALO)
        UI(Sub() g_main.RB_PuntaSbulbata.Checked = True)
        ' With column 5 at 10 the tip becomes π/4·0.2²·4000 ≈ 125.66 kN on the drilled section.
        Assert.Equal(LATERALE - PESO + Math.PI / 4 * 0.2 ^ 2 * 4000, senzaBulbo, 0.011)
        ' The base bulb adds the same 4000 on the ring out to 1.5 · 0.2 = 0.3 m, about 157.08 kN.
        Assert.Equal(Math.PI / 4 * (0.3 ^ 2 - 0.2 ^ 2) * 4000, Valore(Report(), PALO) - senzaBulbo, 0.011)
    End Sub

    <Fact>
    Public Sub Attrito_sul_tratto_libero()
        Dim r As String = Report()
        UI(Sub() g_main.CB_fusto.Checked = True)
        Dim f As String = Report()
        ' Perimeter π·0.2 times 0.5·tan 30° times 18·4.5, where 4.5 = ∫z dz over the 3 m free
        ' length: about 14.69 kN added to each method.
        Dim fusto As Double = Math.PI * 0.2 * 0.5 * Math.Tan(Math.PI / 6) * 18 * 4.5
        For Each metodo As String In {PALO, "Fleming", "Norma spagnola", "Mammino"}
            Assert.Equal(Valore(r, metodo) + fusto, Valore(f, metodo), 0.011)
        Next
    End Sub

    ''' <summary>
    ''' Water pressure comes off the vertical stress only below the water table.
    ''' </summary>
    <Fact>
    Public Sub Falda_sopra_e_sotto_il_bulbo()
        UI(Sub()
               g_main.TB_Falda.Text = "10"
               g_main.CheckBoxFalda.Checked = True
           End Sub)
        Assert.True(g_falda.attiva)
        ' A water table at 10 m lies below the 8 m toe, so nothing changes.
        Assert.Equal(LATERALE - PESO, Valore(Report(), PALO), 0.011)
        UI(Sub()
               g_main.TB_Falda.Text = "2"
               Invio(g_main.TB_Falda)
           End Sub)
        Assert.Equal(2.0, g_falda.zf)
        ' At 2 m the whole bonded length is below water, and the line falls from 80.36 to 48.62
        ' kN.
        Assert.Equal(48.62, Valore(Report(), PALO), 0.011)
        UI(Sub() g_main.TB_Falda.Text = "x")
        Assert.Equal({"Non hai inserito dei numeri!"}, Messaggi(Sub() Invio(g_main.TB_Falda)))
        UI(Sub()
               g_main.TB_Falda.Text = "2"
               g_main.CheckBoxFalda.Checked = False
           End Sub)
        Assert.Equal(LATERALE - PESO, Valore(Report(), PALO), 0.011)
    End Sub

    <Theory>
    <InlineData("TB_Dp", "x", "Non hai inserito correttamente i parametri del palo!", 0)>
    <InlineData("TB_Di", "0.19", "Errore nelle quote dei diametri della sezione del micropalo!", 0)>
    <InlineData("TB_G", "x", "Non hai inserito un numero!", 2)>
    <InlineData("TB_Nu", "0.7", "Il coefficiente di Poisson deve essere compreso tra 0 e 0.5!", 2)>
    Public Sub Errori_lasciano_il_report_e_mostrano_la_scheda(campo As String, valore As String, messaggio As String, scheda As Integer)
        UI(Sub() g_main.TB_G.Text = "50000")
        Dim prima As String = Report()
        ' The point becomes the culture's separator so that the text parses; 0.19 is larger than
        ' the 0.18 outer diameter.
        UI(Sub() g_main.Controls.Find(campo, True)(0).Text = valore.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        Assert.Equal({messaggio}, Messaggi(Sub()
                                               g_main.TabControl1.SelectedIndex = 0
                                               g_main.TabControl1.SelectedTab = g_main.Risultati
                                           End Sub))
        ' The error shows the tab that holds the bad field: 0 is Dati and 2 is Cedimenti.
        Assert.Equal(scheda, UI(Function() g_main.TabControl1.SelectedIndex))
        Assert.Equal(prima, UI(Function() g_main.RTB.Text))
    End Sub
End Class
