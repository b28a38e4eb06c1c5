<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02MicroCategoriaProdutoSoN2
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é obrigatório para o Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02MicroCategoriaProdutoSoN2))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRODAPE = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstamosEmTeste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMicroCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNivelDeCategorias = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.selectorEspiracao = New System.Windows.Forms.CheckBox()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoAdd = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaNenhumaCategoria = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelRODAPE.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(236, 34)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(235, 30)
        Me.ToolStripMenuItem1.Text = "Excluir Categoria"
        '
        'panelRODAPE
        '
        Me.panelRODAPE.BackColor = System.Drawing.Color.White
        Me.panelRODAPE.Controls.Add(Me.legendaNenhumaCategoria)
        Me.panelRODAPE.Controls.Add(Me.rodape)
        Me.panelRODAPE.Controls.Add(Me.textoDesignacao)
        Me.panelRODAPE.Controls.Add(Me.selectorEspiracao)
        Me.panelRODAPE.Controls.Add(Me.BunifuThinButton21)
        Me.panelRODAPE.Controls.Add(Me.botaoAdd)
        Me.panelRODAPE.Controls.Add(Me.Label1)
        Me.panelRODAPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRODAPE.Location = New System.Drawing.Point(0, 0)
        Me.panelRODAPE.Name = "panelRODAPE"
        Me.panelRODAPE.Size = New System.Drawing.Size(485, 171)
        Me.panelRODAPE.TabIndex = 73
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.rodapeStringDeConexao, Me.ToolStripStatusLabel5, Me.rodapeEstamosEmTeste, Me.ToolStripStatusLabel1, Me.rodapeCodigoMicroCategoria, Me.ToolStripStatusLabel3, Me.rodapeNivelDeCategorias})
        Me.rodape.Location = New System.Drawing.Point(0, 298)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(828, 22)
        Me.rodape.TabIndex = 286
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel4.Text = "StringDeConexao: "
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeStringDeConexao.ForeColor = System.Drawing.Color.Red
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel5.Text = "Em teste: "
        '
        'rodapeEstamosEmTeste
        '
        Me.rodapeEstamosEmTeste.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstamosEmTeste.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstamosEmTeste.Name = "rodapeEstamosEmTeste"
        Me.rodapeEstamosEmTeste.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEstamosEmTeste.Text = "False"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(104, 17)
        Me.ToolStripStatusLabel1.Text = "Côdigo categoria: "
        '
        'rodapeCodigoMicroCategoria
        '
        Me.rodapeCodigoMicroCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMicroCategoria.Name = "rodapeCodigoMicroCategoria"
        Me.rodapeCodigoMicroCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoMicroCategoria.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(113, 17)
        Me.ToolStripStatusLabel3.Text = "Nível de categorias: "
        '
        'rodapeNivelDeCategorias
        '
        Me.rodapeNivelDeCategorias.Name = "rodapeNivelDeCategorias"
        Me.rodapeNivelDeCategorias.Size = New System.Drawing.Size(35, 17)
        Me.rodapeNivelDeCategorias.Text = "Vazio"
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(4, 42)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(478, 31)
        Me.textoDesignacao.TabIndex = 284
        '
        'selectorEspiracao
        '
        Me.selectorEspiracao.AutoSize = True
        Me.selectorEspiracao.BackColor = System.Drawing.Color.Transparent
        Me.selectorEspiracao.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEspiracao.Location = New System.Drawing.Point(15, 81)
        Me.selectorEspiracao.Name = "selectorEspiracao"
        Me.selectorEspiracao.Size = New System.Drawing.Size(194, 17)
        Me.selectorEspiracao.TabIndex = 160
        Me.selectorEspiracao.Text = "Os produtos desta categoria expiram"
        Me.selectorEspiracao.UseVisualStyleBackColor = False
        '
        'BunifuThinButton21
        '
        Me.BunifuThinButton21.ActiveBorderThickness = 1
        Me.BunifuThinButton21.ActiveCornerRadius = 20
        Me.BunifuThinButton21.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.ActiveForecolor = System.Drawing.Color.White
        Me.BunifuThinButton21.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.BackColor = System.Drawing.Color.White
        Me.BunifuThinButton21.BackgroundImage = CType(resources.GetObject("BunifuThinButton21.BackgroundImage"), System.Drawing.Image)
        Me.BunifuThinButton21.ButtonText = "Gravar"
        Me.BunifuThinButton21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.Location = New System.Drawing.Point(256, 117)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(123, 48)
        Me.BunifuThinButton21.TabIndex = 159
        Me.BunifuThinButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoAdd
        '
        Me.botaoAdd.ActiveBorderThickness = 1
        Me.botaoAdd.ActiveCornerRadius = 20
        Me.botaoAdd.ActiveFillColor = System.Drawing.Color.Red
        Me.botaoAdd.ActiveForecolor = System.Drawing.Color.White
        Me.botaoAdd.ActiveLineColor = System.Drawing.Color.Red
        Me.botaoAdd.BackColor = System.Drawing.Color.White
        Me.botaoAdd.BackgroundImage = CType(resources.GetObject("botaoAdd.BackgroundImage"), System.Drawing.Image)
        Me.botaoAdd.ButtonText = "Cancelar"
        Me.botaoAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdd.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdd.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.IdleBorderThickness = 1
        Me.botaoAdd.IdleCornerRadius = 20
        Me.botaoAdd.IdleFillColor = System.Drawing.Color.White
        Me.botaoAdd.IdleForecolor = System.Drawing.Color.Red
        Me.botaoAdd.IdleLineColor = System.Drawing.Color.Red
        Me.botaoAdd.Location = New System.Drawing.Point(107, 117)
        Me.botaoAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAdd.Name = "botaoAdd"
        Me.botaoAdd.Size = New System.Drawing.Size(123, 48)
        Me.botaoAdd.TabIndex = 158
        Me.botaoAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(485, 28)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Informe a designação da categoria:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaNenhumaCategoria
        '
        Me.legendaNenhumaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.legendaNenhumaCategoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNenhumaCategoria.ForeColor = System.Drawing.Color.Red
        Me.legendaNenhumaCategoria.Location = New System.Drawing.Point(315, 76)
        Me.legendaNenhumaCategoria.Name = "legendaNenhumaCategoria"
        Me.legendaNenhumaCategoria.Size = New System.Drawing.Size(158, 19)
        Me.legendaNenhumaCategoria.TabIndex = 287
        Me.legendaNenhumaCategoria.Text = "Esta categoria já existe"
        Me.legendaNenhumaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaNenhumaCategoria.Visible = False
        '
        'F02CategoriaProdutoN2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 171)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelRODAPE)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F02CategoriaProdutoN2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de Categoria"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelRODAPE.ResumeLayout(False)
        Me.panelRODAPE.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelRODAPE As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorEspiracao As System.Windows.Forms.CheckBox
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEstamosEmTeste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeCodigoMicroCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeNivelDeCategorias As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoAdd As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents legendaNenhumaCategoria As System.Windows.Forms.Label

End Class
