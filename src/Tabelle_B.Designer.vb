<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabelle_B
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelle_B))
        Me.L1 = New System.Windows.Forms.Label()
        Me.PB_LIZZI = New System.Windows.Forms.PictureBox()
        Me.BCancel = New System.Windows.Forms.Button()
        Me.B_OK_RadiceSkinFriction = New System.Windows.Forms.Button()
        Me.TB_RadiceSkinFriction = New System.Windows.Forms.TextBox()
        Me.PB_B = New System.Windows.Forms.PictureBox()
        Me.L2 = New System.Windows.Forms.Label()
        Me.B_OK_BSkinFriction = New System.Windows.Forms.Button()
        CType(Me.PB_LIZZI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(290, 22)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(136, 16)
        Me.L1.TabIndex = 18
        Me.L1.Text = "TABELLA LIZZI, 1985"
        '
        'PB_LIZZI
        '
        Me.PB_LIZZI.Image = CType(resources.GetObject("PB_LIZZI.Image"), System.Drawing.Image)
        Me.PB_LIZZI.Location = New System.Drawing.Point(77, 51)
        Me.PB_LIZZI.Name = "PB_LIZZI"
        Me.PB_LIZZI.Size = New System.Drawing.Size(560, 138)
        Me.PB_LIZZI.TabIndex = 17
        Me.PB_LIZZI.TabStop = False
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(215, 636)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(95, 27)
        Me.BCancel.TabIndex = 21
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'B_OK_RadiceSkinFriction
        '
        Me.B_OK_RadiceSkinFriction.Location = New System.Drawing.Point(381, 636)
        Me.B_OK_RadiceSkinFriction.Name = "B_OK_RadiceSkinFriction"
        Me.B_OK_RadiceSkinFriction.Size = New System.Drawing.Size(95, 27)
        Me.B_OK_RadiceSkinFriction.TabIndex = 20
        Me.B_OK_RadiceSkinFriction.Text = "Ok"
        Me.B_OK_RadiceSkinFriction.UseVisualStyleBackColor = True
        '
        'TB_RadiceSkinFriction
        '
        Me.TB_RadiceSkinFriction.Location = New System.Drawing.Point(262, 600)
        Me.TB_RadiceSkinFriction.Name = "TB_RadiceSkinFriction"
        Me.TB_RadiceSkinFriction.Size = New System.Drawing.Size(164, 20)
        Me.TB_RadiceSkinFriction.TabIndex = 19
        '
        'PB_B
        '
        Me.PB_B.Image = CType(resources.GetObject("PB_B.Image"), System.Drawing.Image)
        Me.PB_B.Location = New System.Drawing.Point(77, 242)
        Me.PB_B.Name = "PB_B"
        Me.PB_B.Size = New System.Drawing.Size(564, 332)
        Me.PB_B.TabIndex = 22
        Me.PB_B.TabStop = False
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.Location = New System.Drawing.Point(259, 214)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(199, 16)
        Me.L2.TabIndex = 23
        Me.L2.Text = "TABELLA 5-3 FHWA NHI-05-039"
        '
        'B_OK_BSkinFriction
        '
        Me.B_OK_BSkinFriction.Location = New System.Drawing.Point(362, 579)
        Me.B_OK_BSkinFriction.Name = "B_OK_BSkinFriction"
        Me.B_OK_BSkinFriction.Size = New System.Drawing.Size(95, 27)
        Me.B_OK_BSkinFriction.TabIndex = 20
        Me.B_OK_BSkinFriction.Text = "Ok"
        Me.B_OK_BSkinFriction.UseVisualStyleBackColor = True
        '
        'Tabelle_B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 684)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.PB_B)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.B_OK_RadiceSkinFriction)
        Me.Controls.Add(Me.TB_RadiceSkinFriction)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.PB_LIZZI)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(738, 723)
        Me.MinimumSize = New System.Drawing.Size(738, 723)
        Me.Name = "Tabelle_B"
        Me.Text = "Attrito laterale del micropalo (Radice)"
        CType(Me.PB_LIZZI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents PB_LIZZI As System.Windows.Forms.PictureBox
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents B_OK_RadiceSkinFriction As System.Windows.Forms.Button
    Friend WithEvents TB_RadiceSkinFriction As System.Windows.Forms.TextBox
    Friend WithEvents PB_B As System.Windows.Forms.PictureBox
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents B_OK_BSkinFriction As System.Windows.Forms.Button
End Class
