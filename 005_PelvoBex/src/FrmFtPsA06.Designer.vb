<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFtPsA06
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFtPsA06))
        Me.ContentorEsquerda = New System.Windows.Forms.Panel()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.textoEspacamento = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contentorRelatorio = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeTipoTesteOuReal2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDOC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroDaCopia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContentorEsquerda.SuspendLayout()
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorRelatorio.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentorEsquerda
        '
        Me.ContentorEsquerda.BackColor = System.Drawing.Color.White
        Me.ContentorEsquerda.Controls.Add(Me.botaoNovo)
        Me.ContentorEsquerda.Controls.Add(Me.textoEspacamento)
        Me.ContentorEsquerda.Controls.Add(Me.Label1)
        Me.ContentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerda.Name = "ContentorEsquerda"
        Me.ContentorEsquerda.Size = New System.Drawing.Size(126, 367)
        Me.ContentorEsquerda.TabIndex = 1
        '
        'botaoNovo
        '
        Me.botaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNovo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNovo.ForeColor = System.Drawing.Color.Black
        Me.botaoNovo.Image = CType(resources.GetObject("botaoNovo.Image"), System.Drawing.Image)
        Me.botaoNovo.Location = New System.Drawing.Point(0, 316)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(126, 51)
        Me.botaoNovo.TabIndex = 45
        Me.botaoNovo.Text = "Tam. A4"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'textoEspacamento
        '
        Me.textoEspacamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEspacamento.Location = New System.Drawing.Point(5, 49)
        Me.textoEspacamento.Name = "textoEspacamento"
        Me.textoEspacamento.Size = New System.Drawing.Size(95, 23)
        Me.textoEspacamento.TabIndex = 8
        Me.textoEspacamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Espaçamento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'contentorRelatorio
        '
        Me.contentorRelatorio.Controls.Add(Me.ReportViewer1)
        Me.contentorRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorRelatorio.Location = New System.Drawing.Point(126, 0)
        Me.contentorRelatorio.Name = "contentorRelatorio"
        Me.contentorRelatorio.Size = New System.Drawing.Size(844, 367)
        Me.contentorRelatorio.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(844, 367)
        Me.ReportViewer1.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorRelatorio)
        Me.Panel1.Controls.Add(Me.ContentorEsquerda)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(970, 367)
        Me.Panel1.TabIndex = 2
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(25, 17)
        Me.ToolStripStatusLabel1.Text = "Fact:"
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(23, 17)
        Me.rodapeCodigoFactura.Text = "001"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel2.Text = "Via:"
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.ForeColor = System.Drawing.Color.Green
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(34, 17)
        Me.rodapeVia.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel3.Text = "Nº.modelo:"
        '
        'rodapeNumeroModelo
        '
        Me.rodapeNumeroModelo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroModelo.ForeColor = System.Drawing.Color.Red
        Me.rodapeNumeroModelo.Name = "rodapeNumeroModelo"
        Me.rodapeNumeroModelo.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNumeroModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel4.Text = "Tipo: (Teste/Real):"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel5.Text = " Is próF:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(28, 17)
        Me.rodapeEhProforma.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel6.Text = "Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel2, Me.rodapeVia, Me.ToolStripStatusLabel3, Me.rodapeNumeroModelo, Me.ToolStripStatusLabel4, Me.rodapeTipoTesteOuReal2, Me.ToolStripStatusLabel5, Me.rodapeEhProforma, Me.ToolStripStatusLabel6, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel10, Me.rodapeCodigoTipoDOC, Me.rodapeNumeroDaCopia, Me.ToolStripStatusLabel7})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 367)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(970, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'rodapeTipoTesteOuReal2
        '
        Me.rodapeTipoTesteOuReal2.Name = "rodapeTipoTesteOuReal2"
        Me.rodapeTipoTesteOuReal2.Size = New System.Drawing.Size(28, 17)
        Me.rodapeTipoTesteOuReal2.Text = "Vazio"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel10.Text = "TipoDOC: "
        '
        'rodapeCodigoTipoDOC
        '
        Me.rodapeCodigoTipoDOC.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDOC.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDOC.Name = "rodapeCodigoTipoDOC"
        Me.rodapeCodigoTipoDOC.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoTipoDOC.Text = "Vazio"
        '
        'rodapeNumeroDaCopia
        '
        Me.rodapeNumeroDaCopia.ForeColor = System.Drawing.Color.Red
        Me.rodapeNumeroDaCopia.Name = "rodapeNumeroDaCopia"
        Me.rodapeNumeroDaCopia.Size = New System.Drawing.Size(28, 17)
        Me.rodapeNumeroDaCopia.Text = "Vazio"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel7.Text = "Cópia: "
        '
        'FrmFtPsA06
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 389)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmFtPsA06"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Factura de prestação de serviços (Tamanho 06)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorEsquerda.ResumeLayout(False)
        CType(Me.textoEspacamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorRelatorio.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents contentorRelatorio As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents textoEspacamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents rodapeTipoTesteOuReal2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDOC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents rodapeNumeroDaCopia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
End Class
