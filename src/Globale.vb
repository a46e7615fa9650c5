' Holds the program's shared state and runs the micropile calculation behind the main form. Main
' builds the program data object, stops if startup fails, and otherwise runs the Main form stored
' in g_main; the module constructor has already put default values in g_micro and g_str. calcolo
' reads the pile diameters from g_main's text boxes into g_micro and gets raw capacities from
' Portata.calcola. It scales them through calcoloSlu, estimates settlement through cedimento, and
' writes a coloured report into g_main.RTB. All three calculation routines read g_main's radio
' buttons and check box, so they need the form to exist.
Option Strict On
Option Explicit On
Imports OmniaIS, OmniaIS03, System.Math
Public Module Globale
    ''' <summary>
    ''' Set only in Main; its AvvioProgramma result decides whether any window is opened.
    ''' </summary>
    Friend g_dp As EstDatiProgramma
    ''' <summary>
    ''' The single main window. calcolo, calcoloSlu and cedimento read their options from its
    ''' controls and write to its RTB, so it must be assigned before any of them runs.
    ''' </summary>
    Public g_main As Main
    Public g_str As New Geotecnica.Stratigrafia
    ''' <summary>
    ''' Shared pile model. calcolo overwrites its diameters from the text boxes, and the same
    ''' instance is passed to every capacity, stability and settlement routine.
    ''' </summary>
    Public g_micro As New Geotecnica.Micropalo
    Public g_falda As New Geotecnica.Falda(1000, False)
    Public RigaCheChiama As Integer
    ''' <summary>
    ''' Design load checked against every capacity in calcolo. Its absolute value is compared with
    ''' the capacities, its signed value with the stability limit, and it is also the load used for
    ''' the settlement.
    ''' </summary>
    Public carico As Double = 100
    ''' <summary>
    ''' Filled by TryParse in calcolo from TB_G. Zero switches off both the settlement estimate and
    ''' the Poisson range check.
    ''' </summary>
    Public G As Double = 0
    ''' <summary>
    ''' VB array bounds are inclusive, so these buffers hold 220, 240 and 200 points.
    ''' </summary>
    Public poligonoA(219) As Point
    Public poligonoB(239) As Point
    Public poligonoC(199) As Point
    Public aggiornaA As Boolean = False
    Public aggiornaB As Boolean = False
    Public aggiornaC As Boolean = True
    Public AmmazzaEventi As Boolean
    ''' <summary>
    ''' Captured once when the module is first used, so a later change of culture is not picked up.
    ''' </summary>
    Public separatore As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    Public Sub Main()
        g_dp = New EstDatiProgramma _
            ("", _
             Est.LivelloProtezione.SENZAPROTEZIONE, _
             "IS MicroPali", _
             "mp", "mcp", "19", _
             {Chiave.IndiceModulo.Base}, _
             "0001", _
             Nothing, _
             {"Generali"}, Nothing, Nothing)

        ' When startup reports False the program returns before any form is created, and g_main
        ' stays Nothing.
        If g_dp.AvvioProgramma() = False Then Exit Sub

        'Init dell'esecuzione
        Application.EnableVisualStyles()
        Application.DoEvents()
        '--------------------------------------------------------------------------------------------------------------------------------------------------------------

        g_main = New Main
        ' Blocks until the main form closes.
        Application.Run(g_main)
    End Sub

    ''' <summary>
    ''' A module's Sub New runs once before any of its members is first used, so these defaults are
    ''' in place before Main runs and before the form reads them.
    ''' </summary>
    Sub New()
        'Valori iniziali del gruppo palo
        g_micro.tipologia = "d"
        g_micro.ll = 3
        g_micro.li = 5
        'Qualche valore iniziale per la stratigrafia
        g_str.strati.Add(New Geotecnica.Strato)
        g_str.strati(0).h = 20
        g_str.strati(0).nome = "sabbia"
        g_str.strati(0).terra.coesione = 0
        g_str.strati(0).terra.fi = 30
        g_str.strati(0).terra.gamma = 18
        g_str.strati(0).terra.NSPT = 0
        g_str.strati(0).terra.SkinFriction = 0
        g_str.strati(0).terra.winkler = 0

    End Sub

    ''' <summary>
    ''' Rewrites each capacity field of portata in place, according to the design approach and load
    ''' direction chosen on the form. The carico argument is not read; the weight and the tip terms
    ''' are combined with the capacities from p.calcola instead.
    ''' </summary>
    Public Sub calcoloSlu(ByVal carico As Double, ByRef portata As Geotecnica.Portata)
        Dim mgra, peso As Double
        ' Built from portata before any of its fields is rewritten below, so the tip terms come
        ' from the values that p.calcola produced.
        Dim portatapunta As New Geotecnica.PortataPunta(portata)
        peso = 0

        'calcolo del peso del palo
        If g_main.CB_PesoPalo.Checked = True Then
            peso = g_micro.calcPeso(g_micro)
        End If

        '-----------------------------------------------------------------------------------------------------------------
        ' Approccio DA1-C1
        '------------------------------------------------------------------------------------------------------------------
        If g_main.RB_da1_1.Checked = True Then
            mgra = 1.7
            If g_main.RB_compressione.Checked = True Then
                portata.p_bowels = portata.p_bowels / mgra - 1.3 * peso + portatapunta.p_bowels / mgra
                portata.p_zweck = portata.p_zweck / mgra - 1.3 * peso + portatapunta.p_zweck / mgra
                portata.p_veas = portata.p_veas / mgra - 1.3 * peso + portatapunta.p_veas / mgra
                ' A zero means that method produced no value. Skipping it keeps the zero, which
                ' calcolo uses to leave that line out of the report, instead of producing a
                ' negative number from the weight.
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra - 1.3 * peso + portatapunta.p_mammino / mgra
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra - 1.3 * peso + portatapunta.p_user / mgra
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra - 1.3 * peso + portatapunta.p_schneebeli / mgra
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra - 1.3 * peso + portatapunta.p_bustamante / mgra
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra - 1.3 * peso + portatapunta.p_suzuki / mgra
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra - 1.3 * peso + portatapunta.p_littlejohn / mgra
            End If
            ' In tension only the shaft value is divided; the tip term is left out and the weight
            ' is added without a factor.
            If g_main.RB_trazione.Checked = True Then
                portata.p_bowels = portata.p_bowels / mgra + peso
                portata.p_zweck = portata.p_zweck / mgra + peso
                portata.p_veas = portata.p_veas / mgra + peso
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra + peso
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra + peso
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra + peso
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra + peso
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra + peso
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra + peso
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------------
        ' Approccio DA1-C2
        '------------------------------------------------------------------------------------------------------------------
        If g_main.RB_da1_2.Checked = True Then
            mgra = 1.7
            If g_main.RB_compressione.Checked = True Then
                ' Shaft divided by 1.7 then 1.45, tip term divided by 1.7 twice, weight
                ' unfactored. With 340, 170 and 2: 137.93 + 58.82 - 2 ≈ 194.75.
                portata.p_bowels = portata.p_bowels / mgra / 1.45 - peso + portatapunta.p_bowels / 1.7 / mgra
                portata.p_zweck = portata.p_zweck / mgra / 1.45 - peso + portatapunta.p_zweck / 1.7 / mgra
                portata.p_veas = portata.p_veas / mgra / 1.45 - peso + portatapunta.p_veas / 1.7 / mgra
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra / 1.45 - peso + portatapunta.p_mammino / 1.7 / mgra
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra / 1.45 - peso + portatapunta.p_user / 1.7 / mgra
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra / 1.45 - peso + portatapunta.p_schneebeli / 1.7 / mgra
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra / 1.45 - peso + portatapunta.p_bustamante / 1.7 / mgra
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra / 1.45 - peso + portatapunta.p_suzuki / 1.7 / mgra
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra / 1.45 - peso + portatapunta.p_littlejohn / 1.7 / mgra
            End If
            If g_main.RB_trazione.Checked = True Then
                ' Example: 340/1.7/1.6 = 125, plus peso.
                portata.p_bowels = portata.p_bowels / mgra / 1.6 + peso
                portata.p_zweck = portata.p_zweck / mgra / 1.6 + peso
                portata.p_veas = portata.p_veas / mgra / 1.6 + peso
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra / 1.6 + peso
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra / 1.6 + peso
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra / 1.6 + peso
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra / 1.6 + peso
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra / 1.6 + peso
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra / 1.6 + peso
            End If
        End If

        '-----------------------------------------------------------------------------------------------------------------
        ' Approccio DA2
        '------------------------------------------------------------------------------------------------------------------
        If g_main.RB_da2.Checked = True Then
            mgra = 1.7

            If g_main.RB_compressione.Checked = True Then

                ' Shaft divided by 1.7 then 1.15, tip term by 1.35 then 1.7, weight factored by
                ' 1.3. With 340, 170 and 2: 173.91 + 74.07 - 2.6 ≈ 245.38.
                portata.p_bowels = portata.p_bowels / mgra / 1.15 - 1.3 * peso + portatapunta.p_bowels / 1.35 / mgra
                portata.p_zweck = portata.p_zweck / mgra / 1.15 - 1.3 * peso + portatapunta.p_zweck / 1.35 / mgra
                portata.p_veas = portata.p_veas / mgra / 1.15 - 1.3 * peso + portatapunta.p_veas / 1.35 / mgra
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra / 1.15 - 1.3 * peso + portatapunta.p_mammino / 1.35 / mgra
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra / 1.15 - 1.3 * peso + portatapunta.p_user / 1.35 / mgra
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra / 1.15 - 1.3 * peso + portatapunta.p_schneebeli / 1.35 / mgra
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra / 1.15 - 1.3 * peso + portatapunta.p_bustamante / 1.35 / mgra
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra / 1.15 - 1.3 * peso + portatapunta.p_suzuki / 1.35 / mgra
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra / 1.15 - 1.3 * peso + portatapunta.p_littlejohn / 1.35 / mgra
            End If
            If g_main.RB_trazione.Checked = True Then
                portata.p_bowels = portata.p_bowels / mgra / 1.25 + peso
                portata.p_zweck = portata.p_zweck / mgra / 1.25 + peso
                portata.p_veas = portata.p_veas / mgra / 1.25 + peso
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino / mgra / 1.25 + peso
                If portata.p_user <> 0 Then portata.p_user = portata.p_user / mgra / 1.25 + peso
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli / mgra / 1.25 + peso
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante / mgra / 1.25 + peso
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki / mgra / 1.25 + peso
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn / mgra / 1.25 + peso
            End If
        End If
        '-----------------------------------------------------------------------------------------------------------------
        ' Nessun coefficiente
        '------------------------------------------------------------------------------------------------------------------
        If g_main.RB_noCoef.Checked = True Then
            If g_main.RB_compressione.Checked = True Then
                ' Unfactored sum of shaft and tip minus the plain weight.
                portata.p_bowels = portata.p_bowels - peso + portatapunta.p_bowels
                portata.p_zweck = portata.p_zweck - peso + portatapunta.p_zweck
                portata.p_veas = portata.p_veas - peso + portatapunta.p_veas
                If portata.p_mammino <> 0 Then portata.p_mammino = portata.p_mammino - peso + portatapunta.p_mammino
                If portata.p_user <> 0 Then portata.p_user = portata.p_user - peso + portatapunta.p_user
                If portata.p_schneebeli <> 0 Then portata.p_schneebeli = portata.p_schneebeli - peso + portatapunta.p_schneebeli
                If portata.p_bustamante <> 0 Then portata.p_bustamante = portata.p_bustamante - peso + portatapunta.p_bustamante
                If portata.p_suzuki <> 0 Then portata.p_suzuki = portata.p_suzuki - peso + portatapunta.p_suzuki
                If portata.p_littlejohn <> 0 Then portata.p_littlejohn = portata.p_littlejohn - peso + portatapunta.p_littlejohn
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes and redraws the results report. It validates the pile inputs first and sends the
    ''' user back to the relevant tab on any error. It then computes the capacities, the stability
    ''' limit and the settlement, and appends one line per capacity to RTB.
    ''' </summary>
    Public Sub calcolo()
        Dim p As New Geotecnica.Portata

        ' Does nothing unless the results tab is the one showing, so calling it from other tabs
        ' has no effect.
        If g_main.TabControl1.SelectedTab.Name <> "Risultati" Then Exit Sub

        ' The RB_A option needs three diameters; the other option also needs TB_Pi parsed into
        ' g_micro.pi.
        If g_main.RB_A.Checked = True Then
            ' Or does not short-circuit, so every TryParse runs. Each one writes straight into
            ' g_micro, leaving 0 in a field whose text failed to parse even though the method then
            ' exits.
            If Double.TryParse(g_main.TB_Dp.Text, g_micro.dp) = False Or Double.TryParse(g_main.TB_Di.Text, g_micro.di) = False Or Double.TryParse(g_main.TB_De.Text, g_micro.de) = False Then
                MessageBox.Show("Non hai inserito correttamente i parametri del palo!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                g_main.TabControl1.SelectTab(0)
                Exit Sub
            End If
        Else
            If Double.TryParse(g_main.TB_Dp.Text, g_micro.dp) = False Or Double.TryParse(g_main.TB_Di.Text, g_micro.di) = False Or Double.TryParse(g_main.TB_De.Text, g_micro.de) = False Or Double.TryParse(g_main.TB_Pi.Text, g_micro.pi) = False Then
                MessageBox.Show("Non hai inserito correttamente i parametri del palo!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                g_main.TabControl1.SelectTab(0)
                Exit Sub
            End If

        End If

        ' Requires dp >= de >= di. For example, dp 0.2, de 0.1 and di 0.08 passes, but de 0.07
        ' with di 0.08 is rejected.
        If g_micro.dp < g_micro.di Or g_micro.dp < g_micro.de Or g_micro.de < g_micro.di Then
            MessageBox.Show("Errore nelle quote dei diametri della sezione del micropalo!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            g_main.TabControl1.SelectTab(0)
            Exit Sub
        End If

        'ricavo le portate nelle diverse formulazioni
        p.calcola(g_micro)

        ' tipologia "d" gives 0.8, "c" gives 0.5, and any other value falls back to 0.3.
        Dim alfa As Double = 0.3
        If g_micro.tipologia = "d" Then alfa = 0.8
        If g_micro.tipologia = "c" Then alfa = 0.5
        Dim stab As Double = g_micro.stabilita(g_micro, alfa)
        'ricavo il carico SLU
        calcoloSlu(carico, p)

        ' Stays 0 when the settlement is skipped, and a zero later hides the settlement line.
        Dim ced As Double = 0

        ' Parsed after the capacities are already computed. A failure here returns before RTB is
        ' touched, so the previous report stays on screen.
        If Double.TryParse(g_main.TB_G.Text, G) = False Then
            MessageBox.Show("Non hai inserito un numero!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            g_main.TabControl1.SelectTab(2)
            Exit Sub
        End If

        Dim nu As Double

        If Double.TryParse(g_main.TB_Nu.Text, nu) = False Then
            MessageBox.Show("Non hai inserito un numero!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            g_main.TabControl1.SelectTab(2)
            Exit Sub

        End If
        ' The range check applies only when G is non-zero, because a zero G skips the settlement
        ' anyway.
        If (nu < 0 Or nu > 0.5) And G <> 0 Then
            MessageBox.Show("Il coefficiente di Poisson deve essere compreso tra 0 e 0.5!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            g_main.TabControl1.SelectTab(2)
            Exit Sub
        End If
        ' Both values must be non-zero; a zero nu also skips the settlement.
        If G <> 0 And nu <> 0 Then ced = cedimento(carico, G, nu, g_micro)


        'preparo l'output
        Static fnt As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)

        ' Assigning Text replaces the whole previous report.
        g_main.RTB.Text = vbCrLf & vbTab & "La portata del micropalo è " & vbCrLf & vbCrLf
        ' Moves the caret to the end so that each SelectionColor set below applies to the text
        ' appended next.
        g_main.RTB.Select(g_main.RTB.TextLength, 0)

        ' Red marks a capacity smaller than the load's magnitude. For example, carico -150 against
        ' 125 turns red because Abs gives 150.
        If Math.Abs(carico) > p.p_bowels Then
            g_main.RTB.SelectionColor = Drawing.Color.Red
            g_main.RTB.AppendText(String.Format(vbTab & "Formula palo di grande diametro" & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_bowels))
            ' Restores the default colour so later lines are not red.
            g_main.RTB.SelectionColor = g_main.RTB.ForeColor
        Else
            g_main.RTB.AppendText(String.Format(vbTab & "Formula palo di grande diametro" & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_bowels))
        End If

        If Math.Abs(carico) > p.p_zweck Then
            g_main.RTB.SelectionColor = Drawing.Color.Red
            g_main.RTB.AppendText(String.Format(vbTab & "Fleming   " & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_zweck))
            g_main.RTB.SelectionColor = g_main.RTB.ForeColor
        Else
            g_main.RTB.AppendText(String.Format(vbTab & "Fleming   " & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_zweck))
        End If

        If Math.Abs(carico) > p.p_veas Then
            g_main.RTB.SelectionColor = Drawing.Color.Red
            g_main.RTB.AppendText(String.Format(vbTab & "Norma spagnola   " & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_veas))
            g_main.RTB.SelectionColor = g_main.RTB.ForeColor
        Else
            g_main.RTB.AppendText(String.Format(vbTab & "Norma spagnola   " & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_veas))
        End If

        ' A zero capacity was not computed and gets no line in the report.
        If p.p_mammino = 0 Then

        Else
            If Math.Abs(carico) > p.p_mammino Then
                g_main.RTB.SelectionColor = Drawing.Color.Red
                g_main.RTB.AppendText(String.Format(vbTab & "Mammino" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_mammino))
                g_main.RTB.SelectionColor = g_main.RTB.ForeColor
            Else
                g_main.RTB.AppendText(String.Format(vbTab & "Mammino" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_mammino))
            End If
        End If

        If p.p_bustamante <> 0 Then
            If Math.Abs(carico) > p.p_bustamante Then
                g_main.RTB.SelectionColor = Drawing.Color.Red
                g_main.RTB.AppendText(String.Format(vbTab & "Bustamante" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_bustamante))
                g_main.RTB.SelectionColor = g_main.RTB.ForeColor
            Else
                g_main.RTB.AppendText(String.Format(vbTab & "Bustamante" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_bustamante))
            End If
        End If


        If p.p_schneebeli <> 0 Then
            If Math.Abs(carico) > p.p_schneebeli Then
                g_main.RTB.SelectionColor = Drawing.Color.Red
                g_main.RTB.AppendText(String.Format(vbTab & "Schneebeli" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_schneebeli))
                g_main.RTB.SelectionColor = g_main.RTB.ForeColor
            Else
                g_main.RTB.AppendText(String.Format(vbTab & "Schneebeli" & vbTab & vbTab & vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_schneebeli))
            End If
        End If

        ' The user-stress capacity gets its own heading and is shown only when non-zero.
        If p.p_user <> 0 Then
            g_main.RTB.AppendText(vbCrLf & vbTab & "La portata calcolata con la tensione" & vbCrLf & vbTab & "limite definita dall'utente vale:")
            If Math.Abs(carico) > p.p_user Then
                g_main.RTB.SelectionColor = Drawing.Color.Red
                g_main.RTB.AppendText(String.Format(vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_user))
                g_main.RTB.SelectionColor = g_main.RTB.ForeColor
            Else
                g_main.RTB.AppendText(String.Format(vbTab & vbTab & "{0:N2} kN" & vbCrLf, p.p_user))
            End If
        End If


        ' Only in compression with a non-zero limit. The signed load must not exceed a tenth of
        ' stab; for example, stab 1200 allows up to 120, so carico 100 prints the message without
        ' red.
        If g_main.RB_compressione.Checked = True And (stab <> 0) Then
            If carico > stab / 10 Then
                g_main.RTB.SelectionColor = Drawing.Color.Red
                g_main.RTB.AppendText(String.Format(vbCrLf & vbCrLf & vbTab & "Il carico che manda in istabilità il micropalo è {0:N2} kN;" & vbCrLf & vbTab & "non è quindi garantito il fattore di sicurezza 10", stab))
                g_main.RTB.SelectionColor = g_main.RTB.ForeColor
            Else
                g_main.RTB.AppendText(String.Format(vbCrLf & vbCrLf & vbTab & "Il carico che manda in istabilità il micropalo è {0:N2} kN;" & vbCrLf & vbTab & "è quindi garantito il fattore di sicurezza 10", stab))
            End If
        End If


        ' Shown with four decimals only when a settlement was computed.
        If ced <> 0 Then
            g_main.RTB.AppendText(String.Format(vbCrLf & vbCrLf & vbTab & "La stima del cedimento è di {0:N4} m", ced))

        End If
        ' Applies the font to the whole text at the end. Setting SelectionFont leaves the colours
        ' already set untouched.
        g_main.RTB.SelectAll()
        g_main.RTB.SelectionFont = fnt
    End Sub

    ''' <summary>
    ''' Returns 0 unless compression is selected. Otherwise it adds the pile weight when the check
    ''' box is ticked and builds a blended stiffness fe from the steel-to-section area ratio. It
    ''' then forms the ratio fese of AA to B and divides the load by G times the radius times fese.
    ''' </summary>
    Public Function cedimento(ByVal Carico As Double, ByVal G As Double, ByVal Nu As Double, ByVal m As Geotecnica.Micropalo) As Double
        Dim ss, acciaio, fe, fese, ph, AA, B, omega, tanhomega As Double
        cedimento = 0
        If g_main.RB_compressione.Checked = True Then
            If g_main.CB_PesoPalo.Checked = True Then
                ' Carico is ByVal, so adding the weight here does not change the caller's carico.
                Carico = Carico + m.calcPeso(m)
            End If
            ' ph is the sum of g_micro's ll and li and serves as the length in every term below.
            ph = m.ll + m.li
            ' Both areas omit the /4, which cancels in the ratio acciaio/ss = (de² - di²)/dp².
            acciaio = (m.de ^ 2 - m.di ^ 2) * pi
            ss = pi * m.dp ^ 2
            ' Blends two fixed values by the area ratio. With de 0.1, di 0.08 and dp 0.2 the ratio
            ' is 0.0036/0.04 = 0.09, so fe = 0.09·210000000 + 0.91·30000000 = 46200000.
            fe = acciaio / ss * 210000000 + (1 - acciaio / ss) * 30000000

            ' omega grows with ph/dp and with G/fe; its hyperbolic tangent enters both AA and B.
            omega = ((ph / m.dp) / 2) * Sqrt(2 / (4 * fe / G))
            tanhomega = Tanh(omega)
            AA = 4 / (1 - Nu) + 2 * pi * ph * tanhomega / (4 * (m.dp / 2) * omega)
            B = 1 + 4 * ph * tanhomega / ((1 - Nu) * pi * (m.dp / 2) * omega * fe / G)

            fese = AA / B
            ' A larger G, radius or fese gives a smaller settlement; Carico 0 gives 0.
            cedimento = Carico / (G * (m.dp / 2) * fese)
        End If
    End Function

    ''' <summary>
    ''' Loads an image embedded in this assembly, prefixing the name with "Micropalo." to form the
    ''' resource name.
    ''' </summary>
    Public Function CaricaImmagine(ByVal nome As String) As Image
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        nome = "Micropalo." & nome
        ' GetManifestResourceStream returns Nothing for a name that does not exist, so an unknown
        ' name makes Image.FromStream throw instead of returning Nothing.
        Dim str As IO.Stream = asm.GetManifestResourceStream(nome)
        Return Image.FromStream(str, True)
    End Function
End Module
