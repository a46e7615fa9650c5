''' <summary>
''' Starts the program through Programma and checks what Main shows on opening, then how the grid's
''' friction cell leads to the chosen type's table and back. Actions run on the program's thread
''' through UI, Solleva and Invio; Aperta finds open forms and Messaggi collects the texts of the
''' message boxes shown.
''' </summary>
Public Class AvvioTest
    Inherits Programma

    <Fact>
    Public Sub Avvio_apre_Main_con_titolo_schede_e_valori_iniziali()
        Assert.Equal("IS MicroPali", g_dp.TitoloProg)
        Assert.Equal(g_dp.IntestazioneProgramma(), UI(Function() g_main.Text))
        Assert.Equal({"Dati", "Parametri di calcolo", "Cedimenti", "Risultati"},
                     UI(Function() g_main.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray))
        ' N with an empty format writes in the current culture, so the expected diameters carry
        ' the same decimal separator as the text boxes.
        Assert.Equal({N("", 0.2), N("", 0.18), N("", 0.15), "2000", "100", "3", "5"},
                     UI(Function() {g_main.TB_Dp.Text, g_main.TB_De.Text, g_main.TB_Di.Text, g_main.TB_Pi.Text, g_main.TB_carico.Text, g_main.TB_ll.Text, g_main.TB_li.Text}))
        ' Column 6 of the first layer shows the word Tabella instead of a friction value.
        Assert.Equal({"sabbia", "20", "18", "30", "0", "0", "Tabella", "0"},
                     UI(Function() g_main.Tabella.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray))
        Assert.Null(Aperta(GetType(IS_Esterni.Attivazione)))
    End Sub

    <Fact>
    Public Sub Correlazioni_si_apre_dal_bottone()
        UI(Sub() g_main.B_Correlazioni.PerformClick())
        Assert.NotNull(Aperta(GetType(Correlazioni)))
    End Sub

    ''' <summary>
    ''' The grid's button opens the checked type's table, by click or by Enter; bad input, by Ok or
    ''' by Enter, says so and keeps the table open and the layer's value, a number entered with Enter
    ''' goes into the layer and the grid.
    ''' </summary>
    <Theory>
    <InlineData("D", GetType(Tabelle_IRS), "TB_IRSSkinFriction", "B_OK_IRSSkinFriction", False)>
    <InlineData("C", GetType(Tabelle_IGU), "TB_IGUSkinFriction", "B_OK_IGUSkinFriction", True)>
    <InlineData("A", GetType(Tabelle_Gravita), "TB_GravitySkinFriction", "B_OK_GravitySkinFriction", False)>
    <InlineData("B", GetType(Tabelle_B), "TB_RadiceSkinFriction", "B_OK_RadiceSkinFriction", True)>
    Public Sub Tabella_di_attrito_laterale(tipo As String, modulo As Type, casella As String, ok As String, perTasto As Boolean)
        UI(Sub()
               g_main.B_Aggiungi.PerformClick()
               ' The type buttons sit in Panel2, each named RB_ plus its letter.
               CType(g_main.Panel2.Controls("RB_" & tipo), RadioButton).Checked = True
               If perTasto Then
                   g_main.Tabella.Focus()
                   ' Row 1 is the layer just added and column 6 its friction cell; Enter there
                   ' must open the same table as a click.
                   g_main.Tabella.CurrentCell = g_main.Tabella.Rows(1).Cells(6)
                   Invio(g_main.Tabella)
               Else
                   Solleva(g_main.Tabella, "OnCellContentClick", New DataGridViewCellEventArgs(6, 1))
               End If
           End Sub)
        Dim tabella As Form = Aperta(modulo)
        Assert.NotNull(tabella)
        ' Set directly, so that the asserts below can show that refused text leaves it alone.
        g_str.strati(1).terra.SkinFriction = 7
        Dim testo As TextBox = UI(Function() CType(tabella.Controls(casella), TextBox))
        UI(Sub() testo.Text = "abc")
        Assert.Equal({"Input errato!"}, Messaggi(Sub() CType(tabella.Controls(ok), Button).PerformClick()))
        Assert.Equal({"Input errato!"}, Messaggi(Sub() Invio(testo)))
        ' Bad input keeps the table open for another try.
        Assert.NotNull(Aperta(modulo))
        Assert.Equal(7.0, g_str.strati(1).terra.SkinFriction)
        UI(Sub()
               testo.Text = N("", 12.5)
               Invio(testo)
           End Sub)
        Assert.Null(Aperta(modulo))
        Assert.Equal(12.5, g_str.strati(1).terra.SkinFriction)
        ' The value reaches row 1's cell too, while row 0 keeps its Tabella text.
        Assert.Equal(12.5, UI(Function() g_main.Tabella.Rows(1).Cells(6).Value))
        Assert.Equal("Tabella", UI(Function() g_main.Tabella.Rows(0).Cells(6).Value))
    End Sub
End Class
