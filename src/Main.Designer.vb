<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
    Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
    Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
    Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
    Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
    Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
    Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
    Me.Panel4 = New Micropalo.DBGPanel()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.RB_compressione = New System.Windows.Forms.RadioButton()
    Me.RB_trazione = New System.Windows.Forms.RadioButton()
    Me.TB_carico = New System.Windows.Forms.TextBox()
    Me.TB_li = New System.Windows.Forms.TextBox()
    Me.TB_ll = New System.Windows.Forms.TextBox()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.Dati = New System.Windows.Forms.TabPage()
    Me.Panel5 = New System.Windows.Forms.Panel()
    Me.B_Correlazioni = New System.Windows.Forms.Button()
    Me.TB_Falda = New System.Windows.Forms.TextBox()
    Me.CheckBoxFalda = New System.Windows.Forms.CheckBox()
    Me.B_Rimuovi = New System.Windows.Forms.Button()
    Me.B_Aggiungi = New System.Windows.Forms.Button()
    Me.Tabella = New System.Windows.Forms.DataGridView()
    Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.AttritoLaterale = New System.Windows.Forms.DataGridViewButtonColumn()
    Me.winkler = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Label500 = New System.Windows.Forms.Label()
    Me.RB_B = New System.Windows.Forms.RadioButton()
    Me.Label1000 = New System.Windows.Forms.Label()
    Me.Label2000 = New System.Windows.Forms.Label()
    Me.RB_A = New System.Windows.Forms.RadioButton()
    Me.RB_D = New System.Windows.Forms.RadioButton()
    Me.RB_C = New System.Windows.Forms.RadioButton()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.TB_Di = New System.Windows.Forms.TextBox()
    Me.TB_Pi = New System.Windows.Forms.TextBox()
    Me.TB_De = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.TB_Dp = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Combinazioni = New System.Windows.Forms.TabPage()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.RB_PuntaSbulbata = New System.Windows.Forms.RadioButton()
    Me.RB_PuntaNonSbulbata = New System.Windows.Forms.RadioButton()
    Me.CB_PesoPalo = New System.Windows.Forms.CheckBox()
    Me.RB_formuletta = New System.Windows.Forms.RadioButton()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.RB_da1_1 = New System.Windows.Forms.RadioButton()
    Me.RB_noCoef = New System.Windows.Forms.RadioButton()
    Me.RB_da1_2 = New System.Windows.Forms.RadioButton()
    Me.RB_da2 = New System.Windows.Forms.RadioButton()
    Me.RB_forfettario = New System.Windows.Forms.RadioButton()
    Me.CB_fusto = New System.Windows.Forms.CheckBox()
    Me.CB_punta = New System.Windows.Forms.CheckBox()
    Me.Cedimenti = New System.Windows.Forms.TabPage()
    Me.StimaG = New System.Windows.Forms.GroupBox()
    Me.BSuggerisciG = New System.Windows.Forms.Button()
    Me.TB_Gamma = New System.Windows.Forms.TextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.TB_G_NSPT = New System.Windows.Forms.TextBox()
    Me.ComboBox_G = New System.Windows.Forms.ComboBox()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.TB_Nu = New System.Windows.Forms.TextBox()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.TB_G = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Risultati = New System.Windows.Forms.TabPage()
    Me.RTB = New System.Windows.Forms.RichTextBox()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.RTB_Risultati = New System.Windows.Forms.RichTextBox()
    Me.ToolStripContainer1.ContentPanel.SuspendLayout()
    Me.ToolStripContainer1.SuspendLayout()
    CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.Dati.SuspendLayout()
    Me.Panel5.SuspendLayout()
    CType(Me.Tabella, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Combinazioni.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.Cedimenti.SuspendLayout()
    Me.StimaG.SuspendLayout()
    Me.Risultati.SuspendLayout()
    Me.SuspendLayout()
    '
    'BottomToolStripPanel
    '
    Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
    Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
    Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
    Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
    '
    'TopToolStripPanel
    '
    Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
    Me.TopToolStripPanel.Name = "TopToolStripPanel"
    Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
    Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
    '
    'RightToolStripPanel
    '
    Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
    Me.RightToolStripPanel.Name = "RightToolStripPanel"
    Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
    Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
    '
    'LeftToolStripPanel
    '
    Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
    Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
    Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
    Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
    Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
    '
    'ContentPanel
    '
    Me.ContentPanel.Size = New System.Drawing.Size(574, 685)
    '
    'ToolStripContainer1
    '
    '
    'ToolStripContainer1.ContentPanel
    '
    Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
    Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(884, 586)
    Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStripContainer1.Name = "ToolStripContainer1"
    Me.ToolStripContainer1.Size = New System.Drawing.Size(884, 611)
    Me.ToolStripContainer1.TabIndex = 0
    Me.ToolStripContainer1.Text = "ToolStripContainer1"
    '
    'SplitContainer1
    '
    Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer1.IsSplitterFixed = True
    Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
    Me.SplitContainer1.Name = "SplitContainer1"
    '
    'SplitContainer1.Panel1
    '
    Me.SplitContainer1.Panel1.Controls.Add(Me.Panel4)
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
    Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
    Me.SplitContainer1.Size = New System.Drawing.Size(884, 586)
    Me.SplitContainer1.SplitterDistance = 391
    Me.SplitContainer1.TabIndex = 0
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.Transparent
    Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel4.Controls.Add(Me.Label8)
    Me.Panel4.Controls.Add(Me.RB_compressione)
    Me.Panel4.Controls.Add(Me.RB_trazione)
    Me.Panel4.Controls.Add(Me.TB_carico)
    Me.Panel4.Controls.Add(Me.TB_li)
    Me.Panel4.Controls.Add(Me.TB_ll)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel4.ForeColor = System.Drawing.Color.White
    Me.Panel4.Location = New System.Drawing.Point(0, 0)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(391, 586)
    Me.Panel4.TabIndex = 0
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.Color.Black
    Me.Label8.Location = New System.Drawing.Point(216, 8)
    Me.Label8.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(27, 18)
    Me.Label8.TabIndex = 1
    Me.Label8.Text = "kN"
    '
    'RB_compressione
    '
    Me.RB_compressione.AutoSize = True
    Me.RB_compressione.Checked = True
    Me.RB_compressione.ForeColor = System.Drawing.Color.Black
    Me.RB_compressione.Location = New System.Drawing.Point(3, 31)
    Me.RB_compressione.Name = "RB_compressione"
    Me.RB_compressione.Size = New System.Drawing.Size(91, 17)
    Me.RB_compressione.TabIndex = 3
    Me.RB_compressione.TabStop = True
    Me.RB_compressione.Text = "Compressione"
    Me.RB_compressione.UseVisualStyleBackColor = True
    '
    'RB_trazione
    '
    Me.RB_trazione.AutoSize = True
    Me.RB_trazione.ForeColor = System.Drawing.Color.Black
    Me.RB_trazione.Location = New System.Drawing.Point(3, 8)
    Me.RB_trazione.Name = "RB_trazione"
    Me.RB_trazione.Size = New System.Drawing.Size(66, 17)
    Me.RB_trazione.TabIndex = 2
    Me.RB_trazione.TabStop = True
    Me.RB_trazione.Text = "Trazione"
    Me.RB_trazione.UseVisualStyleBackColor = True
    '
    'TB_carico
    '
    Me.TB_carico.BackColor = System.Drawing.Color.White
    Me.TB_carico.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TB_carico.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_carico.ForeColor = System.Drawing.Color.Black
    Me.TB_carico.Location = New System.Drawing.Point(172, 8)
    Me.TB_carico.Name = "TB_carico"
    Me.TB_carico.Size = New System.Drawing.Size(40, 19)
    Me.TB_carico.TabIndex = 0
    Me.TB_carico.Text = "100"
    '
    'TB_li
    '
    Me.TB_li.BackColor = System.Drawing.Color.White
    Me.TB_li.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TB_li.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_li.ForeColor = System.Drawing.Color.Black
    Me.TB_li.Location = New System.Drawing.Point(34, 371)
    Me.TB_li.Name = "TB_li"
    Me.TB_li.Size = New System.Drawing.Size(22, 19)
    Me.TB_li.TabIndex = 5
    Me.TB_li.Text = "5"
    '
    'TB_ll
    '
    Me.TB_ll.BackColor = System.Drawing.Color.White
    Me.TB_ll.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TB_ll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TB_ll.ForeColor = System.Drawing.Color.Black
    Me.TB_ll.Location = New System.Drawing.Point(34, 123)
    Me.TB_ll.Name = "TB_ll"
    Me.TB_ll.Size = New System.Drawing.Size(22, 19)
    Me.TB_ll.TabIndex = 4
    Me.TB_ll.Text = "3"
    '
    'TabControl1
    '
    Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TabControl1.Controls.Add(Me.Dati)
    Me.TabControl1.Controls.Add(Me.Combinazioni)
    Me.TabControl1.Controls.Add(Me.Cedimenti)
    Me.TabControl1.Controls.Add(Me.Risultati)
    Me.TabControl1.Location = New System.Drawing.Point(3, 3)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(488, 583)
    Me.TabControl1.TabIndex = 1
    '
    'Dati
    '
    Me.Dati.Controls.Add(Me.Panel5)
    Me.Dati.Controls.Add(Me.Panel2)
    Me.Dati.Location = New System.Drawing.Point(4, 22)
    Me.Dati.Name = "Dati"
    Me.Dati.Padding = New System.Windows.Forms.Padding(3)
    Me.Dati.Size = New System.Drawing.Size(480, 557)
    Me.Dati.TabIndex = 0
    Me.Dati.Text = "Dati"
    Me.Dati.UseVisualStyleBackColor = True
    '
    'Panel5
    '
    Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel5.Controls.Add(Me.B_Correlazioni)
    Me.Panel5.Controls.Add(Me.TB_Falda)
    Me.Panel5.Controls.Add(Me.CheckBoxFalda)
    Me.Panel5.Controls.Add(Me.B_Rimuovi)
    Me.Panel5.Controls.Add(Me.B_Aggiungi)
    Me.Panel5.Controls.Add(Me.Tabella)
    Me.Panel5.Location = New System.Drawing.Point(0, 239)
    Me.Panel5.Name = "Panel5"
    Me.Panel5.Size = New System.Drawing.Size(482, 362)
    Me.Panel5.TabIndex = 0
    '
    'B_Correlazioni
    '
    Me.B_Correlazioni.Location = New System.Drawing.Point(165, 305)
    Me.B_Correlazioni.Name = "B_Correlazioni"
    Me.B_Correlazioni.Size = New System.Drawing.Size(145, 32)
    Me.B_Correlazioni.TabIndex = 5
    Me.B_Correlazioni.TabStop = False
    Me.B_Correlazioni.Text = "Ini nel codice"
    Me.B_Correlazioni.UseVisualStyleBackColor = True
    '
    'TB_Falda
    '
    Me.TB_Falda.AllowDrop = True
    Me.TB_Falda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TB_Falda.Enabled = False
    Me.TB_Falda.Location = New System.Drawing.Point(331, 27)
    Me.TB_Falda.Name = "TB_Falda"
    Me.TB_Falda.Size = New System.Drawing.Size(69, 20)
    Me.TB_Falda.TabIndex = 3
    Me.TB_Falda.Text = "0"
    '
    'CheckBoxFalda
    '
    Me.CheckBoxFalda.AutoSize = True
    Me.CheckBoxFalda.Location = New System.Drawing.Point(244, 29)
    Me.CheckBoxFalda.Name = "CheckBoxFalda"
    Me.CheckBoxFalda.Size = New System.Drawing.Size(52, 17)
    Me.CheckBoxFalda.TabIndex = 2
    Me.CheckBoxFalda.Text = "Falda"
    Me.CheckBoxFalda.UseVisualStyleBackColor = True
    '
    'B_Rimuovi
    '
    Me.B_Rimuovi.Location = New System.Drawing.Point(23, 49)
    Me.B_Rimuovi.Name = "B_Rimuovi"
    Me.B_Rimuovi.Size = New System.Drawing.Size(181, 24)
    Me.B_Rimuovi.TabIndex = 1
    Me.B_Rimuovi.TabStop = False
    Me.B_Rimuovi.Text = "Rimuovi strato"
    Me.B_Rimuovi.UseVisualStyleBackColor = True
    '
    'B_Aggiungi
    '
    Me.B_Aggiungi.Location = New System.Drawing.Point(23, 10)
    Me.B_Aggiungi.Name = "B_Aggiungi"
    Me.B_Aggiungi.Size = New System.Drawing.Size(181, 24)
    Me.B_Aggiungi.TabIndex = 0
    Me.B_Aggiungi.TabStop = False
    Me.B_Aggiungi.Text = "Aggiungi strato"
    Me.B_Aggiungi.UseVisualStyleBackColor = True
    '
    'Tabella
    '
    Me.Tabella.AllowUserToAddRows = False
    Me.Tabella.AllowUserToDeleteRows = False
    Me.Tabella.AllowUserToResizeRows = False
    Me.Tabella.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
    Me.Tabella.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllHeaders
    Me.Tabella.BackgroundColor = System.Drawing.Color.LightGray
    Me.Tabella.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
    Me.Tabella.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Tabella.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.Tabella.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.Tabella.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.AttritoLaterale, Me.winkler})
    Me.Tabella.Location = New System.Drawing.Point(-32, 79)
    Me.Tabella.Name = "Tabella"
    Me.Tabella.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    Me.Tabella.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
    Me.Tabella.Size = New System.Drawing.Size(513, 211)
    Me.Tabella.TabIndex = 4
    Me.Tabella.TabStop = False
    '
    'DataGridViewComboBoxColumn1
    '
    Me.DataGridViewComboBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.DataGridViewComboBoxColumn1.HeaderText = "Terreno"
    Me.DataGridViewComboBoxColumn1.Items.AddRange(New Object() {"sabbia", "argilla", "marna"})
    Me.DataGridViewComboBoxColumn1.MaxDropDownItems = 3
    Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
    Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewComboBoxColumn1.Width = 50
    '
    'DataGridViewTextBoxColumn1
    '
    Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.DataGridViewTextBoxColumn1.HeaderText = "h [m]"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.Width = 40
    '
    'DataGridViewTextBoxColumn2
    '
    Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.DataGridViewTextBoxColumn2.HeaderText = "gamma [kN/m^3]"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.Width = 62
    '
    'DataGridViewTextBoxColumn3
    '
    Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.DataGridViewTextBoxColumn3.HeaderText = "fi [°]"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.Width = 37
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.DataGridViewTextBoxColumn4.HeaderText = "c [kPa]"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.Width = 48
    '
    'DataGridViewTextBoxColumn5
    '
    Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.DataGridViewTextBoxColumn5.HeaderText = "NSPT"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.Width = 43
    '
    'AttritoLaterale
    '
    Me.AttritoLaterale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.AttritoLaterale.HeaderText = "Attrito Laterale"
    Me.AttritoLaterale.Name = "AttritoLaterale"
    Me.AttritoLaterale.Text = "Tabella"
    Me.AttritoLaterale.Width = 81
    '
    'winkler
    '
    Me.winkler.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    Me.winkler.HeaderText = "Winkler"
    Me.winkler.Name = "winkler"
    Me.winkler.Width = 92
    '
    'Panel2
    '
    Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel2.Controls.Add(Me.Label500)
    Me.Panel2.Controls.Add(Me.RB_B)
    Me.Panel2.Controls.Add(Me.Label1000)
    Me.Panel2.Controls.Add(Me.Label2000)
    Me.Panel2.Controls.Add(Me.RB_A)
    Me.Panel2.Controls.Add(Me.RB_D)
    Me.Panel2.Controls.Add(Me.RB_C)
    Me.Panel2.Controls.Add(Me.PictureBox1)
    Me.Panel2.Controls.Add(Me.TB_Di)
    Me.Panel2.Controls.Add(Me.TB_Pi)
    Me.Panel2.Controls.Add(Me.TB_De)
    Me.Panel2.Controls.Add(Me.Label2)
    Me.Panel2.Controls.Add(Me.TB_Dp)
    Me.Panel2.Controls.Add(Me.Label4)
    Me.Panel2.Controls.Add(Me.Label1)
    Me.Panel2.Controls.Add(Me.Label5)
    Me.Panel2.Controls.Add(Me.Label3)
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(482, 239)
    Me.Panel2.TabIndex = 0
    Me.Panel2.TabStop = True
    '
    'Label500
    '
    Me.Label500.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Label500.Location = New System.Drawing.Point(281, 146)
    Me.Label500.Name = "Label500"
    Me.Label500.Size = New System.Drawing.Size(184, 38)
    Me.Label500.TabIndex = 12
    Me.Label500.Text = "La pressione di iniezione suggerita dalla FHWA è di almeno 500 kPa"
    '
    'RB_B
    '
    Me.RB_B.AutoSize = True
    Me.RB_B.Location = New System.Drawing.Point(285, 65)
    Me.RB_B.Name = "RB_B"
    Me.RB_B.Size = New System.Drawing.Size(75, 17)
    Me.RB_B.TabIndex = 9
    Me.RB_B.Text = "B (Radice)"
    Me.RB_B.UseVisualStyleBackColor = True
    '
    'Label1000
    '
    Me.Label1000.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Label1000.Location = New System.Drawing.Point(281, 146)
    Me.Label1000.Name = "Label1000"
    Me.Label1000.Size = New System.Drawing.Size(184, 38)
    Me.Label1000.TabIndex = 13
    Me.Label1000.Text = "La pressione di iniezione suggerita dalla FHWA è di almeno 1000 kPa"
    '
    'Label2000
    '
    Me.Label2000.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Label2000.Location = New System.Drawing.Point(281, 146)
    Me.Label2000.Name = "Label2000"
    Me.Label2000.Size = New System.Drawing.Size(184, 38)
    Me.Label2000.TabIndex = 14
    Me.Label2000.Text = "La pressione di iniezione suggerita dalla FHWA è di almeno 2000 kPa"
    '
    'RB_A
    '
    Me.RB_A.AutoSize = True
    Me.RB_A.Location = New System.Drawing.Point(285, 42)
    Me.RB_A.Name = "RB_A"
    Me.RB_A.Size = New System.Drawing.Size(129, 17)
    Me.RB_A.TabIndex = 8
    Me.RB_A.Text = "A (Gettato per gravità)"
    Me.RB_A.UseVisualStyleBackColor = True
    '
    'RB_D
    '
    Me.RB_D.AutoSize = True
    Me.RB_D.Checked = True
    Me.RB_D.Location = New System.Drawing.Point(285, 113)
    Me.RB_D.Name = "RB_D"
    Me.RB_D.Size = New System.Drawing.Size(60, 17)
    Me.RB_D.TabIndex = 11
    Me.RB_D.TabStop = True
    Me.RB_D.Text = "D (IRS)"
    Me.RB_D.UseVisualStyleBackColor = True
    '
    'RB_C
    '
    Me.RB_C.AutoSize = True
    Me.RB_C.Location = New System.Drawing.Point(285, 88)
    Me.RB_C.Name = "RB_C"
    Me.RB_C.Size = New System.Drawing.Size(60, 17)
    Me.RB_C.TabIndex = 10
    Me.RB_C.Text = "C (IGU)"
    Me.RB_C.UseVisualStyleBackColor = True
    '
    'PictureBox1
    '
    Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(23, 15)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(230, 115)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    Me.PictureBox1.TabIndex = 2
    Me.PictureBox1.TabStop = False
    '
    'TB_Di
    '
    Me.TB_Di.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TB_Di.Location = New System.Drawing.Point(155, 192)
    Me.TB_Di.Name = "TB_Di"
    Me.TB_Di.Size = New System.Drawing.Size(60, 20)
    Me.TB_Di.TabIndex = 6
    Me.TB_Di.Text = "Ini nel codice"
    '
    'TB_Pi
    '
    Me.TB_Pi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TB_Pi.Location = New System.Drawing.Point(352, 189)
    Me.TB_Pi.Name = "TB_Pi"
    Me.TB_Pi.Size = New System.Drawing.Size(60, 20)
    Me.TB_Pi.TabIndex = 16
    Me.TB_Pi.Text = "2000"
    '
    'TB_De
    '
    Me.TB_De.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TB_De.Location = New System.Drawing.Point(155, 166)
    Me.TB_De.Name = "TB_De"
    Me.TB_De.Size = New System.Drawing.Size(60, 20)
    Me.TB_De.TabIndex = 4
    Me.TB_De.Text = "Ini nel codice"
    '
    'Label2
    '
    Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(39, 169)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(38, 13)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "De [m]"
    '
    'TB_Dp
    '
    Me.TB_Dp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TB_Dp.Location = New System.Drawing.Point(155, 140)
    Me.TB_Dp.Name = "TB_Dp"
    Me.TB_Dp.Size = New System.Drawing.Size(60, 20)
    Me.TB_Dp.TabIndex = 2
    Me.TB_Dp.Text = "Ini nel codice"
    '
    'Label4
    '
    Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(281, 192)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(44, 13)
    Me.Label4.TabIndex = 15
    Me.Label4.Text = "Pi [kPa]"
    '
    'Label1
    '
    Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(39, 143)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(38, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Dp [m]"
    '
    'Label5
    '
    Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(282, 15)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(50, 13)
    Me.Label5.TabIndex = 7
    Me.Label5.Text = "Tipologia"
    '
    'Label3
    '
    Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(39, 195)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(34, 13)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "Di [m]"
    '
    'Combinazioni
    '
    Me.Combinazioni.Controls.Add(Me.GroupBox2)
    Me.Combinazioni.Controls.Add(Me.CB_PesoPalo)
    Me.Combinazioni.Controls.Add(Me.RB_formuletta)
    Me.Combinazioni.Controls.Add(Me.GroupBox1)
    Me.Combinazioni.Controls.Add(Me.RB_forfettario)
    Me.Combinazioni.Controls.Add(Me.CB_fusto)
    Me.Combinazioni.Controls.Add(Me.CB_punta)
    Me.Combinazioni.Location = New System.Drawing.Point(4, 22)
    Me.Combinazioni.Name = "Combinazioni"
    Me.Combinazioni.Padding = New System.Windows.Forms.Padding(3)
    Me.Combinazioni.Size = New System.Drawing.Size(480, 558)
    Me.Combinazioni.TabIndex = 2
    Me.Combinazioni.Text = "Parametri di calcolo"
    Me.Combinazioni.UseVisualStyleBackColor = True
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.RB_PuntaSbulbata)
    Me.GroupBox2.Controls.Add(Me.RB_PuntaNonSbulbata)
    Me.GroupBox2.Location = New System.Drawing.Point(72, 359)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(304, 115)
    Me.GroupBox2.TabIndex = 6
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Esecuzione delle sbulbature"
    Me.GroupBox2.Visible = False
    '
    'RB_PuntaSbulbata
    '
    Me.RB_PuntaSbulbata.AutoSize = True
    Me.RB_PuntaSbulbata.Location = New System.Drawing.Point(27, 66)
    Me.RB_PuntaSbulbata.Name = "RB_PuntaSbulbata"
    Me.RB_PuntaSbulbata.Size = New System.Drawing.Size(269, 43)
    Me.RB_PuntaSbulbata.TabIndex = 1
    Me.RB_PuntaSbulbata.Text = "Si è certi della formazione di un bulbo alla base " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(stimo l'incremento di dia" & _
        "metro dovuto dall'iniezione, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "necessito di prova NSPT)"
    Me.RB_PuntaSbulbata.UseVisualStyleBackColor = True
    '
    'RB_PuntaNonSbulbata
    '
    Me.RB_PuntaNonSbulbata.AutoSize = True
    Me.RB_PuntaNonSbulbata.Checked = True
    Me.RB_PuntaNonSbulbata.Location = New System.Drawing.Point(27, 28)
    Me.RB_PuntaNonSbulbata.Name = "RB_PuntaNonSbulbata"
    Me.RB_PuntaNonSbulbata.Size = New System.Drawing.Size(231, 30)
    Me.RB_PuntaNonSbulbata.TabIndex = 0
    Me.RB_PuntaNonSbulbata.TabStop = True
    Me.RB_PuntaNonSbulbata.Text = "La sbulbatura è avvenuta solo lateralmente " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(trascuro l'incremento di diametro a" & _
        "lla punta)"
    Me.RB_PuntaNonSbulbata.UseVisualStyleBackColor = True
    '
    'CB_PesoPalo
    '
    Me.CB_PesoPalo.AutoSize = True
    Me.CB_PesoPalo.Checked = True
    Me.CB_PesoPalo.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_PesoPalo.Location = New System.Drawing.Point(51, 244)
    Me.CB_PesoPalo.Name = "CB_PesoPalo"
    Me.CB_PesoPalo.Size = New System.Drawing.Size(239, 17)
    Me.CB_PesoPalo.TabIndex = 1
    Me.CB_PesoPalo.Text = "Considera anche il peso proprio del micropalo"
    Me.CB_PesoPalo.UseVisualStyleBackColor = True
    '
    'RB_formuletta
    '
    Me.RB_formuletta.AutoSize = True
    Me.RB_formuletta.Enabled = False
    Me.RB_formuletta.Location = New System.Drawing.Point(72, 336)
    Me.RB_formuletta.Name = "RB_formuletta"
    Me.RB_formuletta.Size = New System.Drawing.Size(175, 17)
    Me.RB_formuletta.TabIndex = 5
    Me.RB_formuletta.Text = "Calcolata con le formule per pali"
    Me.RB_formuletta.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Label10)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Controls.Add(Me.RB_da1_1)
    Me.GroupBox1.Controls.Add(Me.RB_noCoef)
    Me.GroupBox1.Controls.Add(Me.RB_da1_2)
    Me.GroupBox1.Controls.Add(Me.RB_da2)
    Me.GroupBox1.Location = New System.Drawing.Point(27, 19)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(434, 198)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Combinazioni SLU"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Location = New System.Drawing.Point(21, 25)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(398, 13)
    Me.Label10.TabIndex = 0
    Me.Label10.Text = "NOTA. Lo sforzo normale inserito NON viene modificato dai coefficienti di sicurez" & _
        "za"
    '
    'Label9
    '
    Me.Label9.Location = New System.Drawing.Point(21, 156)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(378, 37)
    Me.Label9.TabIndex = 5
    Me.Label9.Text = "Coefficienti di sicurezza applicati  supponendo i parametri meccanici del terreno" & _
        " ricavati da una singola verticale di indagine"
    '
    'RB_da1_1
    '
    Me.RB_da1_1.AutoSize = True
    Me.RB_da1_1.Location = New System.Drawing.Point(55, 50)
    Me.RB_da1_1.Name = "RB_da1_1"
    Me.RB_da1_1.Size = New System.Drawing.Size(55, 17)
    Me.RB_da1_1.TabIndex = 1
    Me.RB_da1_1.Text = "DA1.1"
    Me.RB_da1_1.UseVisualStyleBackColor = True
    '
    'RB_noCoef
    '
    Me.RB_noCoef.AutoSize = True
    Me.RB_noCoef.Checked = True
    Me.RB_noCoef.Location = New System.Drawing.Point(55, 119)
    Me.RB_noCoef.Name = "RB_noCoef"
    Me.RB_noCoef.Size = New System.Drawing.Size(145, 17)
    Me.RB_noCoef.TabIndex = 4
    Me.RB_noCoef.TabStop = True
    Me.RB_noCoef.Text = "Calcolo senza coefficienti"
    Me.RB_noCoef.UseVisualStyleBackColor = True
    '
    'RB_da1_2
    '
    Me.RB_da1_2.AutoSize = True
    Me.RB_da1_2.Location = New System.Drawing.Point(55, 73)
    Me.RB_da1_2.Name = "RB_da1_2"
    Me.RB_da1_2.Size = New System.Drawing.Size(55, 17)
    Me.RB_da1_2.TabIndex = 2
    Me.RB_da1_2.Text = "DA1.2"
    Me.RB_da1_2.UseVisualStyleBackColor = True
    '
    'RB_da2
    '
    Me.RB_da2.AutoSize = True
    Me.RB_da2.Location = New System.Drawing.Point(55, 96)
    Me.RB_da2.Name = "RB_da2"
    Me.RB_da2.Size = New System.Drawing.Size(46, 17)
    Me.RB_da2.TabIndex = 3
    Me.RB_da2.Text = "DA2"
    Me.RB_da2.UseVisualStyleBackColor = True
    '
    'RB_forfettario
    '
    Me.RB_forfettario.AutoSize = True
    Me.RB_forfettario.Checked = True
    Me.RB_forfettario.Enabled = False
    Me.RB_forfettario.Location = New System.Drawing.Point(72, 313)
    Me.RB_forfettario.Name = "RB_forfettario"
    Me.RB_forfettario.Size = New System.Drawing.Size(261, 17)
    Me.RB_forfettario.TabIndex = 4
    Me.RB_forfettario.TabStop = True
    Me.RB_forfettario.Text = "Assunta pari al 15% della portata laterale del bulbo"
    Me.RB_forfettario.UseVisualStyleBackColor = True
    '
    'CB_fusto
    '
    Me.CB_fusto.AutoSize = True
    Me.CB_fusto.Location = New System.Drawing.Point(51, 267)
    Me.CB_fusto.Name = "CB_fusto"
    Me.CB_fusto.Size = New System.Drawing.Size(328, 17)
    Me.CB_fusto.TabIndex = 2
    Me.CB_fusto.Text = "Considera anche la portata laterale dovuta al tratto non sbulbato"
    Me.CB_fusto.UseVisualStyleBackColor = True
    '
    'CB_punta
    '
    Me.CB_punta.AutoSize = True
    Me.CB_punta.Location = New System.Drawing.Point(51, 290)
    Me.CB_punta.Name = "CB_punta"
    Me.CB_punta.Size = New System.Drawing.Size(191, 17)
    Me.CB_punta.TabIndex = 3
    Me.CB_punta.Text = "Considera anche portata alla punta"
    Me.CB_punta.UseVisualStyleBackColor = True
    '
    'Cedimenti
    '
    Me.Cedimenti.Controls.Add(Me.StimaG)
    Me.Cedimenti.Controls.Add(Me.Label14)
    Me.Cedimenti.Controls.Add(Me.TB_Nu)
    Me.Cedimenti.Controls.Add(Me.Label13)
    Me.Cedimenti.Controls.Add(Me.Label12)
    Me.Cedimenti.Controls.Add(Me.TB_G)
    Me.Cedimenti.Controls.Add(Me.Label11)
    Me.Cedimenti.Location = New System.Drawing.Point(4, 22)
    Me.Cedimenti.Name = "Cedimenti"
    Me.Cedimenti.Padding = New System.Windows.Forms.Padding(3)
    Me.Cedimenti.Size = New System.Drawing.Size(480, 558)
    Me.Cedimenti.TabIndex = 3
    Me.Cedimenti.Text = "Cedimenti"
    Me.Cedimenti.UseVisualStyleBackColor = True
    '
    'StimaG
    '
    Me.StimaG.Controls.Add(Me.BSuggerisciG)
    Me.StimaG.Controls.Add(Me.TB_Gamma)
    Me.StimaG.Controls.Add(Me.Label16)
    Me.StimaG.Controls.Add(Me.Label15)
    Me.StimaG.Controls.Add(Me.TB_G_NSPT)
    Me.StimaG.Controls.Add(Me.ComboBox_G)
    Me.StimaG.Location = New System.Drawing.Point(37, 251)
    Me.StimaG.Name = "StimaG"
    Me.StimaG.Size = New System.Drawing.Size(397, 115)
    Me.StimaG.TabIndex = 6
    Me.StimaG.TabStop = False
    Me.StimaG.Text = "Stima G"
    '
    'BSuggerisciG
    '
    Me.BSuggerisciG.Location = New System.Drawing.Point(250, 73)
    Me.BSuggerisciG.Name = "BSuggerisciG"
    Me.BSuggerisciG.Size = New System.Drawing.Size(89, 29)
    Me.BSuggerisciG.TabIndex = 5
    Me.BSuggerisciG.Text = "Calcola G"
    Me.BSuggerisciG.UseVisualStyleBackColor = True
    '
    'TB_Gamma
    '
    Me.TB_Gamma.Location = New System.Drawing.Point(304, 35)
    Me.TB_Gamma.Name = "TB_Gamma"
    Me.TB_Gamma.Size = New System.Drawing.Size(75, 20)
    Me.TB_Gamma.TabIndex = 4
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Location = New System.Drawing.Point(319, 16)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(47, 13)
    Me.Label16.TabIndex = 3
    Me.Label16.Text = "GAMMA"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Location = New System.Drawing.Point(220, 16)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(36, 13)
    Me.Label15.TabIndex = 1
    Me.Label15.Text = "NSPT"
    '
    'TB_G_NSPT
    '
    Me.TB_G_NSPT.Location = New System.Drawing.Point(205, 35)
    Me.TB_G_NSPT.Name = "TB_G_NSPT"
    Me.TB_G_NSPT.Size = New System.Drawing.Size(75, 20)
    Me.TB_G_NSPT.TabIndex = 2
    '
    'ComboBox_G
    '
    Me.ComboBox_G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBox_G.Items.AddRange(New Object() {"Sabbia", "Argilla"})
    Me.ComboBox_G.Location = New System.Drawing.Point(10, 34)
    Me.ComboBox_G.Name = "ComboBox_G"
    Me.ComboBox_G.Size = New System.Drawing.Size(146, 21)
    Me.ComboBox_G.TabIndex = 0
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Location = New System.Drawing.Point(52, 88)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(359, 52)
    Me.Label14.TabIndex = 1
    Me.Label14.Text = resources.GetString("Label14.Text")
    '
    'TB_Nu
    '
    Me.TB_Nu.Location = New System.Drawing.Point(191, 204)
    Me.TB_Nu.Name = "TB_Nu"
    Me.TB_Nu.Size = New System.Drawing.Size(128, 20)
    Me.TB_Nu.TabIndex = 5
    Me.TB_Nu.Text = "0"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Location = New System.Drawing.Point(105, 207)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(70, 13)
    Me.Label13.TabIndex = 4
    Me.Label13.Text = "Ini nel codice"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Location = New System.Drawing.Point(105, 167)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(43, 13)
    Me.Label12.TabIndex = 2
    Me.Label12.Text = "G [kPa]"
    '
    'TB_G
    '
    Me.TB_G.Location = New System.Drawing.Point(191, 164)
    Me.TB_G.Name = "TB_G"
    Me.TB_G.Size = New System.Drawing.Size(128, 20)
    Me.TB_G.TabIndex = 3
    Me.TB_G.Text = "0"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(52, 27)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(339, 26)
    Me.Label11.TabIndex = 0
    Me.Label11.Text = "Calcolo una stima del cedimento. Il comportamento meccanico del " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "terreno è assunto ela" & _
        "stico lineare, il metodo di calcolo Randolf e Wroth"
    '
    'Risultati
    '
    Me.Risultati.Controls.Add(Me.RTB)
    Me.Risultati.Location = New System.Drawing.Point(4, 22)
    Me.Risultati.Name = "Risultati"
    Me.Risultati.Padding = New System.Windows.Forms.Padding(3)
    Me.Risultati.Size = New System.Drawing.Size(480, 558)
    Me.Risultati.TabIndex = 1
    Me.Risultati.Text = "Risultati"
    Me.Risultati.UseVisualStyleBackColor = True
    '
    'RTB
    '
    Me.RTB.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.RTB.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RTB.Location = New System.Drawing.Point(3, 3)
    Me.RTB.Name = "RTB"
    Me.RTB.ReadOnly = True
    Me.RTB.Size = New System.Drawing.Size(474, 552)
    Me.RTB.TabIndex = 0
    Me.RTB.Text = ""
    '
    'Panel1
    '
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 551)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(489, 35)
    Me.Panel1.TabIndex = 0
    '
    'RTB_Risultati
    '
    Me.RTB_Risultati.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.RTB_Risultati.Location = New System.Drawing.Point(-1, 2)
    Me.RTB_Risultati.Name = "RTB_Risultati"
    Me.RTB_Risultati.ReadOnly = True
    Me.RTB_Risultati.Size = New System.Drawing.Size(438, 239)
    Me.RTB_Risultati.TabIndex = 0
    Me.RTB_Risultati.Text = ""
    '
    'Main
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(884, 611)
    Me.Controls.Add(Me.ToolStripContainer1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MaximumSize = New System.Drawing.Size(900, 650)
    Me.MinimumSize = New System.Drawing.Size(900, 650)
    Me.Name = "Main"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.Text = "mPalo"
    Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
    Me.ToolStripContainer1.ResumeLayout(False)
    Me.ToolStripContainer1.PerformLayout()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.ResumeLayout(False)
    Me.Panel4.ResumeLayout(False)
    Me.Panel4.PerformLayout()
    Me.TabControl1.ResumeLayout(False)
    Me.Dati.ResumeLayout(False)
    Me.Panel5.ResumeLayout(False)
    Me.Panel5.PerformLayout()
    CType(Me.Tabella, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Combinazioni.ResumeLayout(False)
    Me.Combinazioni.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.Cedimenti.ResumeLayout(False)
    Me.Cedimenti.PerformLayout()
    Me.StimaG.ResumeLayout(False)
    Me.StimaG.PerformLayout()
    Me.Risultati.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As Micropalo.DBGPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Dati As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TB_Falda As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFalda As System.Windows.Forms.CheckBox
    Friend WithEvents B_Rimuovi As System.Windows.Forms.Button
    Friend WithEvents B_Aggiungi As System.Windows.Forms.Button
    Friend WithEvents Tabella As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RB_D As System.Windows.Forms.RadioButton
    Friend WithEvents RB_C As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TB_Di As System.Windows.Forms.TextBox
    Friend WithEvents TB_Pi As System.Windows.Forms.TextBox
    Friend WithEvents TB_De As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_Dp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Risultati As System.Windows.Forms.TabPage
    Friend WithEvents RTB As System.Windows.Forms.RichTextBox
    Friend WithEvents RB_A As System.Windows.Forms.RadioButton
    Friend WithEvents RTB_Risultati As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2000 As System.Windows.Forms.Label
    Friend WithEvents Label1000 As System.Windows.Forms.Label
    Friend WithEvents RB_compressione As System.Windows.Forms.RadioButton
    Friend WithEvents RB_trazione As System.Windows.Forms.RadioButton
    Friend WithEvents TB_carico As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Combinazioni As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RB_noCoef As System.Windows.Forms.RadioButton
    Friend WithEvents RB_da2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_da1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_da1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_formuletta As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_forfettario As System.Windows.Forms.RadioButton
    Friend WithEvents CB_fusto As System.Windows.Forms.CheckBox
    Friend WithEvents CB_punta As System.Windows.Forms.CheckBox
    Friend WithEvents CB_PesoPalo As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_PuntaSbulbata As System.Windows.Forms.RadioButton
    Friend WithEvents RB_PuntaNonSbulbata As System.Windows.Forms.RadioButton
    Friend WithEvents Cedimenti As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_G As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB_Nu As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_G_NSPT As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_G As System.Windows.Forms.ComboBox
    Friend WithEvents StimaG As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB_Gamma As System.Windows.Forms.TextBox
    Friend WithEvents BSuggerisciG As System.Windows.Forms.Button
    Friend WithEvents RB_B As System.Windows.Forms.RadioButton
    Friend WithEvents Label500 As System.Windows.Forms.Label
    Friend WithEvents B_Correlazioni As System.Windows.Forms.Button
    Public WithEvents TB_ll As System.Windows.Forms.TextBox
    Public WithEvents TB_li As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AttritoLaterale As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents winkler As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
