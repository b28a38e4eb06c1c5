<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fz00PaginaInicial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fz00PaginaInicial))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.legendaAniversariantes = New System.Windows.Forms.Label()
        Me.imagemFuncionarios = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaTotalFuncionarios = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.imagemFotografia = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaNomeCompleto = New System.Windows.Forms.Label()
        Me.legendaCargo = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ImagemRelogio = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaHora = New System.Windows.Forms.Label()
        Me.legendaData = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.imagemFuncionarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.imagemFotografia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.ImagemRelogio, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(844, 402)
        Me.Panel4.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(624, 402)
        Me.Panel5.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(624, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 402)
        Me.Panel2.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.legendaAniversariantes)
        Me.Panel8.Controls.Add(Me.imagemFuncionarios)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.legendaTotalFuncionarios)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 255)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(220, 130)
        Me.Panel8.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 21)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Total Funcionários:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaAniversariantes
        '
        Me.legendaAniversariantes.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaAniversariantes.Location = New System.Drawing.Point(149, 70)
        Me.legendaAniversariantes.Name = "legendaAniversariantes"
        Me.legendaAniversariantes.Size = New System.Drawing.Size(59, 21)
        Me.legendaAniversariantes.TabIndex = 8
        Me.legendaAniversariantes.Text = "000"
        Me.legendaAniversariantes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imagemFuncionarios
        '
        Me.imagemFuncionarios.Image = CType(resources.GetObject("imagemFuncionarios.Image"), System.Drawing.Image)
        Me.imagemFuncionarios.Location = New System.Drawing.Point(6, 6)
        Me.imagemFuncionarios.Name = "imagemFuncionarios"
        Me.imagemFuncionarios.Size = New System.Drawing.Size(58, 49)
        Me.imagemFuncionarios.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemFuncionarios.TabIndex = 4
        Me.imagemFuncionarios.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 21)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Aniversariantes:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaTotalFuncionarios
        '
        Me.legendaTotalFuncionarios.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalFuncionarios.Location = New System.Drawing.Point(149, 93)
        Me.legendaTotalFuncionarios.Name = "legendaTotalFuncionarios"
        Me.legendaTotalFuncionarios.Size = New System.Drawing.Size(59, 21)
        Me.legendaTotalFuncionarios.TabIndex = 6
        Me.legendaTotalFuncionarios.Text = "000"
        Me.legendaTotalFuncionarios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.PapayaWhip
        Me.Panel7.Controls.Add(Me.imagemFotografia)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.legendaNomeCompleto)
        Me.Panel7.Controls.Add(Me.legendaCargo)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 125)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(220, 130)
        Me.Panel7.TabIndex = 1
        '
        'imagemFotografia
        '
        Me.imagemFotografia.Location = New System.Drawing.Point(6, 6)
        Me.imagemFotografia.Name = "imagemFotografia"
        Me.imagemFotografia.Size = New System.Drawing.Size(58, 49)
        Me.imagemFotografia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagemFotografia.TabIndex = 4
        Me.imagemFotografia.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 41)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Cargo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNomeCompleto
        '
        Me.legendaNomeCompleto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeCompleto.Location = New System.Drawing.Point(62, 6)
        Me.legendaNomeCompleto.Name = "legendaNomeCompleto"
        Me.legendaNomeCompleto.Size = New System.Drawing.Size(155, 49)
        Me.legendaNomeCompleto.TabIndex = 5
        Me.legendaNomeCompleto.Text = "Joana Pereira Costa"
        Me.legendaNomeCompleto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaCargo
        '
        Me.legendaCargo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCargo.Location = New System.Drawing.Point(70, 70)
        Me.legendaCargo.Name = "legendaCargo"
        Me.legendaCargo.Size = New System.Drawing.Size(147, 41)
        Me.legendaCargo.TabIndex = 6
        Me.legendaCargo.Text = "Gestor de Stock"
        Me.legendaCargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Linen
        Me.Panel6.Controls.Add(Me.ImagemRelogio)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.legendaHora)
        Me.Panel6.Controls.Add(Me.legendaData)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(220, 125)
        Me.Panel6.TabIndex = 0
        '
        'ImagemRelogio
        '
        Me.ImagemRelogio.Image = CType(resources.GetObject("ImagemRelogio.Image"), System.Drawing.Image)
        Me.ImagemRelogio.Location = New System.Drawing.Point(7, 14)
        Me.ImagemRelogio.Name = "ImagemRelogio"
        Me.ImagemRelogio.Size = New System.Drawing.Size(60, 48)
        Me.ImagemRelogio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagemRelogio.TabIndex = 4
        Me.ImagemRelogio.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Data:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaHora
        '
        Me.legendaHora.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaHora.Location = New System.Drawing.Point(73, 14)
        Me.legendaHora.Name = "legendaHora"
        Me.legendaHora.Size = New System.Drawing.Size(135, 41)
        Me.legendaHora.TabIndex = 5
        Me.legendaHora.Text = "00: 00: 00"
        Me.legendaHora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaData
        '
        Me.legendaData.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaData.Location = New System.Drawing.Point(74, 72)
        Me.legendaData.Name = "legendaData"
        Me.legendaData.Size = New System.Drawing.Size(134, 24)
        Me.legendaData.TabIndex = 6
        Me.legendaData.Text = "00-00-0000"
        Me.legendaData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 402)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(844, 48)
        Me.Panel3.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Fz00PaginaInicial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fz00PaginaInicial"
        Me.Size = New System.Drawing.Size(844, 450)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.imagemFuncionarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.imagemFotografia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.ImagemRelogio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents imagemFotografia As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaNomeCompleto As System.Windows.Forms.Label
    Friend WithEvents legendaCargo As System.Windows.Forms.Label
    Friend WithEvents ImagemRelogio As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaHora As System.Windows.Forms.Label
    Friend WithEvents legendaData As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents imagemFuncionarios As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaTotalFuncionarios As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents legendaAniversariantes As System.Windows.Forms.Label

End Class
