' Estimates the shaft resistance of a micropile with several alternative formulas and, optionally,
' its tip resistance. calcola splits the grouted length into 1000 slices and looks up the layer
' and vertical stress at each slice midpoint through g_str. It adds each slice's π·D·Δz·(unit
' resistance) into one field per formula. It can then total the free length above in another 1000
' slices and compute a tip value, and it finally adds that free-length total to the formulas.
' Results are read through the p_ properties, and PortataPunta derives its tip values from them.
Namespace Geotecnica
Public Class Portata
    ''' <summary>
    ''' One running total per formula. calcola only ever adds to these, so each calculation needs a
    ''' fresh instance or totals zeroed through the setters.
    ''' </summary>
    Private bowels As Double = 0
    Private zweck As Double = 0
    Private veas As Double = 0
    Private suzuki As Double = 0
    Private littlejohn As Double = 0
    Private bustamante As Double = 0
    Private user As Double = 0
    Private schneebeli As Double = 0
    Private mammino As Double = 0
    ''' <summary>
    ''' Resistance of the length from depth 0 down to -m.ll, filled only when CB_fusto is checked.
    ''' </summary>
    Private laterale_fusto As Double = 0
    ''' <summary>
    ''' Tip resistance, set only when CB_punta and RB_formuletta are checked and the tip layer is
    ''' sand, clay or marl.
    ''' </summary>
    Private punta As Double = 0

    Public Property p_bowels() As Double
        Get
            Return bowels
        End Get
        Set(ByVal value As Double)
            bowels = value
        End Set
    End Property
    Public Property p_zweck() As Double
        Get
            Return zweck
        End Get
        Set(ByVal value As Double)
            zweck = value
        End Set
    End Property
    Public Property p_veas() As Double
        Get
            Return veas
        End Get
        Set(ByVal value As Double)
            veas = value
        End Set
    End Property
    Public Property p_suzuki() As Double
        Get
            Return suzuki
        End Get
        Set(ByVal value As Double)
            suzuki = value
        End Set
    End Property
    Public Property p_littlejohn() As Double
        Get
            Return littlejohn
        End Get
        Set(ByVal value As Double)
            littlejohn = value
        End Set
    End Property
    Public Property p_bustamante() As Double
        Get
            Return bustamante
        End Get
        Set(ByVal value As Double)
            bustamante = value
        End Set
    End Property
    Public Property p_user() As Double
        Get
            Return user
        End Get
        Set(ByVal value As Double)
            user = value
        End Set
    End Property
    Public Property p_schneebeli() As Double
        Get
            Return schneebeli
        End Get
        Set(ByVal value As Double)
            schneebeli = value
        End Set
    End Property
    Public Property p_mammino() As Double
        Get
            Return mammino
        End Get
        Set(ByVal value As Double)
            mammino = value
        End Set
    End Property
    Public Property p_punta() As Double
        Get
            Return punta
        End Get
        Set(ByVal value As Double)
            punta = value
        End Set
    End Property
    Public Property p_laterale_fusto() As Double
        Get
            Return laterale_fusto
        End Get
        Set(ByVal value As Double)
            laterale_fusto = value
        End Set
    End Property

    Public Sub calcola(ByVal m As Micropalo)
        Dim LC, DP, COE, PI, FIPC As Double
        Dim I, J, K As Integer
        Dim passo As Double
        Dim FI As Double
        Dim angoloAttivo, angoloPassivo As Double

        Dim LB As Double
        Dim NSPT As Double
        Dim sigmav, Fm As Double

        ' Depths are negative downward. The walk starts at -m.ll and, after 1000 steps of
        ' m.li/1000, ends at -m.ll - m.li, the depth later used for the tip.
        LC = -m.ll        'lunghezza punta dalla superfice
        passo = m.li / 1000 'spessore del concio
        sigmav = 0
        ' Fm divides both the cohesion term and the friction term in veas.
        Fm = 1.5
        'micropalo
        PI = g_micro.pi
        FIPC = 0
        DP = m.dp
        For J = 0 To 999
            ' DP is reset each slice so the Bustamante enlargement below never compounds from one
            ' slice to the next.
            DP = m.dp
            'terreno
            I = g_str.numero_strato_da_PC(LC - passo / 2)
            FI = Math.PI / 180 * g_str.strati(I).terra.fi
            COE = g_str.strati(I).terra.coesione
            NSPT = g_str.strati(I).terra.NSPT
            ' angoloAttivo is 45° - φ/2 and angoloPassivo is 45° + φ/2, both in radians.
            angoloAttivo = Math.PI / 180 * (45 - 0.5 * g_str.strati(I).terra.fi)
            angoloPassivo = Math.PI / 180 * (45 + 0.5 * g_str.strati(I).terra.fi)
            sigmav = g_str.sigv(LC - passo / 2)

            ' Each formula adds perimeter π·DP times slice thickness times a unit resistance; with
            ' DP 0.2, passo 0.01 and a unit value of 100, a slice adds about 0.63.
            bowels = Math.PI * DP * passo * ((1 - Math.Sin(FI)) * Math.Tan(FI) * sigmav + COE) + bowels
            zweck = Math.PI * DP * passo * 0.5 * (2 - Math.Sin(FI)) * Math.Tan(FI) * sigmav + zweck
            ' Uses the layer's own SkinFriction directly as the unit resistance.
            user = Math.PI * DP * passo * g_str.strati(I).terra.SkinFriction + user
            ' Added only when g_micro.pi exceeds 300, the layer is sand and RB_trazione is
            ' checked; otherwise schneebeli stays 0.
            If g_micro.pi > 300 And g_str.strati(I).terra.materiale.ToLower = "sabbia" And g_main.RB_trazione.Checked = True Then
                schneebeli = Math.PI * DP * passo * Math.Tan(angoloAttivo) * Math.Sin(FI) * 0.5 * sigmav * (1 + Math.Exp(2 * Math.PI * Math.Tan(FI * 0.5))) + schneebeli
            End If
            If g_micro.pi > 300 Then mammino = Math.PI * DP * passo * Math.Tan(FI) * sigmav / 3 * (Math.Tan(angoloPassivo) ^ 2) + mammino
            ' PI is 0 in slices whose top lies within 5 of depth 0 and m.pi below. The g_micro.pi
            ' value set before the loop is overwritten here on every pass before veas reads it.
            If Math.Abs(LC) < 5 Then
                PI = 0
            Else : PI = m.pi
            End If
            veas = Math.PI * DP * passo * (COE / Fm + Math.Tan(FI) / Fm * ((1 - Math.Sin(FI)) * sigmav + PI / 3)) + veas
            ' Suzuki, Littlejohn and Bustamante skip layers with NSPT 0, so those totals stay 0 if
            ' no grouted layer has a count.
            If NSPT <> 0 Then
                suzuki = Math.PI * DP * passo * (0.007 * NSPT + 0.12) * 1000 + suzuki
                littlejohn = Math.PI * DP * passo * (0.01 * NSPT) * 1000 + littlejohn
                ' Bustamante is added only with RB_C or RB_D checked, tipologia "c" or "d", and
                ' material sand, clay or marl; other materials add nothing. For "d", slices whose
                ' top is at or above -5 use the same factors as "c" (1.15 or 1.2), and deeper
                ' slices use 1.5.
                If g_main.RB_C.Checked = True Or g_main.RB_D.Checked = True Then
                    ' maggiorazione caratteristiche meccaniche del terreno 
                    If g_micro.tipologia = "d" Then
                        If LC >= -5 Then
                            If g_str.strati(I).terra.materiale.ToLower = "sabbia" Then
                                DP = DP * 1.15
                                ' With NSPT 30, the sand unit value is 30/20·100 = 150.
                                bustamante = Math.PI * DP * passo * (NSPT / 20 * 100) + bustamante
                            ElseIf g_str.strati(I).terra.materiale.ToLower = "argilla" Then
                                DP = DP * 1.2
                                bustamante = Math.PI * DP * passo * (0.033 + (0.067 * NSPT / 15)) * 1000 + bustamante
                            ElseIf g_str.strati(I).terra.materiale.ToLower = "marna" Then
                                DP = DP * 1.15
                                bustamante = Math.PI * DP * passo * (0.1 + (0.05 * NSPT / 20)) * 1000 + bustamante
                            End If
                        Else
                            If g_str.strati(I).terra.materiale.ToLower = "sabbia" Then
                                DP = DP * 1.5
                                bustamante = Math.PI * DP * passo * (NSPT / 20 * 100) + bustamante
                            ElseIf g_str.strati(I).terra.materiale.ToLower = "argilla" Then
                                DP = DP * 1.5
                                bustamante = Math.PI * DP * passo * (0.095 + (0.085 * NSPT / 15)) * 1000 + bustamante
                            ElseIf g_str.strati(I).terra.materiale.ToLower = "marna" Then
                                DP = DP * 1.5
                                bustamante = Math.PI * DP * passo * (0.133 + (0.067 * NSPT / 20)) * 1000 + bustamante
                            End If
                        End If
                    ElseIf g_micro.tipologia = "c" Then
                        If g_str.strati(I).terra.materiale.ToLower = "sabbia" Then
                            DP = DP * 1.15
                            bustamante = Math.PI * DP * passo * (NSPT / 20 * 100) + bustamante
                        ElseIf g_str.strati(I).terra.materiale.ToLower = "argilla" Then
                            DP = DP * 1.2
                            bustamante = Math.PI * DP * passo * (0.033 + (0.067 * NSPT / 15)) * 1000 + bustamante
                        ElseIf g_str.strati(I).terra.materiale.ToLower = "marna" Then
                            DP = DP * 1.15
                            bustamante = Math.PI * DP * passo * (0.1 + (0.05 * NSPT / 20)) * 1000 + bustamante
                        End If
                    End If

                End If
            End If

            LC = LC - passo
        Next
        'laterale fusto
        sigmav = 0
        LC = 0
        ' The free length m.ll is walked from depth 0 in 1000 slices with the bowels formula,
        ' always using m.dp rather than an enlarged DP.
        LB = m.ll / 1000 ' lunghezza laterale fusto micropalo
        If g_main.CB_fusto.Checked Then
            For K = 0 To 999
                I = g_str.numero_strato_da_PC(LC - LB / 2)
                FI = Math.PI / 180 * g_str.strati(I).terra.fi
                COE = g_str.strati(I).terra.coesione
                sigmav = g_str.sigv(LC - LB / 2)
                laterale_fusto = Math.PI * m.dp * LB * ((1 - Math.Sin(FI)) * Math.Tan(FI) * sigmav + COE) + laterale_fusto
                LC = LC - LB
            Next
        End If
        'portata_punta
        If g_main.CB_punta.Checked = True Then
            If g_main.RB_formuletta.Checked Then
                'trova lo strato della punta
                I = g_str.numero_strato_da_PC(-m.ll - m.li)
                ' LB now holds the tip depth, reused for the stress lookups below.
                LB = -m.ll - m.li
                ' With RB_PuntaSbulbata, DP keeps its value from the last shaft slice, which may
                ' carry a Bustamante enlargement.
                If g_main.RB_PuntaNonSbulbata.Checked = True Then
                    DP = m.dp
                ElseIf g_main.RB_PuntaSbulbata.Checked Then
                End If

                FI = Math.PI / 180 * g_str.strati(I).terra.fi


                ' Material is compared here without ToLower, so unlike the shaft loop the match is
                ' case-sensitive.
                If g_main.CB_punta.Checked = True Then
                    ' prende il materiale dalla punta 
                    If g_str.strati(I).terra.materiale = "sabbia" Then
                        FIPC = Math.PI / 180 * (45 + 0.5 * g_str.strati(I).terra.fi)

                        Dim NPU As Double
                        Dim ESPON1 As Double
                        ESPON1 = Math.Exp(Math.PI * Math.Tan(FI))
                        ' Bearing factor e^(π·tanφ)·tan²(45°+φ/2); for φ = 30° this is about 6.1·3
                        ' = 18.4.
                        NPU = ESPON1 * Math.Tan(FIPC) ^ 2

                        ' A nonzero NSPT takes precedence, giving area·0.4·NSPT·1000 and leaving
                        ' NPU unused.
                        If g_str.strati(I).terra.NSPT <> 0 Then

                            punta = Math.PI / 4 * DP ^ 2 * (0.4 * g_str.strati(I).terra.NSPT) * 1000

                        Else

                            punta = Math.PI / 4 * DP ^ 2 * (NPU * g_str.sigv(LB))

                        End If
                    ElseIf g_str.strati(I).terra.materiale = "argilla" Or g_str.strati(I).terra.materiale = "marna" Then
                        Dim ad As Double

                        ' Clay and marl use area·(9·0.22·σv + σv); with σv = 100 this gives 198 +
                        ' 100 = 298 per unit area.
                        ad = g_str.sigv(LB) * 0.22
                        punta = Math.PI / 4 * DP ^ 2 * (ad * 9 + g_str.sigv(LB))

                    End If

                End If
            End If
        End If

        ' The free-length total is always added to bowels, zweck and veas. The other formulas get
        ' it only if they already hold a nonzero value, so formulas that were not applied stay at
        ' 0.
        bowels = bowels + laterale_fusto
        zweck = zweck + laterale_fusto
        veas = veas + laterale_fusto
        If user <> 0 Then user = user + laterale_fusto
        If schneebeli <> 0 Then schneebeli = schneebeli + laterale_fusto
        If mammino <> 0 Then mammino = mammino + laterale_fusto
        If bustamante <> 0 Then bustamante = bustamante + laterale_fusto
        If suzuki <> 0 Then suzuki = suzuki + laterale_fusto
        If littlejohn <> 0 Then littlejohn = littlejohn + laterale_fusto

    End Sub
End Class
End Namespace
