<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorioGastosDia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelatorioGastosDia))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.legendaNaoHaRegisto = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorMostrarMoeda = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.selectorBanco = New System.Windows.Forms.CheckBox()
        Me.selectorSepararBancoeCaixa = New System.Windows.Forms.CheckBox()
        Me.botaoRecarregar = New System.Windows.Forms.Button()
        Me.textoDataCompleta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(865, 416)
        Me.ReportViewer1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1036, 416)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.legendaNaoHaRegisto)
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Controls.Add(Me.ReportViewer1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(171, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(865, 416)
        Me.Panel3.TabIndex = 5
        '
        'legendaNaoHaRegisto
        '
        Me.legendaNaoHaRegisto.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNaoHaRegisto.ForeColor = System.Drawing.Color.Red
        Me.legendaNaoHaRegisto.Location = New System.Drawing.Point(36, 174)
        Me.legendaNaoHaRegisto.Name = "legendaNaoHaRegisto"
        Me.legendaNaoHaRegisto.Size = New System.Drawing.Size(211, 95)
        Me.legendaNaoHaRegisto.TabIndex = 2
        Me.legendaNaoHaRegisto.Text = "NÃO HÁ REGISTOS DE ENTRADA/SAÍDAS"
        Me.legendaNaoHaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaNaoHaRegisto.Visible = False
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeModelo, Me.ToolStripStatusLabel2, Me.rodapeCodigoCaixa1})
        Me.rodape.Location = New System.Drawing.Point(0, 394)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(865, 22)
        Me.rodape.TabIndex = 4
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel3.Text = "   Modelo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeModelo.Text = "Vazio"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.selectorMostrarMoeda)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.botaoRecarregar)
        Me.Panel2.Controls.Add(Me.textoDataCompleta)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(171, 416)
        Me.Panel2.TabIndex = 4
        '
        'selectorMostrarMoeda
        '
        Me.selectorMostrarMoeda.AutoSize = True
        Me.selectorMostrarMoeda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarMoeda.Location = New System.Drawing.Point(6, 149)
        Me.selectorMostrarMoeda.Name = "selectorMostrarMoeda"
        Me.selectorMostrarMoeda.Size = New System.Drawing.Size(110, 20)
        Me.selectorMostrarMoeda.TabIndex = 210
        Me.selectorMostrarMoeda.Text = "Mostrar moeda"
        Me.selectorMostrarMoeda.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.selectorBanco)
        Me.Panel4.Controls.Add(Me.selectorSepararBancoeCaixa)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 365)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(171, 51)
        Me.Panel4.TabIndex = 209
        '
        'selectorBanco
        '
        Me.selectorBanco.AutoSize = True
        Me.selectorBanco.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorBanco.Location = New System.Drawing.Point(12, 3)
        Me.selectorBanco.Name = "selectorBanco"
        Me.selectorBanco.Size = New System.Drawing.Size(122, 20)
        Me.selectorBanco.TabIndex = 204
        Me.selectorBanco.Text = "Gerir a conta (43)"
        Me.selectorBanco.UseVisualStyleBackColor = True
        '
        'selectorSepararBancoeCaixa
        '
        Me.selectorSepararBancoeCaixa.AutoSize = True
        Me.selectorSepararBancoeCaixa.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorSepararBancoeCaixa.Location = New System.Drawing.Point(12, 26)
        Me.selectorSepararBancoeCaixa.Name = "selectorSepararBancoeCaixa"
        Me.selectorSepararBancoeCaixa.Size = New System.Drawing.Size(154, 18)
        Me.selectorSepararBancoeCaixa.TabIndex = 205
        Me.selectorSepararBancoeCaixa.Text = "Diferenciar saldos (45 e 43)"
        Me.selectorSepararBancoeCaixa.UseVisualStyleBackColor = True
        '
        'botaoRecarregar
        '
        Me.botaoRecarregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRecarregar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRecarregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRecarregar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRecarregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRecarregar.Image = CType(resources.GetObject("botaoRecarregar.Image"), System.Drawing.Image)
        Me.botaoRecarregar.Location = New System.Drawing.Point(3, 63)
        Me.botaoRecarregar.Name = "botaoRecarregar"
        Me.botaoRecarregar.Size = New System.Drawing.Size(138, 32)
        Me.botaoRecarregar.TabIndex = 208
        Me.botaoRecarregar.Text = "Recarregar"
        Me.botaoRecarregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRecarregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRecarregar.UseVisualStyleBackColor = True
        '
        'textoDataCompleta
        '
        Me.textoDataCompleta.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataCompleta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataCompleta.Location = New System.Drawing.Point(3, 30)
        Me.textoDataCompleta.Name = "textoDataCompleta"
        Me.textoDataCompleta.Size = New System.Drawing.Size(138, 27)
        Me.textoDataCompleta.TabIndex = 207
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 21)
        Me.Label4.TabIndex = 203
        Me.Label4.Text = "Periodo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel2.Text = "   Id Caixa: "
        '
        'rodapeCodigoCaixa1
        '
        Me.rodapeCodigoCaixa1.Name = "rodapeCodigoCaixa1"
        Me.rodapeCodigoCaixa1.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCaixa1.Text = "Vazio"
        '
        'frmRelatorioGastosDia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1036, 416)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmRelatorioGastosDia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FOLHA DE CAIXA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents legendaNaoHaRegisto As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents selectorSepararBancoeCaixa As System.Windows.Forms.CheckBox
    Friend WithEvents selectorBanco As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoDataCompleta As System.Windows.Forms.DateTimePicker
    Friend WithEvents botaoRecarregar As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents selectorMostrarMoeda As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa1 As System.Windows.Forms.ToolStripStatusLabel
End Class
