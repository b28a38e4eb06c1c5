<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorioGastosGeraisM1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelatorioGastosGeraisM1))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.legendaNaoHaRegisto = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorDespesas = New System.Windows.Forms.RadioButton()
        Me.selectorReceitas = New System.Windows.Forms.RadioButton()
        Me.selectorTodos = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoDataCompleta2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.selectorMundoColorido = New System.Windows.Forms.CheckBox()
        Me.botaoRecarregar = New System.Windows.Forms.Button()
        Me.textoDataCompleta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RecarregarDadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(724, 388)
        Me.ReportViewer1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(868, 388)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Controls.Add(Me.legendaNaoHaRegisto)
        Me.Panel3.Controls.Add(Me.ReportViewer1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(144, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(724, 388)
        Me.Panel3.TabIndex = 5
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.rodapeModelo, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.rodape.Location = New System.Drawing.Point(0, 366)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(724, 22)
        Me.rodape.TabIndex = 6
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel3.Text = "Modelo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(36, 17)
        Me.rodapeModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'legendaNaoHaRegisto
        '
        Me.legendaNaoHaRegisto.Font = New System.Drawing.Font("Century Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNaoHaRegisto.ForeColor = System.Drawing.Color.Red
        Me.legendaNaoHaRegisto.Location = New System.Drawing.Point(27, 73)
        Me.legendaNaoHaRegisto.Name = "legendaNaoHaRegisto"
        Me.legendaNaoHaRegisto.Size = New System.Drawing.Size(689, 246)
        Me.legendaNaoHaRegisto.TabIndex = 2
        Me.legendaNaoHaRegisto.Text = "NÃO HÁ REGISTOS DE ENTRADA/SAÍDAS"
        Me.legendaNaoHaRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaNaoHaRegisto.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Panel2.Controls.Add(Me.selectorDespesas)
        Me.Panel2.Controls.Add(Me.selectorReceitas)
        Me.Panel2.Controls.Add(Me.selectorTodos)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.textoDataCompleta2)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.botaoRecarregar)
        Me.Panel2.Controls.Add(Me.textoDataCompleta)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 388)
        Me.Panel2.TabIndex = 4
        '
        'selectorDespesas
        '
        Me.selectorDespesas.AutoSize = True
        Me.selectorDespesas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorDespesas.Location = New System.Drawing.Point(5, 264)
        Me.selectorDespesas.Name = "selectorDespesas"
        Me.selectorDespesas.Size = New System.Drawing.Size(106, 20)
        Me.selectorDespesas.TabIndex = 215
        Me.selectorDespesas.Text = "Só Despesas"
        Me.selectorDespesas.UseVisualStyleBackColor = True
        '
        'selectorReceitas
        '
        Me.selectorReceitas.AutoSize = True
        Me.selectorReceitas.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorReceitas.Location = New System.Drawing.Point(5, 231)
        Me.selectorReceitas.Name = "selectorReceitas"
        Me.selectorReceitas.Size = New System.Drawing.Size(100, 20)
        Me.selectorReceitas.TabIndex = 214
        Me.selectorReceitas.Text = "Só Receitas"
        Me.selectorReceitas.UseVisualStyleBackColor = True
        '
        'selectorTodos
        '
        Me.selectorTodos.AutoSize = True
        Me.selectorTodos.Checked = True
        Me.selectorTodos.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorTodos.Location = New System.Drawing.Point(5, 202)
        Me.selectorTodos.Name = "selectorTodos"
        Me.selectorTodos.Size = New System.Drawing.Size(111, 20)
        Me.selectorTodos.TabIndex = 213
        Me.selectorTodos.TabStop = True
        Me.selectorTodos.Text = "Todos Registos"
        Me.selectorTodos.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 16)
        Me.Label1.TabIndex = 212
        Me.Label1.Text = "até:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataCompleta2
        '
        Me.textoDataCompleta2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataCompleta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataCompleta2.Location = New System.Drawing.Point(3, 79)
        Me.textoDataCompleta2.Name = "textoDataCompleta2"
        Me.textoDataCompleta2.Size = New System.Drawing.Size(113, 23)
        Me.textoDataCompleta2.TabIndex = 211
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.selectorMundoColorido)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 337)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(144, 51)
        Me.Panel4.TabIndex = 209
        '
        'selectorMundoColorido
        '
        Me.selectorMundoColorido.AutoSize = True
        Me.selectorMundoColorido.Checked = True
        Me.selectorMundoColorido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorMundoColorido.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMundoColorido.Location = New System.Drawing.Point(6, 22)
        Me.selectorMundoColorido.Name = "selectorMundoColorido"
        Me.selectorMundoColorido.Size = New System.Drawing.Size(123, 20)
        Me.selectorMundoColorido.TabIndex = 216
        Me.selectorMundoColorido.Text = "O mundo é Colorido"
        Me.selectorMundoColorido.UseVisualStyleBackColor = True
        '
        'botaoRecarregar
        '
        Me.botaoRecarregar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRecarregar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoRecarregar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoRecarregar.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRecarregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoRecarregar.Image = CType(resources.GetObject("botaoRecarregar.Image"), System.Drawing.Image)
        Me.botaoRecarregar.Location = New System.Drawing.Point(3, 121)
        Me.botaoRecarregar.Name = "botaoRecarregar"
        Me.botaoRecarregar.Size = New System.Drawing.Size(113, 32)
        Me.botaoRecarregar.TabIndex = 208
        Me.botaoRecarregar.Text = "Recarregar"
        Me.botaoRecarregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRecarregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRecarregar.UseVisualStyleBackColor = True
        '
        'textoDataCompleta
        '
        Me.textoDataCompleta.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataCompleta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataCompleta.Location = New System.Drawing.Point(3, 30)
        Me.textoDataCompleta.Name = "textoDataCompleta"
        Me.textoDataCompleta.Size = New System.Drawing.Size(113, 23)
        Me.textoDataCompleta.TabIndex = 207
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 16)
        Me.Label4.TabIndex = 203
        Me.Label4.Text = "Periodo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecarregarDadosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(221, 34)
        '
        'RecarregarDadosToolStripMenuItem
        '
        Me.RecarregarDadosToolStripMenuItem.Image = CType(resources.GetObject("RecarregarDadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarDadosToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarDadosToolStripMenuItem.Name = "RecarregarDadosToolStripMenuItem"
        Me.RecarregarDadosToolStripMenuItem.Size = New System.Drawing.Size(220, 30)
        Me.RecarregarDadosToolStripMenuItem.Text = "Recarregar dados"
        '
        'frmRelatorioGastosGeraisM1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 388)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmRelatorioGastosGeraisM1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GASTOS GERAIS"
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
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents legendaNaoHaRegisto As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents botaoRecarregar As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents textoDataCompleta2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents selectorDespesas As System.Windows.Forms.RadioButton
    Friend WithEvents selectorReceitas As System.Windows.Forms.RadioButton
    Friend WithEvents selectorTodos As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents selectorMundoColorido As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoDataCompleta As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecarregarDadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
