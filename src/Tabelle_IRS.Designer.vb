<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabelle_IRS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelle_IRS))
        Me.PB_FHWA_IRS = New System.Windows.Forms.PictureBox()
        Me.PB_DIN = New System.Windows.Forms.PictureBox()
        Me.TB_IRSSkinFriction = New System.Windows.Forms.TextBox()
        Me.B_OK_IRSSkinFriction = New System.Windows.Forms.Button()
        Me.L2 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.BCancel = New System.Windows.Forms.Button()
        CType(Me.PB_FHWA_IRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_DIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_FHWA_IRS
        '
        Me.PB_FHWA_IRS.Image = CType(resources.GetObject("PB_FHWA_IRS.Image"), System.Drawing.Image)
        Me.PB_FHWA_IRS.Location = New System.Drawing.Point(61, 239)
        Me.PB_FHWA_IRS.Name = "PB_FHWA_IRS"
        Me.PB_FHWA_IRS.Size = New System.Drawing.Size(563, 337)
        Me.PB_FHWA_IRS.TabIndex = 1
        Me.PB_FHWA_IRS.TabStop = False
        '
        'PB_DIN
        '
        Me.PB_DIN.Image = CType(resources.GetObject("PB_DIN.Image"), System.Drawing.Image)
        Me.PB_DIN.Location = New System.Drawing.Point(72, 28)
        Me.PB_DIN.Name = "PB_DIN"
        Me.PB_DIN.Size = New System.Drawing.Size(543, 176)
        Me.PB_DIN.TabIndex = 2
        Me.PB_DIN.TabStop = False
        '
        'TB_IRSSkinFriction
        '
        Me.TB_IRSSkinFriction.Location = New System.Drawing.Point(257, 593)
        Me.TB_IRSSkinFriction.Name = "TB_IRSSkinFriction"
        Me.TB_IRSSkinFriction.Size = New System.Drawing.Size(164, 20)
        Me.TB_IRSSkinFriction.TabIndex = 5
        '
        'B_OK_IRSSkinFriction
        '
        Me.B_OK_IRSSkinFriction.Location = New System.Drawing.Point(354, 628)
        Me.B_OK_IRSSkinFriction.Name = "B_OK_IRSSkinFriction"
        Me.B_OK_IRSSkinFriction.Size = New System.Drawing.Size(95, 27)
        Me.B_OK_IRSSkinFriction.TabIndex = 7
        Me.B_OK_IRSSkinFriction.Text = "Ok"
        Me.B_OK_IRSSkinFriction.UseVisualStyleBackColor = True
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.Location = New System.Drawing.Point(264, 220)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(157, 16)
        Me.L2.TabIndex = 8
        Me.L2.Text = "TABELLA 5-3 NHI-05-039"
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(249, 9)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(172, 16)
        Me.L1.TabIndex = 9
        Me.L1.Text = "TABELLA F1 DIN 1054-100 "
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(227, 628)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(95, 27)
        Me.BCancel.TabIndex = 10
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'Tabelle_IRS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 671)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.B_OK_IRSSkinFriction)
        Me.Controls.Add(Me.TB_IRSSkinFriction)
        Me.Controls.Add(Me.PB_DIN)
        Me.Controls.Add(Me.PB_FHWA_IRS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(721, 710)
        Me.MinimumSize = New System.Drawing.Size(721, 710)
        Me.Name = "Tabelle_IRS"
        Me.Text = "Attrito laterale del micropalo (IRS)"
        CType(Me.PB_FHWA_IRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_DIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PB_FHWA_IRS As System.Windows.Forms.PictureBox
    Friend WithEvents PB_DIN As System.Windows.Forms.PictureBox
    Friend WithEvents TB_IRSSkinFriction As System.Windows.Forms.TextBox
    Friend WithEvents B_OK_IRSSkinFriction As System.Windows.Forms.Button
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents BCancel As System.Windows.Forms.Button
End Class
