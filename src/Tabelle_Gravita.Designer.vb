<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabelle_Gravita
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelle_Gravita))
        Me.L1 = New System.Windows.Forms.Label()
        Me.BCancel = New System.Windows.Forms.Button()
        Me.B_OK_GravitySkinFriction = New System.Windows.Forms.Button()
        Me.TB_GravitySkinFriction = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(224, 9)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(157, 16)
        Me.L1.TabIndex = 16
        Me.L1.Text = "TABELLA 5-3 NHI-05-039"
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(197, 426)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(95, 27)
        Me.BCancel.TabIndex = 20
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'B_OK_GravitySkinFriction
        '
        Me.B_OK_GravitySkinFriction.Location = New System.Drawing.Point(324, 426)
        Me.B_OK_GravitySkinFriction.Name = "B_OK_GravitySkinFriction"
        Me.B_OK_GravitySkinFriction.Size = New System.Drawing.Size(95, 27)
        Me.B_OK_GravitySkinFriction.TabIndex = 19
        Me.B_OK_GravitySkinFriction.Text = "Ok"
        Me.B_OK_GravitySkinFriction.UseVisualStyleBackColor = True
        '
        'TB_GravitySkinFriction
        '
        Me.TB_GravitySkinFriction.Location = New System.Drawing.Point(227, 390)
        Me.TB_GravitySkinFriction.Name = "TB_GravitySkinFriction"
        Me.TB_GravitySkinFriction.Size = New System.Drawing.Size(164, 20)
        Me.TB_GravitySkinFriction.TabIndex = 18
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(35, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(570, 337)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Tabelle_Gravita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 481)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.B_OK_GravitySkinFriction)
        Me.Controls.Add(Me.TB_GravitySkinFriction)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(637, 520)
        Me.MinimumSize = New System.Drawing.Size(637, 520)
        Me.Name = "Tabelle_Gravita"
        Me.Text = "Attrito laterale del micropalo (gettato per gravità)"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents B_OK_GravitySkinFriction As System.Windows.Forms.Button
    Friend WithEvents TB_GravitySkinFriction As System.Windows.Forms.TextBox
End Class
