' Collects the input for a calculation on a Windows Form and writes each accepted value straight
' into shared objects (g_str.strati, g_micro, g_falda, carico). Row i of the grid Tabella always
' stands for g_str.strati(i), so adding, removing and editing rows keeps both lists in step.
' Almost every accepted edit invalidates Panel4, whose Paint handler redraws through
' Disegno.disegna into an off-screen bitmap. Edits call calcolo only while the "Risultati" tab is
' selected, and switching to that tab also runs calcolo. AmmazzaEventi is raised during
' InitializeComponent so that handlers which check it ignore the designer's own property changes.
Imports IS_MideVanBase
Imports IS_Esterni

Public Class Main
  ''' <summary>
  ''' Off-screen image that Disegna paints into before copying it to Panel4. It stays Nothing until
  ''' after InitializeComponent, and Panel4_Resize replaces it whenever the panel changes size.
  ''' </summary>
  Private bmp As Bitmap

  Sub New()

    ' Chiamata richiesta da Progettazione Windows Form.
    AmmazzaEventi = True
    InitializeComponent()
    AmmazzaEventi = False

    ' Aggiungere le eventuali funzioni di inizializzazione successive all'chiamata a InitializeComponent().
    bmp = New Bitmap(Panel4.Size.Width, Panel4.Size.Height)

    ' Starts with the same label visibility that RB_D_CheckedChanged sets.
    Label2000.Show()
    Label1000.Hide()
    Label500.Hide()


    Me.Label13.Text = "ν [ ]"

    ' The window caption comes from g_dp rather than from the designer.
    Me.Text = g_dp.IntestazioneProgramma()

    ' Index 0 selects the first correlation in BSuggerisciG_Click.
    Me.ComboBox_G.SelectedIndex = 0


    Me.Label16.Text = "γ [kN/m³]"


    ' Each default is written with separatore as its decimal mark, so the same figure appears in
    ' either notation.
    If (separatore = ",") Then
      Me.TB_Dp.Text = "0,2"
    Else
      Me.TB_Dp.Text = "0.2"
    End If

    If (separatore = ",") Then
      Me.TB_De.Text = "0,18"
    Else
      Me.TB_De.Text = "0.18"
    End If

    If (separatore = ",") Then
      Me.TB_Di.Text = "0,15"
    Else
      Me.TB_Di.Text = "0.15"
    End If


    Me.B_Correlazioni.Text = "Correlazioni NSPT <=> φ"

  End Sub

  Private Sub Main_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    ' In demo mode the activation dialog decides whether the form stays open. Cancel closes it,
    ' and OK closes it after trying to start a new instance. Any other result leaves the form
    ' running.
    If g_dp.DemoAttiva Then
      Dim FF As New Attivazione
      Dim D As DialogResult = FF.ShowDialog(Me)
      If D = Windows.Forms.DialogResult.Cancel Then
        Me.Close()
        Exit Sub
      Else
        If D = Windows.Forms.DialogResult.OK Then
          MessageBox.Show("IS MicroPalo attivato correttamente! Il programma verrà riavviato automaticamente.", g_dp.TitoloProg, MessageBoxButtons.OK, MessageBoxIcon.Information)
          ' If a new instance cannot be started, the user is only told to restart by hand. This
          ' form closes either way.
          If Not MideVan.App.AvviaNuovaIstanza() Then
            MessageBox.Show("IS MicroPalo attivato correttamente! Si consiglia di riavviare il programma.", g_dp.TitoloProg, MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
          Me.Close()
          Exit Sub
        End If
      End If
    End If

  End Sub

  Protected Overrides Sub OnHandleCreated(e As EventArgs)
    MyBase.OnHandleCreated(e)

    ' Rebuilds the grid as a single row filled from g_str.strati(0), so that list must already
    ' hold at least one layer here. Column order: 0 material, 1 h, 2 gamma, 3 fi, 4 coesione, 5
    ' NSPT, 6 table button, 7 winkler.
    Tabella.Rows.Clear()
    Tabella.RowCount = 1
    Tabella.Rows(0).Cells(0).Value = "sabbia"
    Tabella.Rows(0).Cells(1).Value = g_str.strati(0).h
    Tabella.Rows(0).Cells(2).Value = g_str.strati(0).terra.gamma
    Tabella.Rows(0).Cells(3).Value = g_str.strati(0).terra.fi
    Tabella.Rows(0).Cells(4).Value = g_str.strati(0).terra.coesione
    Tabella.Rows(0).Cells(5).Value = g_str.strati(0).terra.NSPT
    ' Column 6 only carries the button caption and has no matching layer field.
    Tabella.Rows(0).Cells(6).Value = "Tabella"
    Tabella.Rows(0).Cells(7).Value = g_str.strati(0).terra.winkler

    ' Turning off click-to-sort keeps row order fixed. Other handlers use the row index directly
    ' as the index into g_str.strati and as RigaCheChiama.
    For i As Integer = 0 To (Tabella.Columns.Count - 1)
      Tabella.Columns(i).SortMode = DataGridViewColumnSortMode.Programmatic
      'Disabilita l'ordinamento per colonna
    Next

    ' Headers with Greek letters and superscripts are set in code here, after the handle exists.
    Tabella.Columns(2).HeaderCell.Value = "γ [kN/m³]"

    Tabella.Columns(3).HeaderCell.Value = "φ[°]"

    Tabella.Columns(7).HeaderCell.Value = "Winkler [kg/cm³]"

  End Sub

  ''' <summary>
  ''' Opens the table form that matches the checked type radio button. RigaCheChiama is set to the
  ''' clicked row before that form is created. If no radio button is checked, nothing opens.
  ''' </summary>
  Private Sub Tabella_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabella.CellContentClick

    Dim table As DataGridView = CType(sender, DataGridView)

    ' Verifica che il tipo di colonna sia quello previsto e che non ci
    ' si trovi sulla riga di intestazione.
    If TypeOf table.Columns(e.ColumnIndex) Is DataGridViewButtonColumn AndAlso _
       e.RowIndex >= 0 Then

      If RB_D.Checked = True Then
        RigaCheChiama = e.RowIndex
        Dim frmTabella As New Tabelle_IRS
        frmTabella.Show()
      ElseIf RB_C.Checked = True Then
        RigaCheChiama = e.RowIndex
        Dim frmTabella As New Tabelle_IGU
        frmTabella.Show()
      ElseIf RB_A.Checked = True Then
        RigaCheChiama = e.RowIndex
        Dim frmTabella As New Tabelle_Gravita
        frmTabella.Show()
      ElseIf RB_B.Checked = True Then
        RigaCheChiama = e.RowIndex
        Dim frmTabella As New Tabelle_B
        frmTabella.Show()
      End If
    End If
  End Sub
#Region "Tabella"

  ''' <summary>
  ''' Keyboard route to the same forms as Tabella_CellContentClick. Enter opens a form only when the
  ''' current cell is in column 6. CurrentCellAddress.X is the column and Y is the row.
  ''' </summary>
  Private Sub Tabella_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Tabella.KeyDown

    If e.KeyCode = Keys.Enter Then
      If Tabella.CurrentCellAddress.X = 6 Then
        If RB_D.Checked = True Then
          RigaCheChiama = Tabella.CurrentCellAddress.Y
          Dim frmTabella As New Tabelle_IRS
          frmTabella.Show()
        ElseIf RB_C.Checked = True Then
          RigaCheChiama = Tabella.CurrentCellAddress.Y
          Dim frmTabella As New Tabelle_IGU
          frmTabella.Show()
        ElseIf RB_A.Checked = True Then
          RigaCheChiama = Tabella.CurrentCellAddress.Y
          Dim frmTabella As New Tabelle_Gravita
          frmTabella.Show()

        ElseIf RB_B.Checked = True Then
          RigaCheChiama = Tabella.CurrentCellAddress.Y
          Dim frmTabella As New Tabelle_B
          frmTabella.Show()
        End If
      End If

    End If

  End Sub

  ''' <summary>
  ''' Rejects text that does not parse as a Double in the numeric columns 1–5 and 7. Setting
  ''' e.Cancel keeps the user in the cell until the text is valid. Column 0 is free text and column
  ''' 6 is not checked. For example, typing "abc" into the gamma column is refused, and the layer
  ''' keeps its old value.
  ''' </summary>
  Private Sub Tabella_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Tabella.CellValidating

    Dim novo As Boolean

    'Skip new rows.
    If (Tabella.Rows(e.RowIndex).IsNewRow) Then
      novo = True
    Else
      novo = False
    End If

    If Not novo Then

      Dim valore As Object
      valore = e.FormattedValue

      'Prova a convertire i valori nei vari formati. Se sbagliato, annulla il valore inserito

      Select Case e.ColumnIndex
        Case 0

        Case 1
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True
          End If

        Case 2
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True 'Set to True to abort event.
          End If

        Case 3
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True 'Set to True to abort event.
          End If

        Case 4
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True 'Set to True to abort event.
          End If

        Case 5
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True 'Set to True to abort event.
          End If

        Case 7
          'Colonna del valore 
          If Not Double.TryParse(valore.ToString, Nothing) Then
            e.Cancel = True 'Set to True to abort event.
          End If
      End Select
    End If

  End Sub

  ''' <summary>
  ''' Copies the committed cell value into the layer with the same index as the row. Column 6 is the
  ''' side-friction button and is not stored here. Mono raises CellValidated before it commits the
  ''' edited value, so CellValueChanged, which follows the commit, stores it too.
  ''' </summary>
  Private Sub Tabella_CellValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabella.CellValidated, Tabella.CellValueChanged
    ' Silenzio exception warning
    If e.RowIndex < 0 Then
      ' The header row has index -1, which would make Tabella.Rows throw.
      Return
    End If

    Dim valore As Object

    Dim riga As DataGridViewRow

    riga = Tabella.Rows(e.RowIndex)

    If Not riga.IsNewRow Then
      ' Reads the committed Value rather than the formatted text. Each numeric case writes to the
      ' layer and redraws only when the value parses, so a failed parse leaves the layer as it
      ' was.
      valore = riga.Cells(e.ColumnIndex).Value
      Select Case e.ColumnIndex
        Case 0
          'Colonna del terreno
          g_str.strati(e.RowIndex).terra.materiale = valore.ToString
          Panel4.Invalidate()

        Case 1
          'Colonna del valore 
          Dim h As Double
          If Double.TryParse(valore.ToString, h) Then
            g_str.strati(e.RowIndex).h = h
            Panel4.Invalidate()
          End If

        Case 2
          'Colonna del valore 
          Dim gamma As Double
          If Double.TryParse(valore.ToString, gamma) Then
            g_str.strati(e.RowIndex).terra.gamma = gamma
            Panel4.Invalidate()
          End If

        Case 3
          'Colonna del valore 
          Dim fi As Double
          If Double.TryParse(valore.ToString, fi) Then
            g_str.strati(e.RowIndex).terra.fi = fi
            Panel4.Invalidate()
          End If

        Case 4
          'Colonna del valore 
          Dim coesione As Double
          If Double.TryParse(valore.ToString, coesione) Then
            g_str.strati(e.RowIndex).terra.coesione = coesione
            Panel4.Invalidate()
          End If

        Case 5
          'Colonna del valore 
          Dim NSPT As Double
          If Double.TryParse(valore.ToString, NSPT) Then
            g_str.strati(e.RowIndex).terra.NSPT = NSPT
            Panel4.Invalidate()
          End If

        Case 7
          'Colonna del valore 
          Dim winkler As Double
          If Double.TryParse(valore.ToString, winkler) Then
            g_str.strati(e.RowIndex).terra.winkler = winkler
            Panel4.Invalidate()
          End If

      End Select
    End If

  End Sub

  ''' <summary>
  ''' Appends a default Strato and then a grid row for it. Because the grid had exactly one row per
  ''' layer before this, the new row's index r equals the new layer's index. That row is filled from
  ''' the layer's own defaults so that both sides agree.
  ''' </summary>
  Private Sub BNuovoStrato_Click(sender As System.Object, e As System.EventArgs) Handles B_Aggiungi.Click

    Dim nuovoStrato As New Geotecnica.Strato
    g_str.strati.Add(nuovoStrato)
    Dim r As Integer
    r = g_str.strati.Count - 1
    Tabella.Rows.Add()
    Tabella.Rows(r).Cells(0).Value = g_str.strati(r).terra.materiale
    Tabella.Rows(r).Cells(1).Value = g_str.strati(r).h
    Tabella.Rows(r).Cells(2).Value = g_str.strati(r).terra.gamma
    Tabella.Rows(r).Cells(3).Value = g_str.strati(r).terra.fi
    Tabella.Rows(r).Cells(4).Value = g_str.strati(r).terra.coesione
    Tabella.Rows(r).Cells(5).Value = g_str.strati(r).terra.NSPT
    Tabella.Rows(r).Cells(6).Value = "Tabella"
    Tabella.Rows(r).Cells(7).Value = g_str.strati(r).terra.winkler
    Panel4.Invalidate()

  End Sub

  Private Sub BRimuoviStrato_Click(sender As System.Object, e As System.EventArgs) Handles B_Rimuovi.Click
    ' The condition needs at least two rows, so the last remaining layer can never be removed. The
    ' last layer and the last row are removed together to keep the row-to-layer mapping.
    If Tabella.RowCount - 1 > 0 Then
      g_str.strati.Remove(g_str.strati.Last)
      Tabella.Rows.RemoveAt(Tabella.RowCount - 1)
      Panel4.Invalidate()
    End If

  End Sub

  ''' <summary>
  ''' Type "a" sets both ll and pi to 0 and locks TB_Pi. It also unchecks and hides CB_fusto.
  ''' </summary>
  Private Sub RB_A_CheckedChanged(sender As Object, e As System.EventArgs) Handles RB_A.CheckedChanged
    If AmmazzaEventi = False Then
      If RB_A.Checked = True Then
        g_micro.tipologia = "a"
        g_micro.ll = 0
        g_micro.pi = 0
        TB_Pi.Enabled = False
        TB_Pi.Text = "0"
        Label500.Hide()
        Label1000.Hide()
        Label2000.Hide()
        aggiornaA = True
        Panel4.Invalidate()
        CB_fusto.Checked = False
        CB_fusto.Hide()
        ' Changing type clears each layer's SkinFriction and resets its button caption. Any value
        ' chosen earlier from a table has to be picked again. The loop assumes grid row ii exists
        ' for every layer ii.
        For ii As Integer = 0 To g_str.strati.Count - 1
          g_str.strati(ii).terra.SkinFriction = 0
          Tabella.Rows(ii).Cells(6).Value = "Tabella"
        Next
      Else
        ' The unchecked button of a pair clears its own update flag.
        aggiornaA = False
      End If
    End If
  End Sub

  Private Sub RB_B_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_B.CheckedChanged
    If AmmazzaEventi = False Then
      If Me.RB_B.Checked = True Then
        g_micro.tipologia = "b"
        ' ll is taken from TB_ll. If the text does not parse, TryParse sets it to 0.
        Double.TryParse(TB_ll.Text, g_micro.ll)
        ' Each of types b, c and d fixes its own pi (500, 1000, 2000), shows it in TB_Pi and shows
        ' the matching label.
        g_micro.pi = 500
        TB_Pi.Enabled = True
        TB_Pi.Text = "500"
        Label500.Show()
        Label1000.Hide()
        Label2000.Hide()
        aggiornaB = True
        Panel4.Invalidate()
        CB_fusto.Show()
        For ii As Integer = 0 To g_str.strati.Count - 1
          g_str.strati(ii).terra.SkinFriction = 0
          Tabella.Rows(ii).Cells(6).Value = "Tabella"
        Next
      Else
        aggiornaB = False
      End If
    End If
  End Sub

  Private Sub RB_C_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_C.CheckedChanged
    If AmmazzaEventi = False Then
      If Me.RB_C.Checked = True Then
        g_micro.tipologia = "c"
        Double.TryParse(TB_ll.Text, g_micro.ll)
        g_micro.pi = 1000
        TB_Pi.Enabled = True
        TB_Pi.Text = "1000"
        Label500.Hide()
        Label1000.Show()
        Label2000.Hide()
        aggiornaC = True
        Panel4.Invalidate()
        CB_fusto.Show()
        For ii As Integer = 0 To g_str.strati.Count - 1
          g_str.strati(ii).terra.SkinFriction = 0
          Tabella.Rows(ii).Cells(6).Value = "Tabella"
        Next
      Else
        aggiornaC = False
      End If
    End If
  End Sub

  Private Sub RB_D_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_D.CheckedChanged
    If AmmazzaEventi = False Then
      If Me.RB_D.Checked = True Then
        g_micro.tipologia = "d"
        ' ll is read the same way as for types b and c, so an unparseable TB_ll gives 0 here too.
        Double.TryParse(TB_ll.Text, g_micro.ll)
        g_micro.pi = 2000
        TB_Pi.Enabled = True
        TB_Pi.Text = "2000"
        Label500.Hide()
        Label1000.Hide()
        Label2000.Show()
        aggiornaC = True
        Panel4.Invalidate()
        CB_fusto.Show()
        For ii As Integer = 0 To g_str.strati.Count - 1
          g_str.strati(ii).terra.SkinFriction = 0
          Tabella.Rows(ii).Cells(6).Value = "Tabella"
        Next
      Else
        aggiornaC = False
      End If
    End If
  End Sub

#End Region

  Private Sub CheckBoxFalda_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxFalda.CheckedChanged
    ' Enabling the water table also reads zf from TB_Falda right away. Unparseable text gives 0.
    ' Disabling only clears attiva and keeps the last zf.
    If CheckBoxFalda.Checked = True Then
      TB_Falda.Enabled = True
      g_falda.attiva = True
      Double.TryParse(TB_Falda.Text, g_falda.zf)
      Panel4.Invalidate()
    Else
      TB_Falda.Enabled = False
      g_falda.attiva = False
      Panel4.Invalidate()
    End If
  End Sub

  Private Sub TB_Falda_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TB_Falda.Validating
    Dim zf As Double
    If Double.TryParse(TB_Falda.Text, zf) Then
      g_falda.zf = zf
      Panel4.Invalidate()
    Else
      MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      ' Cancelling keeps focus in TB_Falda until the text is a number.
      e.Cancel = True
    End If
  End Sub

  ''' <summary>
  ''' Enter applies the value but, unlike Validating, does not hold focus when the text is wrong.
  ''' Escape reverts the box's last edit.
  ''' </summary>
  Private Sub TB_Falda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_Falda.KeyDown
    If e.KeyCode = Keys.Enter Then
      Dim zf As Double
      If Double.TryParse(TB_Falda.Text, zf) Then
        g_falda.zf = zf
        Panel4.Invalidate()
      Else
        MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

    ElseIf e.KeyCode = Keys.Escape Then
      TB_Falda.Undo()
    End If
  End Sub

  Private Sub RB_compressione_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_compressione.CheckedChanged
    If AmmazzaEventi = False Then
      ' calcolo runs before any controls are shown or hidden.
      If TabControl1.SelectedTab.Name = "Risultati" Then
        calcolo()
      End If

      If RB_compressione.Checked = True Then
        CB_punta.Show()
        RB_forfettario.Show()
        RB_formuletta.Show()
        Label11.Enabled = True
        Label14.Enabled = True
        Label12.Enabled = True
        Label13.Enabled = True
        TB_G.Enabled = True
        TB_Nu.Enabled = True
        StimaG.Enabled = True
      End If


      Panel4.Invalidate()
    End If
  End Sub

  ''' <summary>
  ''' Traction hides the tip options and disables the G and ν inputs. Unchecking CB_punta also
  ''' triggers CB_punta_CheckedChanged, which disables both tip radio buttons and hides GroupBox2.
  ''' </summary>
  Private Sub RB_trazione_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_trazione.CheckedChanged
    If AmmazzaEventi = False Then
      If TabControl1.SelectedTab.Name = "Risultati" Then
        calcolo()
      End If
      If RB_trazione.Checked = True Then
        CB_punta.Checked = False
        CB_punta.Hide()
        RB_forfettario.Hide()
        RB_formuletta.Hide()
        Label11.Enabled = False
        Label14.Enabled = False
        Label12.Enabled = False
        Label13.Enabled = False
        TB_G.Enabled = False
        TB_Nu.Enabled = False
        StimaG.Enabled = False
      End If


    End If
  End Sub

  Private Sub TB_carico_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_carico.KeyDown
    If e.KeyCode = Keys.Enter Then
      ' A failed parse leaves carico as it was, and calcolo below still runs with that value.
      Dim nuovoCarico As Double
      If Double.TryParse(TB_carico.Text, nuovoCarico) Then
        carico = nuovoCarico
        ' SuppressKeyPress stops the Enter key from reaching the text box once the load has been
        ' accepted.
        e.SuppressKeyPress = True

      Else
        MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
      If TabControl1.SelectedTab.Name = "Risultati" Then
        calcolo()
      End If


    ElseIf e.KeyCode = Keys.Escape Then
      TB_carico.Undo()
    End If

  End Sub

  ''' <summary>
  ''' Same rule as the Enter handler, but a bad number also cancels validation, holding focus.
  ''' calcolo still runs, using the previous carico.
  ''' </summary>
  Private Sub TB_carico_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TB_carico.Validating
    Dim nuovoCarico As Double
    If Double.TryParse(TB_carico.Text, nuovoCarico) Then
      carico = nuovoCarico
      Panel4.Invalidate()
    Else
      e.Cancel = True
      MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
    If TabControl1.SelectedTab.Name = "Risultati" Then
      calcolo()
    End If

  End Sub

  ''' <summary>
  ''' The first TryParse is only used for the comparison. If the text does not parse, ll is 0, so
  ''' when g_micro.ll is already 0 nothing happens and no message is shown. When ll differs, it is
  ''' stored and the update flag for the checked type is set. The view is then redrawn, and
  ''' recalculated if the results tab is open.
  ''' </summary>
  Private Sub TB_ll_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_ll.KeyDown
    If e.KeyCode = Keys.Enter Then
      Dim ll As Double
      Double.TryParse(TB_ll.Text, ll)
      If ll <> g_micro.ll Then
        If Double.TryParse(TB_ll.Text, ll) Then
          g_micro.ll = ll
          If RB_A.Checked = True Then aggiornaA = True
          If RB_B.Checked = True Then aggiornaB = True
          If RB_C.Checked = True Or RB_D.Checked = True Then aggiornaC = True
          e.SuppressKeyPress = True
          If TabControl1.SelectedTab.Name = "Risultati" Then
            calcolo()
          End If

          Panel4.Invalidate()
        Else
          MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      End If
    ElseIf e.KeyCode = Keys.Escape Then
      TB_ll.Undo()
    End If
  End Sub

  ''' <summary>
  ''' Same flow as TB_ll_KeyDown, applied to li and g_micro.li.
  ''' </summary>
  Private Sub TB_li_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TB_li.KeyDown
    If e.KeyCode = Keys.Enter Then
      Dim li As Double
      Double.TryParse(TB_li.Text, li)
      If li <> g_micro.li Then
        If Double.TryParse(TB_li.Text, li) Then
          g_micro.li = li
          If RB_A.Checked = True Then aggiornaA = True
          If RB_B.Checked = True Then aggiornaB = True
          If RB_C.Checked = True Or RB_D.Checked = True Then aggiornaC = True
          e.SuppressKeyPress = True

          If TabControl1.SelectedTab.Name = "Risultati" Then
            calcolo()
          End If
          Panel4.Invalidate()
        Else
          MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
      End If
    ElseIf e.KeyCode = Keys.Escape Then
      TB_li.Undo()
    End If
  End Sub

  ''' <summary>
  ''' Parses once to validate and compare, then parses again directly into g_micro.ll. calcolo runs
  ''' only when the value actually changed.
  ''' </summary>
  Private Sub TB_ll_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TB_ll.Validating
    Dim ll As Double
    If Double.TryParse(TB_ll.Text, ll) = False Then
      e.Cancel = True
      MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Else
      If ll <> g_micro.ll Then
        If Double.TryParse(TB_ll.Text, g_micro.ll) Then
          Panel4.Invalidate()
          If RB_A.Checked = True Then aggiornaA = True
          If RB_B.Checked = True Then aggiornaB = True
          If RB_C.Checked = True Or RB_D.Checked = True Then aggiornaC = True
        Else
          e.Cancel = True
          MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If TabControl1.SelectedTab.Name = "Risultati" Then
          calcolo()
        End If

      End If
    End If
  End Sub

  ''' <summary>
  ''' Mirror of TB_ll_Validating for li.
  ''' </summary>
  Private Sub TB_li_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles TB_li.Validating
    Dim li As Double
    If Double.TryParse(TB_li.Text, li) = False Then
      e.Cancel = True
      MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Else
      If li <> g_micro.li Then
        If Double.TryParse(TB_li.Text, g_micro.li) Then
          Panel4.Invalidate()
          If RB_A.Checked = True Then aggiornaA = True
          If RB_B.Checked = True Then aggiornaB = True
          If RB_C.Checked = True Or RB_D.Checked = True Then aggiornaC = True
        Else
          e.Cancel = True
          MessageBox.Show("Non hai inserito dei numeri!", "Errore!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        If TabControl1.SelectedTab.Name = "Risultati" Then
          calcolo()
        End If

      End If
    End If
  End Sub

#Region "Panel 4"

  Private Sub Panel4_Resize(sender As Object, e As System.EventArgs) Handles Panel4.Resize
    If AmmazzaEventi = True Then Exit Sub
    ' The old bitmap is disposed only after bmp points to the new one, so Disegna never sees a
    ' disposed image. The new bitmap starts blank until the next Paint.
    Dim vecchia As Bitmap = bmp
    bmp = New Bitmap(Panel4.Size.Width, Panel4.Size.Height)
    vecchia.Dispose()
  End Sub

  ''' <summary>
  ''' Rebuilds the picture into bmp through Disegno.disegna on every Paint and then copies it to the
  ''' panel at its top-left corner. The Graphics object made for the bitmap is released each time.
  ''' </summary>
  Private Sub Disegna(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint
    If AmmazzaEventi = True Then Exit Sub
    Dim grafica As Graphics = Graphics.FromImage(bmp)
    Disegno.disegna(grafica)
    grafica.Dispose()
    e.Graphics.DrawImage(bmp, New Point(0, 0))
  End Sub

#End Region

  ''' <summary>
  ''' Entering the results tab always recalculates. This is why the input handlers only call calcolo
  ''' when that tab is already showing.
  ''' </summary>
  Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    If TabControl1.SelectedTab.Name = "Risultati" Then
      calcolo()
    End If
  End Sub

  Private Sub CB_punta_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CB_punta.CheckedChanged
    ' GroupBox2 is shown only when both CB_punta and RB_formuletta are checked. Unchecking
    ' CB_punta hides it and disables both choices.
    If CB_punta.Checked = True Then
      RB_forfettario.Enabled = True
      RB_formuletta.Enabled = True

      If RB_formuletta.Checked = True Then
        GroupBox2.Show()
      End If

    Else
      RB_forfettario.Enabled = False
      RB_formuletta.Enabled = False

      GroupBox2.Hide()
    End If

  End Sub

  Private Sub RB_formuletta_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RB_formuletta.CheckedChanged
    If RB_formuletta.Checked = False Then
      GroupBox2.Hide()
    Else
      GroupBox2.Show()
    End If
  End Sub

  ''' <summary>
  ''' Estimates a value from NSPT and unit weight using one of two power laws chosen by ComboBox_G.
  ''' vs = a·NSPT^b, and the result is gamma/9.81·vs². It is rounded by CInt, stored in G and shown
  ''' in TB_G. Example with index 0, NSPT 10 and gamma 18: vs ≈ 80.6·2.143 ≈ 172.7, so the result ≈
  ''' 1.835·29 830 ≈ 54 700.
  ''' </summary>
  Private Sub BSuggerisciG_Click(sender As System.Object, e As System.EventArgs) Handles BSuggerisciG.Click
    'Calcolo G [kPa] in funzione dell'NSPT e del tipo di terreno
    Dim gamma, NSPT As Double
    Dim vs As Double
    ' Both inputs must parse, otherwise nothing is computed. A ComboBox index other than 0 or 1
    ' also leaves TB_G unchanged.
    If Double.TryParse(TB_G_NSPT.Text, NSPT) = False Then
      MessageBox.Show("Non hai inserito un numero!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    If Double.TryParse(TB_Gamma.Text, gamma) = False Then
      MessageBox.Show("Non hai inserito un numero!", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    If ComboBox_G.SelectedIndex = 0 Then
      vs = 80.6 * NSPT ^ 0.331
      G = CInt(gamma / 9.81 * vs ^ 2)
      TB_G.Text = G.ToString
    ElseIf ComboBox_G.SelectedIndex = 1 Then
      ' Same example with index 1: vs ≈ 44·3.02 ≈ 132.9, giving about 32 400.
      vs = 44.0 * NSPT ^ 0.48
      G = CInt(gamma / 9.81 * vs ^ 2)
      TB_G.Text = G.ToString
    End If

  End Sub

  Private Sub B_Correlazioni_Click(sender As System.Object, e As System.EventArgs) Handles B_Correlazioni.Click
    ' Each click opens a new, non-modal instance of the form.
    Dim frmCorrelazioni As New Correlazioni
    frmCorrelazioni.Show()
  End Sub

End Class
