<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSoCOnstrucao114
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
        Me.menuAplicacao = New System.Windows.Forms.MenuStrip()
        Me.AplicacaoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoReiniciar2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuCompleto = New System.Windows.Forms.ToolStrip()
        Me.botaoInicio = New System.Windows.Forms.ToolStripButton()
        Me.botaoProjectos = New System.Windows.Forms.ToolStripButton()
        Me.botaoFacturas = New System.Windows.Forms.ToolStripButton()
        Me.botaoClientes = New System.Windows.Forms.ToolStripButton()
        Me.botaoFornecedores = New System.Windows.Forms.ToolStripButton()
        Me.botaoContasAReceber = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltar = New System.Windows.Forms.ToolStripButton()
        Me.botaoVoltarSeparador = New System.Windows.Forms.ToolStripSeparator()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.menuAplicacao.SuspendLayout()
        Me.menuCompleto.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuAplicacao
        '
        Me.menuAplicacao.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AplicacaoToolStripMenuItem})
        Me.menuAplicacao.Location = New System.Drawing.Point(0, 0)
        Me.menuAplicacao.Name = "menuAplicacao"
        Me.menuAplicacao.Size = New System.Drawing.Size(1000, 24)
        Me.menuAplicacao.TabIndex = 0
        '
        'AplicacaoToolStripMenuItem
        '
        Me.AplicacaoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoReiniciar2, Me.botaoSair})
        Me.AplicacaoToolStripMenuItem.Name = "AplicacaoToolStripMenuItem"
        Me.AplicacaoToolStripMenuItem.Text = "Aplicação"
        '
        'botaoReiniciar2
        '
        Me.botaoReiniciar2.Name = "botaoReiniciar2"
        Me.botaoReiniciar2.Text = "Voltar aos módulos"
        '
        'botaoSair
        '
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Text = "Sair"
        '
        'menuCompleto
        '
        Me.menuCompleto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoInicio, Me.botaoProjectos, Me.botaoFacturas, Me.botaoClientes, Me.botaoFornecedores, Me.botaoContasAReceber, Me.botaoVoltar, Me.botaoVoltarSeparador})
        Me.menuCompleto.Location = New System.Drawing.Point(0, 24)
        Me.menuCompleto.Name = "menuCompleto"
        Me.menuCompleto.Size = New System.Drawing.Size(1000, 25)
        Me.menuCompleto.TabIndex = 1
        '
        'botaoInicio
        '
        Me.botaoInicio.Name = "botaoInicio"
        Me.botaoInicio.Text = "INÍCIO"
        '
        'botaoProjectos
        '
        Me.botaoProjectos.Name = "botaoProjectos"
        Me.botaoProjectos.Text = "PROJECTOS"
        '
        'botaoFacturas
        '
        Me.botaoFacturas.Name = "botaoFacturas"
        Me.botaoFacturas.Text = "FACTURAS"
        '
        'botaoClientes
        '
        Me.botaoClientes.Name = "botaoClientes"
        Me.botaoClientes.Text = "CLIENTES"
        '
        'botaoFornecedores
        '
        Me.botaoFornecedores.Name = "botaoFornecedores"
        Me.botaoFornecedores.Text = "FORNECEDORES"
        '
        'botaoContasAReceber
        '
        Me.botaoContasAReceber.Name = "botaoContasAReceber"
        Me.botaoContasAReceber.Text = "CONTAS A RECEBER"
        '
        'botaoVoltar
        '
        Me.botaoVoltar.Name = "botaoVoltar"
        Me.botaoVoltar.Text = "VOLTAR"
        '
        'botaoVoltarSeparador
        '
        Me.botaoVoltarSeparador.Name = "botaoVoltarSeparador"
        '
        'contentorSala
        '
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 49)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1000, 601)
        Me.contentorSala.TabIndex = 2
        '
        'frmMenuSoCOnstrucao114
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.contentorSala)
        Me.Controls.Add(Me.menuCompleto)
        Me.Controls.Add(Me.menuAplicacao)
        Me.MainMenuStrip = Me.menuAplicacao
        Me.Name = "frmMenuSoCOnstrucao114"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Construção civil"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.menuAplicacao.ResumeLayout(False)
        Me.menuAplicacao.PerformLayout()
        Me.menuCompleto.ResumeLayout(False)
        Me.menuCompleto.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents menuAplicacao As System.Windows.Forms.MenuStrip
    Friend WithEvents AplicacaoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoReiniciar2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuCompleto As System.Windows.Forms.ToolStrip
    Friend WithEvents botaoInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoProjectos As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoFacturas As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoClientes As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoFornecedores As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoContasAReceber As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoVoltar As System.Windows.Forms.ToolStripButton
    Friend WithEvents botaoVoltarSeparador As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
End Class
