<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditarEnderecoDaFT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEditarEnderecoDaFT))
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdDocumentoAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoPais = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoProvincia = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoCodigoPostal = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoCidade = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoBairro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoRua = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoNumeroDaPorta = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.botaoContinuar = New System.Windows.Forms.Button()
        Me.botaoSair = New System.Windows.Forms.Button()
        Me.textoPontoDeReferencia = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoVenda, Me.ToolStripStatusLabel2, Me.rodapeVia, Me.ToolStripStatusLabel6, Me.rodapeModelo, Me.ToolStripStatusLabel3, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel4, Me.rodapeIdDocumentoAGT, Me.ToolStripStatusLabel5, Me.rodapeCodigoCliente})
        Me.rodape.Location = New System.Drawing.Point(0, 288)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(761, 22)
        Me.rodape.TabIndex = 2
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel1.Text = "Id Venda: "
        '
        'rodapeCodigoVenda
        '
        Me.rodapeCodigoVenda.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoVenda.Name = "rodapeCodigoVenda"
        Me.rodapeCodigoVenda.Size = New System.Drawing.Size(37, 17)
        Me.rodapeCodigoVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel2.Text = "Via: "
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeVia.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel6.Text = "  Modelo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModelo.ForeColor = System.Drawing.Color.Green
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(34, 17)
        Me.rodapeModelo.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel3.Text = "Type Doc: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel4.Text = "Id Doc AGT: "
        '
        'rodapeIdDocumentoAGT
        '
        Me.rodapeIdDocumentoAGT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdDocumentoAGT.Name = "rodapeIdDocumentoAGT"
        Me.rodapeIdDocumentoAGT.Size = New System.Drawing.Size(37, 17)
        Me.rodapeIdDocumentoAGT.Text = "Vazio"
        '
        'textoPais
        '
        Me.textoPais.Enabled = False
        Me.textoPais.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPais.Location = New System.Drawing.Point(206, 198)
        Me.textoPais.Name = "textoPais"
        Me.textoPais.Size = New System.Drawing.Size(543, 27)
        Me.textoPais.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 27)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "País: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoProvincia
        '
        Me.textoProvincia.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoProvincia.Location = New System.Drawing.Point(206, 166)
        Me.textoProvincia.Name = "textoProvincia"
        Me.textoProvincia.Size = New System.Drawing.Size(543, 27)
        Me.textoProvincia.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(187, 27)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Provícia: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCodigoPostal
        '
        Me.textoCodigoPostal.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoPostal.Location = New System.Drawing.Point(206, 135)
        Me.textoCodigoPostal.Name = "textoCodigoPostal"
        Me.textoCodigoPostal.Size = New System.Drawing.Size(543, 27)
        Me.textoCodigoPostal.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 27)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Côdigo postal: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCidade
        '
        Me.textoCidade.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCidade.Location = New System.Drawing.Point(206, 104)
        Me.textoCidade.Name = "textoCidade"
        Me.textoCidade.Size = New System.Drawing.Size(543, 27)
        Me.textoCidade.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 27)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Cidade: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoBairro
        '
        Me.textoBairro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBairro.Location = New System.Drawing.Point(206, 73)
        Me.textoBairro.Name = "textoBairro"
        Me.textoBairro.Size = New System.Drawing.Size(543, 27)
        Me.textoBairro.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 27)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Bairro: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoRua
        '
        Me.textoRua.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoRua.Location = New System.Drawing.Point(206, 42)
        Me.textoRua.Name = "textoRua"
        Me.textoRua.Size = New System.Drawing.Size(543, 27)
        Me.textoRua.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 27)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Nome da rua: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNumeroDaPorta
        '
        Me.textoNumeroDaPorta.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroDaPorta.Location = New System.Drawing.Point(206, 12)
        Me.textoNumeroDaPorta.Name = "textoNumeroDaPorta"
        Me.textoNumeroDaPorta.Size = New System.Drawing.Size(543, 27)
        Me.textoNumeroDaPorta.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 27)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Nº da porta: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botaoContinuar
        '
        Me.botaoContinuar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoContinuar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoContinuar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoContinuar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoContinuar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoContinuar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoContinuar.Image = CType(resources.GetObject("botaoContinuar.Image"), System.Drawing.Image)
        Me.botaoContinuar.Location = New System.Drawing.Point(480, 264)
        Me.botaoContinuar.Name = "botaoContinuar"
        Me.botaoContinuar.Size = New System.Drawing.Size(269, 33)
        Me.botaoContinuar.TabIndex = 41
        Me.botaoContinuar.Text = "Continuar para factura"
        Me.botaoContinuar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoContinuar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoContinuar.UseVisualStyleBackColor = True
        '
        'botaoSair
        '
        Me.botaoSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoSair.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoSair.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoSair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoSair.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoSair.ForeColor = System.Drawing.Color.Red
        Me.botaoSair.Image = CType(resources.GetObject("botaoSair.Image"), System.Drawing.Image)
        Me.botaoSair.Location = New System.Drawing.Point(206, 264)
        Me.botaoSair.Name = "botaoSair"
        Me.botaoSair.Size = New System.Drawing.Size(253, 33)
        Me.botaoSair.TabIndex = 42
        Me.botaoSair.Text = "Sair sem ver a factura"
        Me.botaoSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoSair.UseVisualStyleBackColor = True
        '
        'textoPontoDeReferencia
        '
        Me.textoPontoDeReferencia.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPontoDeReferencia.Location = New System.Drawing.Point(206, 231)
        Me.textoPontoDeReferencia.Name = "textoPontoDeReferencia"
        Me.textoPontoDeReferencia.Size = New System.Drawing.Size(543, 27)
        Me.textoPontoDeReferencia.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(187, 27)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Ponto de referência: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel5.Text = "  Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'FrmEditarEnderecoDaFT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(761, 310)
        Me.ControlBox = False
        Me.Controls.Add(Me.textoPontoDeReferencia)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.botaoSair)
        Me.Controls.Add(Me.botaoContinuar)
        Me.Controls.Add(Me.textoPais)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoProvincia)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.textoCodigoPostal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoCidade)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoBairro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoRua)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoNumeroDaPorta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmEditarEnderecoDaFT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Edição de dados da venda"
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdDocumentoAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoPais As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoCidade As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoBairro As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoRua As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroDaPorta As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents botaoContinuar As System.Windows.Forms.Button
    Friend WithEvents botaoSair As System.Windows.Forms.Button
    Friend WithEvents textoPontoDeReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
End Class
