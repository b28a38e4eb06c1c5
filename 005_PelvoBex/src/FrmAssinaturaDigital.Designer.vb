<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAssinaturaDigital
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAssinaturaDigital))
        Me.contentorGeral = New System.Windows.Forms.Panel()
        Me.contentorCentral = New System.Windows.Forms.Panel()
        Me.contentorCentralSaida = New System.Windows.Forms.Panel()
        Me.imagemSaida = New System.Windows.Forms.PictureBox()
        Me.botaoSaida = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoHoraSaida = New System.Windows.Forms.Label()
        Me.contentorCentralEntrada = New System.Windows.Forms.Panel()
        Me.imagemEntrada = New System.Windows.Forms.PictureBox()
        Me.botaoEntrada = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoHoraEntrada = New System.Windows.Forms.Label()
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.textoNomeCompleto = New System.Windows.Forms.Label()
        Me.textoCodigoAssinante = New System.Windows.Forms.TextBox()
        Me.contentorBaixo = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.textoHoraActual = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFuncionario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPagina = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoAssinatura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.contentorGeral.SuspendLayout()
        Me.contentorCentral.SuspendLayout()
        Me.contentorCentralSaida.SuspendLayout()
        CType(Me.imagemSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorCentralEntrada.SuspendLayout()
        CType(Me.imagemEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contentorTopo.SuspendLayout()
        Me.contentorBaixo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorGeral
        '
        Me.contentorGeral.Controls.Add(Me.contentorCentral)
        Me.contentorGeral.Controls.Add(Me.contentorTopo)
        Me.contentorGeral.Controls.Add(Me.contentorBaixo)
        Me.contentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorGeral.Name = "contentorGeral"
        Me.contentorGeral.Size = New System.Drawing.Size(498, 273)
        Me.contentorGeral.TabIndex = 0
        '
        'contentorCentral
        '
        Me.contentorCentral.Controls.Add(Me.contentorCentralSaida)
        Me.contentorCentral.Controls.Add(Me.contentorCentralEntrada)
        Me.contentorCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentral.Location = New System.Drawing.Point(0, 29)
        Me.contentorCentral.Name = "contentorCentral"
        Me.contentorCentral.Size = New System.Drawing.Size(498, 204)
        Me.contentorCentral.TabIndex = 2
        '
        'contentorCentralSaida
        '
        Me.contentorCentralSaida.Controls.Add(Me.imagemSaida)
        Me.contentorCentralSaida.Controls.Add(Me.botaoSaida)
        Me.contentorCentralSaida.Controls.Add(Me.Label2)
        Me.contentorCentralSaida.Controls.Add(Me.textoHoraSaida)
        Me.contentorCentralSaida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorCentralSaida.Location = New System.Drawing.Point(249, 0)
        Me.contentorCentralSaida.Name = "contentorCentralSaida"
        Me.contentorCentralSaida.Size = New System.Drawing.Size(249, 204)
        Me.contentorCentralSaida.TabIndex = 3
        '
        'imagemSaida
        '
        Me.imagemSaida.Location = New System.Drawing.Point(96, 87)
        Me.imagemSaida.Name = "imagemSaida"
        Me.imagemSaida.Size = New System.Drawing.Size(68, 58)
        Me.imagemSaida.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemSaida.TabIndex = 39
        Me.imagemSaida.TabStop = False
        '
        'botaoSaida
        '
        Me.botaoSaida.ActiveBorderThickness = 1
        Me.botaoSaida.ActiveCornerRadius = 20
        Me.botaoSaida.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.ActiveForecolor = System.Drawing.Color.White
        Me.botaoSaida.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.BackColor = System.Drawing.SystemColors.Control
        Me.botaoSaida.BackgroundImage = CType(resources.GetObject("botaoSaida.BackgroundImage"), System.Drawing.Image)
        Me.botaoSaida.ButtonText = "Assinar Saída"
        Me.botaoSaida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSaida.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSaida.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.IdleBorderThickness = 1
        Me.botaoSaida.IdleCornerRadius = 20
        Me.botaoSaida.IdleFillColor = System.Drawing.Color.White
        Me.botaoSaida.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoSaida.Location = New System.Drawing.Point(33, 152)
        Me.botaoSaida.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoSaida.Name = "botaoSaida"
        Me.botaoSaida.Size = New System.Drawing.Size(176, 45)
        Me.botaoSaida.TabIndex = 38
        Me.botaoSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Hora de Saída"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoHoraSaida
        '
        Me.textoHoraSaida.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraSaida.Location = New System.Drawing.Point(6, 44)
        Me.textoHoraSaida.Name = "textoHoraSaida"
        Me.textoHoraSaida.Size = New System.Drawing.Size(240, 31)
        Me.textoHoraSaida.TabIndex = 2
        Me.textoHoraSaida.Text = "00:00"
        Me.textoHoraSaida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorCentralEntrada
        '
        Me.contentorCentralEntrada.Controls.Add(Me.imagemEntrada)
        Me.contentorCentralEntrada.Controls.Add(Me.botaoEntrada)
        Me.contentorCentralEntrada.Controls.Add(Me.Label1)
        Me.contentorCentralEntrada.Controls.Add(Me.textoHoraEntrada)
        Me.contentorCentralEntrada.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorCentralEntrada.Location = New System.Drawing.Point(0, 0)
        Me.contentorCentralEntrada.Name = "contentorCentralEntrada"
        Me.contentorCentralEntrada.Size = New System.Drawing.Size(249, 204)
        Me.contentorCentralEntrada.TabIndex = 2
        '
        'imagemEntrada
        '
        Me.imagemEntrada.Location = New System.Drawing.Point(91, 87)
        Me.imagemEntrada.Name = "imagemEntrada"
        Me.imagemEntrada.Size = New System.Drawing.Size(68, 58)
        Me.imagemEntrada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemEntrada.TabIndex = 38
        Me.imagemEntrada.TabStop = False
        '
        'botaoEntrada
        '
        Me.botaoEntrada.ActiveBorderThickness = 1
        Me.botaoEntrada.ActiveCornerRadius = 20
        Me.botaoEntrada.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.ActiveForecolor = System.Drawing.Color.White
        Me.botaoEntrada.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.BackColor = System.Drawing.SystemColors.Control
        Me.botaoEntrada.BackgroundImage = CType(resources.GetObject("botaoEntrada.BackgroundImage"), System.Drawing.Image)
        Me.botaoEntrada.ButtonText = "Assinar Entrada"
        Me.botaoEntrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoEntrada.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrada.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.IdleBorderThickness = 1
        Me.botaoEntrada.IdleCornerRadius = 20
        Me.botaoEntrada.IdleFillColor = System.Drawing.Color.White
        Me.botaoEntrada.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoEntrada.Location = New System.Drawing.Point(37, 152)
        Me.botaoEntrada.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoEntrada.Name = "botaoEntrada"
        Me.botaoEntrada.Size = New System.Drawing.Size(179, 45)
        Me.botaoEntrada.TabIndex = 37
        Me.botaoEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(249, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Hora de entrada"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoHoraEntrada
        '
        Me.textoHoraEntrada.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraEntrada.Location = New System.Drawing.Point(8, 44)
        Me.textoHoraEntrada.Name = "textoHoraEntrada"
        Me.textoHoraEntrada.Size = New System.Drawing.Size(234, 31)
        Me.textoHoraEntrada.TabIndex = 1
        Me.textoHoraEntrada.Text = "00:00"
        Me.textoHoraEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contentorTopo
        '
        Me.contentorTopo.Controls.Add(Me.textoNomeCompleto)
        Me.contentorTopo.Controls.Add(Me.textoCodigoAssinante)
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(498, 29)
        Me.contentorTopo.TabIndex = 1
        '
        'textoNomeCompleto
        '
        Me.textoNomeCompleto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoNomeCompleto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeCompleto.Location = New System.Drawing.Point(0, 0)
        Me.textoNomeCompleto.Name = "textoNomeCompleto"
        Me.textoNomeCompleto.Size = New System.Drawing.Size(498, 29)
        Me.textoNomeCompleto.TabIndex = 0
        Me.textoNomeCompleto.Text = "Título do livro"
        Me.textoNomeCompleto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoCodigoAssinante
        '
        Me.textoCodigoAssinante.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoCodigoAssinante.Name = "textoCodigoAssinante"
        Me.textoCodigoAssinante.Size = New System.Drawing.Size(120, 20)
        Me.textoCodigoAssinante.UseSystemPasswordChar = True
        '
        'contentorBaixo
        '
        Me.contentorBaixo.Controls.Add(Me.LinkLabel1)
        Me.contentorBaixo.Controls.Add(Me.Panel1)
        Me.contentorBaixo.Controls.Add(Me.textoHoraActual)
        Me.contentorBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorBaixo.Location = New System.Drawing.Point(0, 233)
        Me.contentorBaixo.Name = "contentorBaixo"
        Me.contentorBaixo.Size = New System.Drawing.Size(498, 40)
        Me.contentorBaixo.TabIndex = 0
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(62, 14)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(46, 13)
        Me.LinkLabel1.TabIndex = 40
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Resumo"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(56, 40)
        Me.Panel1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'textoHoraActual
        '
        Me.textoHoraActual.Dock = System.Windows.Forms.DockStyle.Right
        Me.textoHoraActual.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHoraActual.Location = New System.Drawing.Point(114, 0)
        Me.textoHoraActual.Name = "textoHoraActual"
        Me.textoHoraActual.Size = New System.Drawing.Size(384, 40)
        Me.textoHoraActual.TabIndex = 2
        Me.textoHoraActual.Text = "Label1"
        Me.textoHoraActual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFuncionario, Me.ToolStripStatusLabel2, Me.rodapeCodigoPagina, Me.ToolStripStatusLabel3, Me.rodapeCodigoAssinatura})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 251)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(498, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(118, 17)
        Me.ToolStripStatusLabel1.Text = "Codigo Funcionário: "
        '
        'rodapeCodigoFuncionario
        '
        Me.rodapeCodigoFuncionario.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFuncionario.Name = "rodapeCodigoFuncionario"
        Me.rodapeCodigoFuncionario.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFuncionario.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(110, 17)
        Me.ToolStripStatusLabel2.Text = " Côdigo da página: "
        '
        'rodapeCodigoPagina
        '
        Me.rodapeCodigoPagina.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPagina.Name = "rodapeCodigoPagina"
        Me.rodapeCodigoPagina.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPagina.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel3.Text = "Cód. Ass: "
        '
        'rodapeCodigoAssinatura
        '
        Me.rodapeCodigoAssinatura.Name = "rodapeCodigoAssinatura"
        Me.rodapeCodigoAssinatura.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoAssinatura.Text = "Vazio"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "BomVerdeA32.png")
        Me.ImageList1.Images.SetKeyName(1, "AjudaF32.png")
        '
        'FrmAssinaturaDigital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.contentorGeral)
        Me.Name = "FrmAssinaturaDigital"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASSINANDO O LIVRO DE PONTOS"
        Me.contentorGeral.ResumeLayout(False)
        Me.contentorCentral.ResumeLayout(False)
        Me.contentorCentralSaida.ResumeLayout(False)
        CType(Me.imagemSaida, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorCentralEntrada.ResumeLayout(False)
        CType(Me.imagemEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contentorTopo.ResumeLayout(False)
        Me.contentorBaixo.ResumeLayout(False)
        Me.contentorBaixo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents contentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents contentorBaixo As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralSaida As System.Windows.Forms.Panel
    Friend WithEvents contentorCentralEntrada As System.Windows.Forms.Panel
    Friend WithEvents textoNomeCompleto As System.Windows.Forms.Label
    Friend WithEvents textoCodigoAssinante As System.Windows.Forms.TextBox
    Friend WithEvents textoHoraSaida As System.Windows.Forms.Label
    Friend WithEvents textoHoraEntrada As System.Windows.Forms.Label
    Friend WithEvents textoHoraActual As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFuncionario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPagina As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoSaida As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoEntrada As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssinatura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents imagemSaida As System.Windows.Forms.PictureBox
    Friend WithEvents imagemEntrada As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
