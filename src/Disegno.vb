''' <summary>
''' Draws the soil profile and the micropile for Panel4. It is a sketch, not to scale along the
''' pile: depths 0..ll go onto y 60..186 and ll..ll+li onto y 186..556, deeper ones going on at
''' the bonded length's scale. With ll = 0 the bulb starts at the ground line.
''' </summary>
Public Module Disegno
    Private Const Y_PC As Single = 60
    Private Const Y_LL As Single = 186
    Private Const Y_LI As Single = 556
    Private caso As New Random
    Private testo As New Font("Arial", 8)
    Private pennaSuolo As New Pen(Color.Black, 2)
    Private pennaFalda As New Pen(Color.Blue, 2)
    Private pennaCarico As New Pen(Color.Red, 3)

    ''' <summary>
    ''' The y of a depth z (m, positive downward).
    ''' </summary>
    Private Function quota(ByVal z As Double) As Single
        If z <= g_micro.ll And g_micro.ll > 0 Then Return CSng(Y_PC + (Y_LL - Y_PC) * z / g_micro.ll)
        Dim testa As Single = If(g_micro.ll > 0, Y_LL, Y_PC)
        Return CSng(testa + (Y_LI - testa) * (z - g_micro.ll) / Math.Max(g_micro.li, 0.01))
    End Function

    Private Function colore(ByVal materiale As String) As Color
        Select Case materiale.ToLower
            Case "sabbia"
                Return Color.FromArgb(240, 220, 150)
            Case "argilla"
                Return Color.FromArgb(190, 150, 110)
            Case "marna"
                Return Color.FromArgb(165, 180, 160)
        End Select
        Return Color.LightGray
    End Function

    ''' <summary>
    ''' Rebuilds a bulb outline: the first half of the points goes down the left side, the second
    ''' half back up the right one. Each side wanders outward by up to scabrezza pixels.
    ''' </summary>
    Private Sub bulbo(ByVal punti() As Point, ByVal cx As Integer, ByVal raggio As Integer, ByVal scabrezza As Integer)
        Dim meta As Integer = punti.Length \ 2
        Dim alto As Single = quota(g_micro.ll)
        Dim basso As Single = quota(g_micro.ll + g_micro.li)
        Dim sinistra, destra As Integer
        For k As Integer = 0 To meta - 1
            Dim y As Integer = CInt(alto + (basso - alto) * k / (meta - 1))
            sinistra = Math.Min(scabrezza, Math.Max(0, sinistra + caso.Next(-1, 2)))
            destra = Math.Min(scabrezza, Math.Max(0, destra + caso.Next(-1, 2)))
            punti(k) = New Point(cx - raggio - sinistra, y)
            punti(punti.Length - 1 - k) = New Point(cx + raggio + destra, y)
        Next
    End Sub

    Public Sub disegna(ByVal grafica As Graphics)
        Dim larghezza As Single = grafica.VisibleClipBounds.Width
        Dim altezza As Single = grafica.VisibleClipBounds.Height
        Dim cx As Integer = CInt(larghezza / 2)
        grafica.Clear(Color.White)

        'strati
        Dim z As Double = 0
        For i As Integer = 0 To g_str.strati.Count - 1
            Dim alto As Single = quota(z)
            z += g_str.strati(i).h
            Dim basso As Single = If(i = g_str.strati.Count - 1, altezza, quota(z))
            Using pennello As New SolidBrush(colore(g_str.strati(i).terra.materiale))
                grafica.FillRectangle(pennello, 0, alto, larghezza, basso - alto)
            End Using
            grafica.DrawLine(Pens.DimGray, 0, alto, larghezza, alto)
            grafica.DrawString(g_str.strati(i).terra.materiale, testo, Brushes.Black, larghezza - 70, alto + 2)
        Next
        grafica.DrawLine(pennaSuolo, 0, Y_PC, larghezza, Y_PC)

        'falda
        If g_falda.attiva Then
            Dim y As Single = quota(g_falda.zf)
            grafica.DrawLine(pennaFalda, 0, y, larghezza, y)
            grafica.DrawString("Falda", testo, Brushes.Blue, 64, y - 14)
        End If

        'quote del tratto libero e del bulbo
        Dim testa As Single = quota(g_micro.ll)
        grafica.DrawLine(Pens.Black, 20, Y_PC, 20, Y_LI)
        For Each y As Single In {Y_PC, testa, Y_LI}
            grafica.DrawLine(Pens.Black, 15, y, 25, y)
        Next

        'micropalo: fusto e bulbo della tipologia scelta
        grafica.FillRectangle(Brushes.Gray, cx - 6, Y_PC, 12, testa - Y_PC)
        Dim poligono() As Point
        If g_main.RB_A.Checked Then
            If aggiornaA Then bulbo(poligonoA, cx, 7, 0) : aggiornaA = False
            poligono = poligonoA
        ElseIf g_main.RB_B.Checked Then
            If aggiornaB Then bulbo(poligonoB, cx, 9, 2) : aggiornaB = False
            poligono = poligonoB
        Else
            If aggiornaC Then bulbo(poligonoC, cx, 13, 8) : aggiornaC = False
            poligono = poligonoC
        End If
        grafica.FillPolygon(Brushes.DarkGray, poligono)
        grafica.DrawPolygon(Pens.Black, poligono)

        'carico: verso il basso in compressione, verso l'alto in trazione
        Dim coda As Single = If(g_main.RB_compressione.Checked, 30, Y_PC - 2)
        Dim punta As Single = If(g_main.RB_compressione.Checked, Y_PC - 2, 30)
        Dim verso As Single = Math.Sign(punta - coda)
        grafica.DrawLine(pennaCarico, cx, coda, cx, punta)
        grafica.FillPolygon(Brushes.Red, {New PointF(cx - 7, punta - 10 * verso), New PointF(cx + 7, punta - 10 * verso), New PointF(cx, punta)})
    End Sub
End Module
