<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNotaDeDebito
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel37 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAnoFiscal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeFacturaaCobrar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeActividadeDeOrigem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(178, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(470, 145)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Registar nota de cobrança"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel37, Me.rodapeValor, Me.ToolStripStatusLabel1, Me.rodapeAnoFiscal, Me.ToolStripStatusLabel2, Me.rodapeFacturaaCobrar, Me.ToolStripStatusLabel3, Me.rodapeActividadeDeOrigem})
        Me.Rodape6.Location = New System.Drawing.Point(0, 386)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(863, 22)
        Me.Rodape6.TabIndex = 253
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel37
        '
        Me.ToolStripStatusLabel37.Name = "ToolStripStatusLabel37"
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel37.Text = "Valor: "
        '
        'rodapeValor
        '
        Me.rodapeValor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValor.ForeColor = System.Drawing.Color.Red
        Me.rodapeValor.Name = "rodapeValor"
        Me.rodapeValor.Size = New System.Drawing.Size(36, 17)
        Me.rodapeValor.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel1.Text = "Ano: "
        '
        'rodapeAnoFiscal
        '
        Me.rodapeAnoFiscal.Name = "rodapeAnoFiscal"
        Me.rodapeAnoFiscal.Size = New System.Drawing.Size(35, 17)
        Me.rodapeAnoFiscal.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(98, 17)
        Me.ToolStripStatusLabel2.Text = "Factura a cobrar: "
        '
        'rodapeFacturaaCobrar
        '
        Me.rodapeFacturaaCobrar.Name = "rodapeFacturaaCobrar"
        Me.rodapeFacturaaCobrar.Size = New System.Drawing.Size(35, 17)
        Me.rodapeFacturaaCobrar.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(132, 17)
        Me.ToolStripStatusLabel3.Text = "  Actividade de origem: "
        '
        'rodapeActividadeDeOrigem
        '
        Me.rodapeActividadeDeOrigem.Name = "rodapeActividadeDeOrigem"
        Me.rodapeActividadeDeOrigem.Size = New System.Drawing.Size(35, 17)
        Me.rodapeActividadeDeOrigem.Text = "Vazio"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 408)
        Me.Controls.Add(Me.Rodape6)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Rodape6 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel37 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAnoFiscal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeFacturaaCobrar As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeActividadeDeOrigem As System.Windows.Forms.ToolStripStatusLabel

End Class
