<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F02MicroCategoriaProdutoSoN1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F02MicroCategoriaProdutoSoN1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelRODAPE = New System.Windows.Forms.Panel()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.selectorEspiracao = New System.Windows.Forms.CheckBox()
        Me.BunifuThinButton21 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoAdd = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstamosEmTeste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMicroCategoria = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.panelRODAPE.Controls.Add(Me.textoDesignacao)
        Me.panelRODAPE.Controls.Add(Me.legendaNenhumaCategoria)
        Me.panelRODAPE.Controls.Add(Me.selectorEspiracao)
        Me.panelRODAPE.Controls.Add(Me.BunifuThinButton21)
        Me.panelRODAPE.Controls.Add(Me.botaoAdd)
        Me.panelRODAPE.Controls.Add(Me.Label1)
        Me.panelRODAPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelRODAPE.Location = New System.Drawing.Point(0, 0)
        Me.panelRODAPE.Name = "panelRODAPE"
        Me.panelRODAPE.Size = New System.Drawing.Size(490, 186)
        Me.panelRODAPE.TabIndex = 73
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(4, 28)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(480, 29)
        Me.textoDesignacao.TabIndex = 288
        '
        'selectorEspiracao
        '
        Me.selectorEspiracao.AutoSize = True
        Me.selectorEspiracao.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEspiracao.Location = New System.Drawing.Point(4, 70)
        Me.selectorEspiracao.Name = "selectorEspiracao"
        Me.selectorEspiracao.Size = New System.Drawing.Size(194, 17)
        Me.selectorEspiracao.TabIndex = 160
        Me.selectorEspiracao.Text = "Os produtos desta categoria expiram"
        Me.selectorEspiracao.UseVisualStyleBackColor = True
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
        Me.BunifuThinButton21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuThinButton21.ForeColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleBorderThickness = 1
        Me.BunifuThinButton21.IdleCornerRadius = 20
        Me.BunifuThinButton21.IdleFillColor = System.Drawing.Color.White
        Me.BunifuThinButton21.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.BunifuThinButton21.Location = New System.Drawing.Point(242, 100)
        Me.BunifuThinButton21.Margin = New System.Windows.Forms.Padding(4)
        Me.BunifuThinButton21.Name = "BunifuThinButton21"
        Me.BunifuThinButton21.Size = New System.Drawing.Size(143, 48)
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
        Me.botaoAdd.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdd.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.IdleBorderThickness = 1
        Me.botaoAdd.IdleCornerRadius = 20
        Me.botaoAdd.IdleFillColor = System.Drawing.Color.White
        Me.botaoAdd.IdleForecolor = System.Drawing.Color.Red
        Me.botaoAdd.IdleLineColor = System.Drawing.Color.Red
        Me.botaoAdd.Location = New System.Drawing.Point(86, 100)
        Me.botaoAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.botaoAdd.Name = "botaoAdd"
        Me.botaoAdd.Size = New System.Drawing.Size(139, 48)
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
        Me.Label1.Size = New System.Drawing.Size(490, 22)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Descrição da Categoria"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.rodapeStringDeConexao, Me.ToolStripStatusLabel5, Me.rodapeEstamosEmTeste, Me.ToolStripStatusLabel1, Me.rodapeCodigoMicroCategoria})
        Me.rodape.Location = New System.Drawing.Point(0, 164)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(490, 22)
        Me.rodape.TabIndex = 287
        Me.rodape.Text = "StatusStrip1"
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
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel1.Text = "Id Micro Cat: "
        '
        'rodapeCodigoMicroCategoria
        '
        Me.rodapeCodigoMicroCategoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMicroCategoria.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoMicroCategoria.Name = "rodapeCodigoMicroCategoria"
        Me.rodapeCodigoMicroCategoria.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoMicroCategoria.Text = "Vazio"
        '
        'legendaNenhumaCategoria
        '
        Me.legendaNenhumaCategoria.BackColor = System.Drawing.Color.Transparent
        Me.legendaNenhumaCategoria.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNenhumaCategoria.ForeColor = System.Drawing.Color.Red
        Me.legendaNenhumaCategoria.Location = New System.Drawing.Point(252, 67)
        Me.legendaNenhumaCategoria.Name = "legendaNenhumaCategoria"
        Me.legendaNenhumaCategoria.Size = New System.Drawing.Size(232, 19)
        Me.legendaNenhumaCategoria.TabIndex = 286
        Me.legendaNenhumaCategoria.Text = "Esta categoria já existe"
        Me.legendaNenhumaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.legendaNenhumaCategoria.Visible = False
        '
        'F02MicroCategoriaProdutoSoN1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 186)
        Me.ControlBox = False
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.panelRODAPE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F02MicroCategoriaProdutoSoN1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registando Categoria de Produtos"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelRODAPE.ResumeLayout(False)
        Me.panelRODAPE.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelRODAPE As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BunifuThinButton21 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoAdd As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents selectorEspiracao As System.Windows.Forms.CheckBox
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEstamosEmTeste As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeCodigoMicroCategoria As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaNenhumaCategoria As System.Windows.Forms.Label
End Class
