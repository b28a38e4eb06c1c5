<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz00PaginaInicialGeral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz00PaginaInicialGeral))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.FotoDoAmbiente = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DefinirImagemDoFundoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefinirImagemPadrãToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonalizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirFundoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorPainelDireito = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoDoServidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoImagemFundo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProcuradorDeFoto = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.contentorGeral.SuspendLayout()
        CType(Me.FotoDoAmbiente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 450)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.contentorGeral)
        Me.Panel4.Controls.Add(Me.contentorPainelDireito)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(844, 402)
        Me.Panel4.TabIndex = 2
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.FotoDoAmbiente)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(523, 402)
        Me.contentorGeral.TabIndex = 2
        '
        'FotoDoAmbiente
        '
        Me.FotoDoAmbiente.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FotoDoAmbiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FotoDoAmbiente.Location = New System.Drawing.Point(0, 0)
        Me.FotoDoAmbiente.Name = "FotoDoAmbiente"
        Me.FotoDoAmbiente.Size = New System.Drawing.Size(523, 402)
        Me.FotoDoAmbiente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoDoAmbiente.TabIndex = 0
        Me.FotoDoAmbiente.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefinirImagemDoFundoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(283, 34)
        '
        'DefinirImagemDoFundoToolStripMenuItem
        '
        Me.DefinirImagemDoFundoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefinirImagemPadrãToolStripMenuItem, Me.PersonalizarToolStripMenuItem, Me.ExcluirFundoToolStripMenuItem})
        Me.DefinirImagemDoFundoToolStripMenuItem.Image = CType(resources.GetObject("DefinirImagemDoFundoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefinirImagemDoFundoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefinirImagemDoFundoToolStripMenuItem.Name = "DefinirImagemDoFundoToolStripMenuItem"
        Me.DefinirImagemDoFundoToolStripMenuItem.Size = New System.Drawing.Size(282, 30)
        Me.DefinirImagemDoFundoToolStripMenuItem.Text = "Definir Imagem do fundo"
        '
        'DefinirImagemPadrãToolStripMenuItem
        '
        Me.DefinirImagemPadrãToolStripMenuItem.Image = CType(resources.GetObject("DefinirImagemPadrãToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefinirImagemPadrãToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefinirImagemPadrãToolStripMenuItem.Name = "DefinirImagemPadrãToolStripMenuItem"
        Me.DefinirImagemPadrãToolStripMenuItem.Size = New System.Drawing.Size(189, 30)
        Me.DefinirImagemPadrãToolStripMenuItem.Text = "Padrão"
        '
        'PersonalizarToolStripMenuItem
        '
        Me.PersonalizarToolStripMenuItem.Image = CType(resources.GetObject("PersonalizarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PersonalizarToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PersonalizarToolStripMenuItem.Name = "PersonalizarToolStripMenuItem"
        Me.PersonalizarToolStripMenuItem.Size = New System.Drawing.Size(189, 30)
        Me.PersonalizarToolStripMenuItem.Text = "Personalizar"
        '
        'ExcluirFundoToolStripMenuItem
        '
        Me.ExcluirFundoToolStripMenuItem.Image = CType(resources.GetObject("ExcluirFundoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirFundoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirFundoToolStripMenuItem.Name = "ExcluirFundoToolStripMenuItem"
        Me.ExcluirFundoToolStripMenuItem.Size = New System.Drawing.Size(189, 30)
        Me.ExcluirFundoToolStripMenuItem.Text = "Excluir Fundo"
        '
        'contentorPainelDireito
        '
        Me.contentorPainelDireito.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorPainelDireito.Location = New System.Drawing.Point(523, 0)
        Me.contentorPainelDireito.Name = "contentorPainelDireito"
        Me.contentorPainelDireito.Size = New System.Drawing.Size(321, 402)
        Me.contentorPainelDireito.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Rodape)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 402)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(844, 48)
        Me.Panel3.TabIndex = 1
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCaminhoDoServidor, Me.ToolStripStatusLabel2, Me.rodapeCaminhoImagemFundo})
        Me.Rodape.Location = New System.Drawing.Point(0, 26)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(844, 22)
        Me.Rodape.TabIndex = 1
        Me.Rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel1.Text = "Server: "
        '
        'rodapeCaminhoDoServidor
        '
        Me.rodapeCaminhoDoServidor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCaminhoDoServidor.ForeColor = System.Drawing.Color.Green
        Me.rodapeCaminhoDoServidor.Name = "rodapeCaminhoDoServidor"
        Me.rodapeCaminhoDoServidor.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCaminhoDoServidor.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel2.Text = "Ambiente: "
        '
        'rodapeCaminhoImagemFundo
        '
        Me.rodapeCaminhoImagemFundo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCaminhoImagemFundo.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCaminhoImagemFundo.Name = "rodapeCaminhoImagemFundo"
        Me.rodapeCaminhoImagemFundo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCaminhoImagemFundo.Text = "Vazio"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ProcuradorDeFoto
        '
        Me.ProcuradorDeFoto.FileName = "OpenFileDialog1"
        '
        'Fz00PaginaInicialGeral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz00PaginaInicialGeral"
        Me.Size = New System.Drawing.Size(844, 450)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.contentorGeral.ResumeLayout(False)
        CType(Me.FotoDoAmbiente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorPainelDireito As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FotoDoAmbiente As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DefinirImagemDoFundoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefinirImagemPadrãToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonalizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoDoServidor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoImagemFundo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProcuradorDeFoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ExcluirFundoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
