<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzMeuQuartosBacana17
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzMeuQuartosBacana17))
        Me.contentorCasa = New System.Windows.Forms.Panel()
        Me.contextoOPCOES = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAdicionarHospede = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovaFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NovaFacturaReciboToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoCheckOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoVerDetalhes = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoReservarEsteQuarto = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoVerFichaDoHospede = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoVerHistoricoDoQuarto = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.contentorSalaCentro = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCategoriaQuarto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoOcupacao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LegendaDescricaoDoQuarto = New System.Windows.Forms.Label()
        Me.contentorSalaEsquerda = New System.Windows.Forms.Panel()
        Me.QuadroFoto = New System.Windows.Forms.PictureBox()
        Me.contentorRodape = New System.Windows.Forms.Panel()
        Me.legenaNomeCliente = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.legendaNomeDoQuarto = New System.Windows.Forms.Label()
        Me.contentorCasa.SuspendLayout()
        Me.contextoOPCOES.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.contentorSalaCentro.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.contentorSalaEsquerda.SuspendLayout()
        CType(Me.QuadroFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorRodape.SuspendLayout()
        Me.contentorTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorCasa
        '
        Me.contentorCasa.ContextMenuStrip = Me.contextoOPCOES
        Me.contentorCasa.Controls.Add(Me.contentorSala)
        Me.contentorCasa.Controls.Add(Me.contentorRodape)
        Me.contentorCasa.Controls.Add(Me.contentorTopo)
        Me.contentorCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCasa.Location = New System.Drawing.Point(0, 0)
        Me.contentorCasa.Name = "contentorCasa"
        Me.contentorCasa.Size = New System.Drawing.Size(302, 174)
        Me.contentorCasa.TabIndex = 0
        '
        'contextoOPCOES
        '
        Me.contextoOPCOES.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contextoOPCOES.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAdicionarHospede, Me.opcaoCheckOut, Me.opcaoVerDetalhes, Me.opcaoReservarEsteQuarto, Me.VerDocumentosToolStripMenuItem})
        Me.contextoOPCOES.Name = "ContextMenuStrip1"
        Me.contextoOPCOES.Size = New System.Drawing.Size(253, 154)
        '
        'opcaoAdicionarHospede
        '
        Me.opcaoAdicionarHospede.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovaFacturaToolStripMenuItem, Me.NovaFacturaReciboToolStripMenuItem})
        Me.opcaoAdicionarHospede.Image = CType(resources.GetObject("opcaoAdicionarHospede.Image"), System.Drawing.Image)
        Me.opcaoAdicionarHospede.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAdicionarHospede.Name = "opcaoAdicionarHospede"
        Me.opcaoAdicionarHospede.Size = New System.Drawing.Size(252, 30)
        Me.opcaoAdicionarHospede.Text = "Adicionar Hóspede"
        '
        'NovaFacturaToolStripMenuItem
        '
        Me.NovaFacturaToolStripMenuItem.Image = CType(resources.GetObject("NovaFacturaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NovaFacturaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NovaFacturaToolStripMenuItem.Name = "NovaFacturaToolStripMenuItem"
        Me.NovaFacturaToolStripMenuItem.Size = New System.Drawing.Size(255, 30)
        Me.NovaFacturaToolStripMenuItem.Text = "Nova Factura"
        '
        'NovaFacturaReciboToolStripMenuItem
        '
        Me.NovaFacturaReciboToolStripMenuItem.Image = CType(resources.GetObject("NovaFacturaReciboToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NovaFacturaReciboToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NovaFacturaReciboToolStripMenuItem.Name = "NovaFacturaReciboToolStripMenuItem"
        Me.NovaFacturaReciboToolStripMenuItem.Size = New System.Drawing.Size(255, 30)
        Me.NovaFacturaReciboToolStripMenuItem.Text = "Nova Factura Recibo"
        '
        'opcaoCheckOut
        '
        Me.opcaoCheckOut.Image = CType(resources.GetObject("opcaoCheckOut.Image"), System.Drawing.Image)
        Me.opcaoCheckOut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoCheckOut.Name = "opcaoCheckOut"
        Me.opcaoCheckOut.Size = New System.Drawing.Size(252, 30)
        Me.opcaoCheckOut.Text = "Fazer Check Out"
        '
        'opcaoVerDetalhes
        '
        Me.opcaoVerDetalhes.Image = CType(resources.GetObject("opcaoVerDetalhes.Image"), System.Drawing.Image)
        Me.opcaoVerDetalhes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoVerDetalhes.Name = "opcaoVerDetalhes"
        Me.opcaoVerDetalhes.Size = New System.Drawing.Size(252, 30)
        Me.opcaoVerDetalhes.Text = "Ver Detalhes"
        '
        'opcaoReservarEsteQuarto
        '
        Me.opcaoReservarEsteQuarto.Name = "opcaoReservarEsteQuarto"
        Me.opcaoReservarEsteQuarto.Size = New System.Drawing.Size(252, 30)
        Me.opcaoReservarEsteQuarto.Text = "Reservar Este Quarto"
        '
        'VerDocumentosToolStripMenuItem
        '
        Me.VerDocumentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoVerFichaDoHospede, Me.opcaoVerHistoricoDoQuarto})
        Me.VerDocumentosToolStripMenuItem.Name = "VerDocumentosToolStripMenuItem"
        Me.VerDocumentosToolStripMenuItem.Size = New System.Drawing.Size(252, 30)
        Me.VerDocumentosToolStripMenuItem.Text = "Ver Documentos"
        '
        'opcaoVerFichaDoHospede
        '
        Me.opcaoVerFichaDoHospede.Name = "opcaoVerFichaDoHospede"
        Me.opcaoVerFichaDoHospede.Size = New System.Drawing.Size(231, 26)
        Me.opcaoVerFichaDoHospede.Text = "Ficha do Hóspede"
        '
        'opcaoVerHistoricoDoQuarto
        '
        Me.opcaoVerHistoricoDoQuarto.Name = "opcaoVerHistoricoDoQuarto"
        Me.opcaoVerHistoricoDoQuarto.Size = New System.Drawing.Size(231, 26)
        Me.opcaoVerHistoricoDoQuarto.Text = "Histórico do Quarto"
        '
        'contentorSala
        '
        Me.contentorSala.Controls.Add(Me.contentorSalaCentro)
        Me.contentorSala.Controls.Add(Me.contentorSalaEsquerda)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 50)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(302, 98)
        Me.contentorSala.TabIndex = 2
        '
        'contentorSalaCentro
        '
        Me.contentorSalaCentro.Controls.Add(Me.rodape)
        Me.contentorSalaCentro.Controls.Add(Me.LegendaDescricaoDoQuarto)
        Me.contentorSalaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSalaCentro.Location = New System.Drawing.Point(93, 0)
        Me.contentorSalaCentro.Name = "contentorSalaCentro"
        Me.contentorSalaCentro.Size = New System.Drawing.Size(209, 98)
        Me.contentorSalaCentro.TabIndex = 2
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoQuarto, Me.ToolStripStatusLabel2, Me.rodapeCategoriaQuarto, Me.ToolStripStatusLabel3, Me.rodapeCodigoOcupacao, Me.ToolStripStatusLabel4, Me.rodapeEstado})
        Me.rodape.Location = New System.Drawing.Point(0, 224)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(542, 22)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        Me.rodape.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel1.Text = "Quarto:"
        '
        'rodapeCodigoQuarto
        '
        Me.rodapeCodigoQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoQuarto.Name = "rodapeCodigoQuarto"
        Me.rodapeCodigoQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel2.Text = "Cat. Quarto: "
        '
        'rodapeCategoriaQuarto
        '
        Me.rodapeCategoriaQuarto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCategoriaQuarto.ForeColor = System.Drawing.Color.Red
        Me.rodapeCategoriaQuarto.Name = "rodapeCategoriaQuarto"
        Me.rodapeCategoriaQuarto.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCategoriaQuarto.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel3.Text = "Ocupação: "
        '
        'rodapeCodigoOcupacao
        '
        Me.rodapeCodigoOcupacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoOcupacao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoOcupacao.Name = "rodapeCodigoOcupacao"
        Me.rodapeCodigoOcupacao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoOcupacao.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel4.Text = "Estado: "
        '
        'rodapeEstado
        '
        Me.rodapeEstado.Name = "rodapeEstado"
        Me.rodapeEstado.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEstado.Text = "Vazio"
        '
        'LegendaDescricaoDoQuarto
        '
        Me.LegendaDescricaoDoQuarto.ContextMenuStrip = Me.contextoOPCOES
        Me.LegendaDescricaoDoQuarto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LegendaDescricaoDoQuarto.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LegendaDescricaoDoQuarto.Location = New System.Drawing.Point(0, 0)
        Me.LegendaDescricaoDoQuarto.Name = "LegendaDescricaoDoQuarto"
        Me.LegendaDescricaoDoQuarto.Size = New System.Drawing.Size(209, 98)
        Me.LegendaDescricaoDoQuarto.TabIndex = 0
        Me.LegendaDescricaoDoQuarto.Text = "Label1"
        Me.LegendaDescricaoDoQuarto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contentorSalaEsquerda
        '
        Me.contentorSalaEsquerda.Controls.Add(Me.QuadroFoto)
        Me.contentorSalaEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorSalaEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorSalaEsquerda.Name = "contentorSalaEsquerda"
        Me.contentorSalaEsquerda.Size = New System.Drawing.Size(93, 98)
        Me.contentorSalaEsquerda.TabIndex = 1
        '
        'QuadroFoto
        '
        Me.QuadroFoto.ContextMenuStrip = Me.contextoOPCOES
        Me.QuadroFoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuadroFoto.Image = CType(resources.GetObject("QuadroFoto.Image"), System.Drawing.Image)
        Me.QuadroFoto.Location = New System.Drawing.Point(0, 0)
        Me.QuadroFoto.Name = "QuadroFoto"
        Me.QuadroFoto.Size = New System.Drawing.Size(93, 98)
        Me.QuadroFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.QuadroFoto.TabIndex = 0
        Me.QuadroFoto.TabStop = False
        '
        'contentorRodape
        '
        Me.contentorRodape.Controls.Add(Me.legenaNomeCliente)
        Me.contentorRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodape.Location = New System.Drawing.Point(0, 148)
        Me.contentorRodape.Name = "contentorRodape"
        Me.contentorRodape.Size = New System.Drawing.Size(302, 26)
        Me.contentorRodape.TabIndex = 1
        '
        'legenaNomeCliente
        '
        Me.legenaNomeCliente.ContextMenuStrip = Me.contextoOPCOES
        Me.legenaNomeCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legenaNomeCliente.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legenaNomeCliente.Location = New System.Drawing.Point(0, 0)
        Me.legenaNomeCliente.Name = "legenaNomeCliente"
        Me.legenaNomeCliente.Size = New System.Drawing.Size(302, 26)
        Me.legenaNomeCliente.TabIndex = 1
        Me.legenaNomeCliente.Text = "Label1"
        Me.legenaNomeCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.legendaNomeDoQuarto)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(302, 50)
        Me.contentorTopo.TabIndex = 0
        '
        'legendaNomeDoQuarto
        '
        Me.legendaNomeDoQuarto.ContextMenuStrip = Me.contextoOPCOES
        Me.legendaNomeDoQuarto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaNomeDoQuarto.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeDoQuarto.Location = New System.Drawing.Point(0, 0)
        Me.legendaNomeDoQuarto.Name = "legendaNomeDoQuarto"
        Me.legendaNomeDoQuarto.Size = New System.Drawing.Size(302, 50)
        Me.legendaNomeDoQuarto.TabIndex = 2
        Me.legendaNomeDoQuarto.Text = "Nome do Quarto"
        Me.legendaNomeDoQuarto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FzMeuQuartosBacana17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.contentorCasa)
        Me.Name = "FzMeuQuartosBacana17"
        Me.Size = New System.Drawing.Size(302, 174)
        Me.contentorCasa.ResumeLayout(False)
        Me.contextoOPCOES.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.contentorSalaCentro.ResumeLayout(False)
        Me.contentorSalaCentro.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.contentorSalaEsquerda.ResumeLayout(False)
        CType(Me.QuadroFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorRodape.ResumeLayout(False)
        Me.contentorTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorCasa As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents contentorRodape As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaCentro As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaEsquerda As System.Windows.Forms.Panel
    Friend WithEvents LegendaDescricaoDoQuarto As System.Windows.Forms.Label
    Friend WithEvents QuadroFoto As System.Windows.Forms.PictureBox
    Friend WithEvents legenaNomeCliente As System.Windows.Forms.Label
    Friend WithEvents contextoOPCOES As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoAdicionarHospede As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoCheckOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoVerDetalhes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legendaNomeDoQuarto As System.Windows.Forms.Label
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NovaFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NovaFacturaReciboToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoOcupacao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents opcaoReservarEsteQuarto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEstado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents VerDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoVerFichaDoHospede As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opcaoVerHistoricoDoQuarto As System.Windows.Forms.ToolStripMenuItem
End Class
