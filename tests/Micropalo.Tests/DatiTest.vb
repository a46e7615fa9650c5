''' <summary>
''' Checks how the Dati and Cedimenti tabs turn input into the shared objects: a type choice resets
''' pile fields, the grid adds, edits and removes layers, and a button suggests G from NSPT and unit
''' weight.
''' </summary>
Public Class DatiTest
    Inherits Programma

    <Fact>
    Public Sub Tipologia_imposta_palo_pressione_e_azzera_attrito()
        ' Nonzero, so that the type change can be seen setting it back to 0.
        g_str.strati(0).terra.SkinFriction = 80
        Assert.True(UI(Function()
                           g_main.CB_fusto.Checked = True
                           g_main.RB_A.Checked = True
                           Return aggiornaA 'read before a paint of the shown window clears it
                       End Function))
        Assert.Equal({"a", "0", "0"}, {g_micro.tipologia, CStr(g_micro.ll), CStr(g_micro.pi)})
        ' Type A also disables the pressure box and unchecks CB_fusto, which was checked just
        ' before.
        Assert.Equal({"0", "False", "False", "False"}, UI(Function() {g_main.TB_Pi.Text, CStr(g_main.TB_Pi.Enabled), CStr(g_main.CB_fusto.Checked), CStr(g_main.Label2000.Visible)}))
        Assert.Equal(0.0, g_str.strati(0).terra.SkinFriction)
        UI(Sub() g_main.RB_B.Checked = True)
        Assert.Equal({"b", "3", "500"}, {g_micro.tipologia, CStr(g_micro.ll), CStr(g_micro.pi)})
        Assert.Equal({"500", "True", "True"}, UI(Function() {g_main.TB_Pi.Text, CStr(g_main.TB_Pi.Enabled), CStr(g_main.Label500.Visible)}))
        ' The paint after the first call rebuilt A's bulb and lowered its flag; choosing B leaves
        ' that flag down.
        Assert.False(aggiornaA)
    End Sub

    <Fact>
    Public Sub Stratigrafia_aggiunge_modifica_e_rimuove_strati()
        UI(Sub() g_main.B_Aggiungi.PerformClick())
        Assert.Equal(2, g_str.strati.Count)
        Assert.Equal(2, UI(Function() g_main.Tabella.RowCount))
        ' True means the grid took the text; column 1 is the height and column 7 the Winkler
        ' value.
        Assert.True(UI(Function() Cella(1, 1, N("", 2.5))))
        Assert.True(UI(Function() Cella(1, 7, "3")))
        UI(Sub() g_main.Tabella.Rows(1).Cells(0).Value = "marna")
        Assert.Equal({"2.5", "3", "marna"}, {g_str.strati(1).h.ToString(Globalization.CultureInfo.InvariantCulture), CStr(g_str.strati(1).terra.winkler), g_str.strati(1).terra.materiale})
        ' Text in column 2 is refused and the cell stays in edit, so gamma keeps the new layer's
        ' 0.
        Assert.False(UI(Function() Cella(1, 2, "abc")))
        Assert.Equal(0.0, g_str.strati(1).terra.gamma)
        UI(Sub()
               ' The refused edit is dropped first; two removals from two layers then leave one,
               ' so the last layer stays.
               g_main.Tabella.CancelEdit()
               g_main.B_Rimuovi.PerformClick()
               g_main.B_Rimuovi.PerformClick()
           End Sub)
        Assert.Equal(1, g_str.strati.Count)
        Assert.Equal(1, UI(Function() g_main.Tabella.RowCount))
    End Sub

    <Fact>
    Public Sub Calcola_G_da_NSPT_gamma_e_terreno()
        UI(Sub()
               g_main.TabControl1.SelectedTab = g_main.Cedimenti
               g_main.TB_G_NSPT.Text = "10"
               g_main.TB_Gamma.Text = "18"
               g_main.BSuggerisciG.PerformClick()
           End Sub)
        Assert.Equal("54736", UI(Function() g_main.TB_G.Text))
        UI(Sub()
               g_main.ComboBox_G.SelectedIndex = 1
               g_main.BSuggerisciG.PerformClick()
           End Sub)
        ' The second soil choice gives a lower G from the same inputs.
        Assert.Equal("32397", UI(Function() g_main.TB_G.Text))
        UI(Sub() g_main.TB_G_NSPT.Text = "x")
        Assert.Equal({"Non hai inserito un numero!"}, Messaggi(Sub() g_main.BSuggerisciG.PerformClick()))
        Assert.Equal("32397", UI(Function() g_main.TB_G.Text))
    End Sub
End Class
