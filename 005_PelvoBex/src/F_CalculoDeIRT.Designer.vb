<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_CalculoDeIRT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_CalculoDeIRT))
        Me.textoMateriaColectavel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoExcesso = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoTaxa = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoParcelaFixa = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoINSS = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.textoIRT = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeSalarioBruto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.textoSalarioBruto2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoExcesso2 = New System.Windows.Forms.Label()
        Me.textoTaxa2 = New System.Windows.Forms.Label()
        Me.textoParcelaFixa2 = New System.Windows.Forms.Label()
        Me.textoMaximo = New System.Windows.Forms.Label()
        Me.textoMinimo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.textoSalarioBruto = New System.Windows.Forms.RichTextBox()
        Me.botaoGravar = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.legendaValidaValor = New System.Windows.Forms.Label()
        Me.rodape.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'textoMateriaColectavel
        '
        Me.textoMateriaColectavel.BackColor = System.Drawing.Color.Transparent
        Me.textoMateriaColectavel.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMateriaColectavel.Location = New System.Drawing.Point(155, 75)
        Me.textoMateriaColectavel.Name = "textoMateriaColectavel"
        Me.textoMateriaColectavel.Size = New System.Drawing.Size(132, 23)
        Me.textoMateriaColectavel.TabIndex = 7
        Me.textoMateriaColectavel.Text = "Label5"
        Me.textoMateriaColectavel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Mat. colectável:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoExcesso
        '
        Me.textoExcesso.BackColor = System.Drawing.Color.Transparent
        Me.textoExcesso.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoExcesso.Location = New System.Drawing.Point(155, 101)
        Me.textoExcesso.Name = "textoExcesso"
        Me.textoExcesso.Size = New System.Drawing.Size(132, 23)
        Me.textoExcesso.TabIndex = 9
        Me.textoExcesso.Text = "Label7"
        Me.textoExcesso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 23)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Excesso:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTaxa
        '
        Me.textoTaxa.BackColor = System.Drawing.Color.Transparent
        Me.textoTaxa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa.ForeColor = System.Drawing.Color.Blue
        Me.textoTaxa.Location = New System.Drawing.Point(155, 127)
        Me.textoTaxa.Name = "textoTaxa"
        Me.textoTaxa.Size = New System.Drawing.Size(132, 23)
        Me.textoTaxa.TabIndex = 11
        Me.textoTaxa.Text = "Label9"
        Me.textoTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 23)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Taxa:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoParcelaFixa
        '
        Me.textoParcelaFixa.BackColor = System.Drawing.Color.Transparent
        Me.textoParcelaFixa.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoParcelaFixa.Location = New System.Drawing.Point(155, 153)
        Me.textoParcelaFixa.Name = "textoParcelaFixa"
        Me.textoParcelaFixa.Size = New System.Drawing.Size(132, 23)
        Me.textoParcelaFixa.TabIndex = 13
        Me.textoParcelaFixa.Text = "Label11"
        Me.textoParcelaFixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 153)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 23)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Parcela fixa:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoINSS
        '
        Me.textoINSS.BackColor = System.Drawing.Color.Transparent
        Me.textoINSS.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoINSS.Location = New System.Drawing.Point(155, 49)
        Me.textoINSS.Name = "textoINSS"
        Me.textoINSS.Size = New System.Drawing.Size(132, 23)
        Me.textoINSS.TabIndex = 15
        Me.textoINSS.Text = "Label13"
        Me.textoINSS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "INSS (3%):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoIRT
        '
        Me.textoIRT.BackColor = System.Drawing.Color.Transparent
        Me.textoIRT.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoIRT.Location = New System.Drawing.Point(324, 198)
        Me.textoIRT.Name = "textoIRT"
        Me.textoIRT.Size = New System.Drawing.Size(289, 59)
        Me.textoIRT.TabIndex = 17
        Me.textoIRT.Text = "Label15"
        Me.textoIRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(324, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(289, 40)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "IRT:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel1.Text = "Salário bruto: "
        '
        'rodapeSalarioBruto
        '
        Me.rodapeSalarioBruto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeSalarioBruto.Name = "rodapeSalarioBruto"
        Me.rodapeSalarioBruto.Size = New System.Drawing.Size(34, 17)
        Me.rodapeSalarioBruto.Text = "Vazio"
        '
        'rodape
        '
        Me.rodape.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeSalarioBruto})
        Me.rodape.Location = New System.Drawing.Point(0, 420)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(629, 22)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        '
        'textoSalarioBruto2
        '
        Me.textoSalarioBruto2.BackColor = System.Drawing.Color.Transparent
        Me.textoSalarioBruto2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSalarioBruto2.Location = New System.Drawing.Point(155, 23)
        Me.textoSalarioBruto2.Name = "textoSalarioBruto2"
        Me.textoSalarioBruto2.Size = New System.Drawing.Size(132, 23)
        Me.textoSalarioBruto2.TabIndex = 21
        Me.textoSalarioBruto2.Text = "Label5"
        Me.textoSalarioBruto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 23)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Salário bruto:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 20)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Mínimo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(121, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 20)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Máximo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(270, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Parcela Fixa"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(402, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 20)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Taxa"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(480, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 20)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Excesso"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoExcesso2
        '
        Me.textoExcesso2.BackColor = System.Drawing.Color.Transparent
        Me.textoExcesso2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoExcesso2.Location = New System.Drawing.Point(480, 45)
        Me.textoExcesso2.Name = "textoExcesso2"
        Me.textoExcesso2.Size = New System.Drawing.Size(114, 29)
        Me.textoExcesso2.TabIndex = 31
        Me.textoExcesso2.Text = "Vazio"
        Me.textoExcesso2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTaxa2
        '
        Me.textoTaxa2.BackColor = System.Drawing.Color.Transparent
        Me.textoTaxa2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTaxa2.ForeColor = System.Drawing.Color.Blue
        Me.textoTaxa2.Location = New System.Drawing.Point(402, 45)
        Me.textoTaxa2.Name = "textoTaxa2"
        Me.textoTaxa2.Size = New System.Drawing.Size(72, 29)
        Me.textoTaxa2.TabIndex = 30
        Me.textoTaxa2.Text = "Vazio"
        Me.textoTaxa2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoParcelaFixa2
        '
        Me.textoParcelaFixa2.BackColor = System.Drawing.Color.Transparent
        Me.textoParcelaFixa2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoParcelaFixa2.Location = New System.Drawing.Point(270, 45)
        Me.textoParcelaFixa2.Name = "textoParcelaFixa2"
        Me.textoParcelaFixa2.Size = New System.Drawing.Size(126, 29)
        Me.textoParcelaFixa2.TabIndex = 29
        Me.textoParcelaFixa2.Text = "Vazio"
        Me.textoParcelaFixa2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoMaximo
        '
        Me.textoMaximo.BackColor = System.Drawing.Color.Transparent
        Me.textoMaximo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMaximo.ForeColor = System.Drawing.Color.Green
        Me.textoMaximo.Location = New System.Drawing.Point(121, 45)
        Me.textoMaximo.Name = "textoMaximo"
        Me.textoMaximo.Size = New System.Drawing.Size(143, 29)
        Me.textoMaximo.TabIndex = 28
        Me.textoMaximo.Text = "Vazio"
        Me.textoMaximo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoMinimo
        '
        Me.textoMinimo.BackColor = System.Drawing.Color.Transparent
        Me.textoMinimo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMinimo.ForeColor = System.Drawing.Color.Red
        Me.textoMinimo.Location = New System.Drawing.Point(6, 45)
        Me.textoMinimo.Name = "textoMinimo"
        Me.textoMinimo.Size = New System.Drawing.Size(109, 29)
        Me.textoMinimo.TabIndex = 27
        Me.textoMinimo.Text = "Vazio"
        Me.textoMinimo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.textoExcesso2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textoTaxa2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.textoParcelaFixa2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.textoMaximo)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.textoMinimo)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(601, 83)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Faixa do salário na tabela de retenção de IRT"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.textoSalarioBruto)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 49)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "INFORME O SALÁRIO BRUTO"
        '
        'textoSalarioBruto
        '
        Me.textoSalarioBruto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoSalarioBruto.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSalarioBruto.Location = New System.Drawing.Point(3, 17)
        Me.textoSalarioBruto.Name = "textoSalarioBruto"
        Me.textoSalarioBruto.Size = New System.Drawing.Size(303, 29)
        Me.textoSalarioBruto.TabIndex = 0
        Me.textoSalarioBruto.Text = ""
        '
        'botaoGravar
        '
        Me.botaoGravar.ActiveBorderThickness = 1
        Me.botaoGravar.ActiveCornerRadius = 20
        Me.botaoGravar.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.ActiveForecolor = System.Drawing.Color.White
        Me.botaoGravar.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.BackColor = System.Drawing.Color.White
        Me.botaoGravar.BackgroundImage = CType(resources.GetObject("botaoGravar.BackgroundImage"), System.Drawing.Image)
        Me.botaoGravar.ButtonText = "OK, Entendi"
        Me.botaoGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoGravar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoGravar.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleBorderThickness = 1
        Me.botaoGravar.IdleCornerRadius = 20
        Me.botaoGravar.IdleFillColor = System.Drawing.Color.White
        Me.botaoGravar.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoGravar.Location = New System.Drawing.Point(246, 378)
        Me.botaoGravar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(131, 38)
        Me.botaoGravar.TabIndex = 116
        Me.botaoGravar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.textoSalarioBruto2)
        Me.GroupBox3.Controls.Add(Me.textoMateriaColectavel)
        Me.GroupBox3.Controls.Add(Me.textoINSS)
        Me.GroupBox3.Controls.Add(Me.textoExcesso)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.textoParcelaFixa)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.textoTaxa)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 145)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(306, 188)
        Me.GroupBox3.TabIndex = 117
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dados Referesntes ao salário informado"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(5, 339)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(612, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "IRT = [ (Mat. Colectável - Excesso) x Taxa ] + Parcela Fixa"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaValidaValor
        '
        Me.legendaValidaValor.BackColor = System.Drawing.Color.Transparent
        Me.legendaValidaValor.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaValor.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaValor.Location = New System.Drawing.Point(327, 15)
        Me.legendaValidaValor.Name = "legendaValidaValor"
        Me.legendaValidaValor.Size = New System.Drawing.Size(286, 32)
        Me.legendaValidaValor.TabIndex = 32
        Me.legendaValidaValor.Text = "Valor inválido"
        Me.legendaValidaValor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'F_CalculoDeIRT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(629, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.legendaValidaValor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.botaoGravar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.textoIRT)
        Me.Name = "F_CalculoDeIRT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Cálculo de IRT"
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents textoMateriaColectavel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoExcesso As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoTaxa As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoParcelaFixa As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoINSS As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents textoIRT As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeSalarioBruto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents textoSalarioBruto2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoExcesso2 As System.Windows.Forms.Label
    Friend WithEvents textoTaxa2 As System.Windows.Forms.Label
    Friend WithEvents textoParcelaFixa2 As System.Windows.Forms.Label
    Friend WithEvents textoMaximo As System.Windows.Forms.Label
    Friend WithEvents textoMinimo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textoSalarioBruto As System.Windows.Forms.RichTextBox
    Friend WithEvents botaoGravar As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents legendaValidaValor As System.Windows.Forms.Label
End Class
