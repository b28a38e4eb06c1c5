<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacturinha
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTamanho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModeloCompleto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ReportViewer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(710, 328)
        Me.Panel4.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(710, 328)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(710, 328)
        Me.Panel1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel1.Text = "Factura: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoFactura.Text = "001"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel2.Text = "Via: "
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeVia.Text = "Vazio"
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel2, Me.rodapeVia, Me.ToolStripStatusLabel6, Me.rodapeModelo, Me.ToolStripStatusLabel5, Me.rodapeTamanho, Me.ToolStripStatusLabel8, Me.rodapeModeloCompleto, Me.ToolStripStatusLabel3, Me.rodapeCodigoTipoDocumento})
        Me.rodape.Location = New System.Drawing.Point(0, 328)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(710, 22)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel6.Text = "Tipo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModelo.ForeColor = System.Drawing.Color.Green
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(13, 17)
        Me.rodapeModelo.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel3.Text = "Type Doc: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'rodapeTamanho
        '
        Me.rodapeTamanho.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTamanho.ForeColor = System.Drawing.Color.Red
        Me.rodapeTamanho.Name = "rodapeTamanho"
        Me.rodapeTamanho.Size = New System.Drawing.Size(18, 17)
        Me.rodapeTamanho.Text = "M"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel5.Text = " Tamanho: "
        '
        'rodapeModeloCompleto
        '
        Me.rodapeModeloCompleto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModeloCompleto.ForeColor = System.Drawing.Color.Red
        Me.rodapeModeloCompleto.Name = "rodapeModeloCompleto"
        Me.rodapeModeloCompleto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeModeloCompleto.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(108, 17)
        Me.ToolStripStatusLabel8.Text = "Modelo completo: "
        '
        'FrmFacturinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 350)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmFacturinha"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VISUALIZANDO A FACTURA PEQUENA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTamanho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModeloCompleto As System.Windows.Forms.ToolStripStatusLabel
End Class
