<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabelle_IGU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabelle_IGU))
        Me.BCancel = New System.Windows.Forms.Button()
        Me.L2 = New System.Windows.Forms.Label()
        Me.B_OK_IGUSkinFriction = New System.Windows.Forms.Button()
        Me.TB_IGUSkinFriction = New System.Windows.Forms.TextBox()
        Me.PB_FHWA_IGU = New System.Windows.Forms.PictureBox()
        CType(Me.PB_FHWA_IGU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCancel
        '
        Me.BCancel.Location = New System.Drawing.Point(203, 454)
        Me.BCancel.Name = "BCancel"
        Me.BCancel.Size = New System.Drawing.Size(95, 27)
        Me.BCancel.TabIndex = 17
        Me.BCancel.Text = "Cancel"
        Me.BCancel.UseVisualStyleBackColor = True
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.Location = New System.Drawing.Point(247, 23)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(157, 16)
        Me.L2.TabIndex = 15
        Me.L2.Text = "TABELLA 5-3 NHI-05-039"
        '
        'B_OK_IGUSkinFriction
        '
        Me.B_OK_IGUSkinFriction.Location = New System.Drawing.Point(341, 454)
        Me.B_OK_IGUSkinFriction.Name = "B_OK_IGUSkinFriction"
        Me.B_OK_IGUSkinFriction.Size = New System.Drawing.Size(95, 27)
        Me.B_OK_IGUSkinFriction.TabIndex = 14
        Me.B_OK_IGUSkinFriction.Text = "Ok"
        Me.B_OK_IGUSkinFriction.UseVisualStyleBackColor = True
        '
        'TB_IGUSkinFriction
        '
        Me.TB_IGUSkinFriction.Location = New System.Drawing.Point(240, 410)
        Me.TB_IGUSkinFriction.Name = "TB_IGUSkinFriction"
        Me.TB_IGUSkinFriction.Size = New System.Drawing.Size(164, 20)
        Me.TB_IGUSkinFriction.TabIndex = 13
        '
        'PB_FHWA_IGU
        '
        Me.PB_FHWA_IGU.Image = CType(resources.GetObject("PB_FHWA_IGU.Image"), System.Drawing.Image)
        Me.PB_FHWA_IGU.Location = New System.Drawing.Point(35, 42)
        Me.PB_FHWA_IGU.Name = "PB_FHWA_IGU"
        Me.PB_FHWA_IGU.Size = New System.Drawing.Size(563, 338)
        Me.PB_FHWA_IGU.TabIndex = 11
        Me.PB_FHWA_IGU.TabStop = False
        '
        'Tabelle_IGU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 508)
        Me.Controls.Add(Me.BCancel)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.B_OK_IGUSkinFriction)
        Me.Controls.Add(Me.TB_IGUSkinFriction)
        Me.Controls.Add(Me.PB_FHWA_IGU)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(648, 547)
        Me.MinimumSize = New System.Drawing.Size(648, 547)
        Me.Name = "Tabelle_IGU"
        Me.Text = "Attrito laterale del micropalo (IGU)"
        CType(Me.PB_FHWA_IGU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BCancel As System.Windows.Forms.Button
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents B_OK_IGUSkinFriction As System.Windows.Forms.Button
    Friend WithEvents TB_IGUSkinFriction As System.Windows.Forms.TextBox
    Friend WithEvents PB_FHWA_IGU As System.Windows.Forms.PictureBox
End Class
