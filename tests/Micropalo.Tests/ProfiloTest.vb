Imports System.ComponentModel

Public Class ProfiloTest
    Inherits Programma

    Private Shared ReadOnly SABBIA As Color = Color.FromArgb(240, 220, 150)
    Private Const Y_6M As Integer = 408 'depth 6 m: 186 + (6 - 3) / 5 * 370

    <Fact>
    Public Sub Ingressi_del_pannello()
        'The flag is read on the program's thread, before a paint of the shown window clears it.
        Assert.True(UI(Function()
                           g_main.TB_carico.Text = "150"
                           Invio(g_main.TB_carico)
                           g_main.TB_ll.Text = "4"
                           Invio(g_main.TB_ll)
                           g_main.TB_li.Text = "6"
                           ' li is taken on Validating as well as on Enter.
                           Solleva(g_main.TB_li, "OnValidating", New CancelEventArgs)
                           Return aggiornaC
                       End Function))
        Assert.Equal({150.0, 4.0, 6.0}, {carico, g_micro.ll, g_micro.li})
        Dim uscita As New CancelEventArgs
        UI(Sub() g_main.TB_li.Text = "x")
        Assert.Equal({"Non hai inserito dei numeri!"}, Messaggi(Sub() Solleva(g_main.TB_li, "OnValidating", uscita)))
        ' A refused li cancels Validating and keeps its last value, 6.
        Assert.True(uscita.Cancel)
        Assert.Equal(6.0, g_micro.li)
        ' Valid text goes back so that closing in Dispose is not stopped by the same refusal.
        UI(Sub() g_main.TB_li.Text = "6")
    End Sub

    <Fact>
    Public Sub Falda_disegnata_alla_sua_quota_solo_se_attiva()
        Dim blu As Func(Of Bitmap, Integer, Boolean) = Function(quadro, y) quadro.GetPixel(150, y).ToArgb = Color.Blue.ToArgb
        Assert.False(blu(Profilo(), Y_6M))
        UI(Sub()
               g_main.TB_Falda.Text = "6"
               g_main.CheckBoxFalda.Checked = True
           End Sub)
        Dim b As Bitmap = Profilo()
        ' At zf 6 the line lies at y 408, and y 300 stays clear of it.
        Assert.True(blu(b, Y_6M))
        Assert.False(blu(b, 300))
        UI(Sub() g_main.CheckBoxFalda.Checked = False)
        Assert.False(blu(Profilo(), Y_6M))
    End Sub

    <Fact>
    Public Sub Freccia_in_giu_in_compressione_e_in_su_in_trazione()
        Dim cx As Integer = UI(Function() g_main.Panel4.Width) \ 2
        Dim rosso As Func(Of Bitmap, Integer, Boolean) = Function(quadro, y) quadro.GetPixel(cx - 4, y).ToArgb = Color.Red.ToArgb
        Dim b As Bitmap = Profilo()
        ' In compression the shaft runs from y 30 to 58 and the head spans 48 to 58; at y 52 the
        ' head reaches 4.2 px either side of cx, so cx − 4 is red, while at 36 there is only the 3
        ' px shaft.
        Assert.True(rosso(b, 52))
        Assert.False(rosso(b, 36))
        UI(Sub() g_main.RB_trazione.Checked = True)
        b = Profilo()
        Assert.False(rosso(b, 52))
        ' In tension the ends swap: the head points up to y 30 with its base at 40, so the red
        ' moves to 36 and leaves 52.
        Assert.True(rosso(b, 36))
    End Sub

    ''' <summary>
    ''' The checked type's bulb is rebuilt once from g_micro when its flag is up, then kept.
    ''' </summary>
    <Fact>
    Public Sub Bulbo_ricostruito_una_volta_per_tipologia()
        Assert.True(UI(Function()
                           g_main.TB_li.Text = "6"
                           Invio(g_main.TB_li)
                           Return aggiornaC
                       End Function))
        Profilo()
        Assert.False(aggiornaC)
        ' With ll 3 the bulb spans y 186 to 556; indices 99 and 100 are where the two halves of
        ' the 200 points meet.
        Assert.Equal({186, 556, 556, 186}, {poligonoC(0).Y, poligonoC(99).Y, poligonoC(100).Y, poligonoC(199).Y})
        Dim primo() As Point = CType(poligonoC.Clone, Point())
        Profilo()
        ' A paint with the flag down reuses the same points, random wandering included.
        Assert.Equal(primo, poligonoC)
        UI(Sub() g_main.RB_A.Checked = True)
        Profilo()
        Assert.False(aggiornaA)
        ' Type A sets ll to 0, so its bulb starts at the ground line, y 60.
        Assert.Equal({60, 556}, {poligonoA(0).Y, poligonoA(109).Y})
        ' A's roughness is 0, so the whole left side keeps one x.
        Assert.Single(poligonoA.Take(110).Select(Function(p) p.X).Distinct)
        Assert.Equal(primo, poligonoC)
    End Sub

    <Fact>
    Public Sub Strato_aggiunto_disegnato_come_fascia()
        UI(Sub() Cella(0, 1, "4"))
        ' The last layer is filled to the panel's bottom whatever its height.
        Assert.Equal(SABBIA.ToArgb, Profilo().GetPixel(100, Y_6M).ToArgb)
        UI(Sub()
               g_main.B_Aggiungi.PerformClick()
               g_main.Tabella.Rows(1).Cells(0).Value = "argilla"
           End Sub)
        Dim b As Bitmap = Profilo()
        Assert.Equal(Color.FromArgb(190, 150, 110).ToArgb, b.GetPixel(100, Y_6M).ToArgb)
        ' Layer 0 now ends at 4 m, which is y 260, so y 200 is sand and 408 clay.
        Assert.Equal(SABBIA.ToArgb, b.GetPixel(100, 200).ToArgb)
    End Sub
End Class
