<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorioGastosDiaMes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelatorioGastosDiaMes))
        Me.contentorCasa = New System.Windows.Forms.Panel()
        Me.ContentorSala = New System.Windows.Forms.Panel()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.legendaGeriBanco = New System.Windows.Forms.Label()
        Me.selectorSepararBancoeCaixa = New System.Windows.Forms.CheckBox()
        Me.textoDataCompleta2 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.textoDataCompleta1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoRecarregar = New System.Windows.Forms.Button()
        Me.selectorMostraEntradasSaidas = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarMoeda = New System.Windows.Forms.CheckBox()
        Me.contentorCasa.SuspendLayout()
        Me.ContentorSala.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorCasa
        '
        Me.contentorCasa.Controls.Add(Me.ContentorSala)
        Me.contentorCasa.Controls.Add(Me.Panel1)
        Me.contentorCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCasa.Location = New System.Drawing.Point(0, 0)
        Me.contentorCasa.Name = "contentorCasa"
        Me.contentorCasa.Size = New System.Drawing.Size(849, 382)
        Me.contentorCasa.TabIndex = 0
        '
        'ContentorSala
        '
        Me.ContentorSala.Controls.Add(Me.Rodape1)
        Me.ContentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorSala.Location = New System.Drawing.Point(157, 0)
        Me.ContentorSala.Name = "ContentorSala"
        Me.ContentorSala.Size = New System.Drawing.Size(692, 382)
        Me.ContentorSala.TabIndex = 2
        '
        'Rodape1
        '
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel3, Me.rodapeUsername})
        Me.Rodape1.Location = New System.Drawing.Point(0, 360)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Size = New System.Drawing.Size(692, 22)
        Me.Rodape1.TabIndex = 44
        Me.Rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel2.Text = "   Id Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel3.Text = "  Usuário: "
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.selectorMostrarMoeda)
        Me.Panel1.Controls.Add(Me.legendaGeriBanco)
        Me.Panel1.Controls.Add(Me.selectorSepararBancoeCaixa)
        Me.Panel1.Controls.Add(Me.textoDataCompleta2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.botaoSair)
        Me.Panel1.Controls.Add(Me.textoDataCompleta1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.botaoRecarregar)
        Me.Panel1.Controls.Add(Me.selectorMostraEntradasSaidas)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(157, 382)
        Me.Panel1.TabIndex = 1
        '
        'legendaGeriBanco
        '
        Me.legendaGeriBanco.BackColor = System.Drawing.Color.White
        Me.legendaGeriBanco.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaGeriBanco.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaGeriBanco.ForeColor = System.Drawing.Color.Black
        Me.legendaGeriBanco.Location = New System.Drawing.Point(0, 337)
        Me.legendaGeriBanco.Name = "legendaGeriBanco"
        Me.legendaGeriBanco.Size = New System.Drawing.Size(157, 45)
        Me.legendaGeriBanco.TabIndex = 212
        Me.legendaGeriBanco.Text = "Informações sobre a cota banco"
        Me.legendaGeriBanco.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'selectorSepararBancoeCaixa
        '
        Me.selectorSepararBancoeCaixa.AutoSize = True
        Me.selectorSepararBancoeCaixa.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorSepararBancoeCaixa.Location = New System.Drawing.Point(12, 316)
        Me.selectorSepararBancoeCaixa.Name = "selectorSepararBancoeCaixa"
        Me.selectorSepararBancoeCaixa.Size = New System.Drawing.Size(124, 18)
        Me.selectorSepararBancoeCaixa.TabIndex = 193
        Me.selectorSepararBancoeCaixa.Text = "Diferenciar (45 e 43)"
        Me.selectorSepararBancoeCaixa.UseVisualStyleBackColor = True
        '
        'textoDataCompleta2
        '
        Me.textoDataCompleta2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataCompleta2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataCompleta2.Location = New System.Drawing.Point(7, 84)
        Me.textoDataCompleta2.Name = "textoDataCompleta2"
        Me.textoDataCompleta2.Size = New System.Drawing.Size(138, 27)
        Me.textoDataCompleta2.TabIndex = 211
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 21)
        Me.Label5.TabIndex = 210
        Me.Label5.Text = "Data fim:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoSair
        '
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSair.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.Location = New System.Drawing.Point(7, 154)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(138, 31)
        Me.botaoSair.TabIndex = 57
        Me.botaoSair.Text = "Fechar"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'textoDataCompleta1
        '
        Me.textoDataCompleta1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataCompleta1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataCompleta1.Location = New System.Drawing.Point(7, 30)
        Me.textoDataCompleta1.Name = "textoDataCompleta1"
        Me.textoDataCompleta1.Size = New System.Drawing.Size(138, 27)
        Me.textoDataCompleta1.TabIndex = 209
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 21)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "Data inicio:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.botaoRecarregar.Location = New System.Drawing.Point(7, 117)
        Me.botaoRecarregar.Name = "botaoRecarregar"
        Me.botaoRecarregar.Size = New System.Drawing.Size(138, 31)
        Me.botaoRecarregar.TabIndex = 56
        Me.botaoRecarregar.Text = "Recarregar"
        Me.botaoRecarregar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoRecarregar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoRecarregar.UseVisualStyleBackColor = True
        '
        'selectorMostraEntradasSaidas
        '
        Me.selectorMostraEntradasSaidas.AutoSize = True
        Me.selectorMostraEntradasSaidas.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostraEntradasSaidas.Location = New System.Drawing.Point(12, 344)
        Me.selectorMostraEntradasSaidas.Name = "selectorMostraEntradasSaidas"
        Me.selectorMostraEntradasSaidas.Size = New System.Drawing.Size(128, 18)
        Me.selectorMostraEntradasSaidas.TabIndex = 41
        Me.selectorMostraEntradasSaidas.Text = "Ver Débitos e Créditos"
        Me.selectorMostraEntradasSaidas.UseVisualStyleBackColor = True
        '
        'selectorMostrarMoeda
        '
        Me.selectorMostrarMoeda.AutoSize = True
        Me.selectorMostrarMoeda.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarMoeda.Location = New System.Drawing.Point(12, 235)
        Me.selectorMostrarMoeda.Name = "selectorMostrarMoeda"
        Me.selectorMostrarMoeda.Size = New System.Drawing.Size(110, 20)
        Me.selectorMostrarMoeda.TabIndex = 213
        Me.selectorMostrarMoeda.Text = "Mostrar moeda"
        Me.selectorMostrarMoeda.UseVisualStyleBackColor = True
        '
        'frmRelatorioGastosDiaMes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 382)
        Me.ControlBox = False
        Me.Controls.Add(Me.contentorCasa)
        Me.Name = "frmRelatorioGastosDiaMes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HISTÓRICO DE FOLHA DE CAIXA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.contentorCasa.ResumeLayout(False)
        Me.ContentorSala.ResumeLayout(False)
        Me.ContentorSala.PerformLayout()
        Me.Rodape1.ResumeLayout(False)
        Me.Rodape1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorCasa As System.Windows.Forms.Panel
    Friend WithEvents ContentorSala As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents selectorMostraEntradasSaidas As System.Windows.Forms.CheckBox
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents botaoRecarregar As System.Windows.Forms.Button
    Friend WithEvents selectorSepararBancoeCaixa As System.Windows.Forms.CheckBox
    Friend WithEvents textoDataCompleta2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoDataCompleta1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rodape1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaGeriBanco As System.Windows.Forms.Label
    Friend WithEvents selectorMostrarMoeda As System.Windows.Forms.CheckBox
End Class
