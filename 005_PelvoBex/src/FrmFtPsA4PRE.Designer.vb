<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFtPsA4PRE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFtPsA4PRE))
        Me.Rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCategoriaServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comboCliente = New System.Windows.Forms.ComboBox()
        Me.comboTipoServico = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.botaoAddCliente = New System.Windows.Forms.PictureBox()
        Me.botaoAddCatServ = New System.Windows.Forms.PictureBox()
        Me.btaoCancelar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoApelido = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.Rodape.SuspendLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.botaoAddCatServ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Rodape
        '
        Me.Rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeIdVenda, Me.ToolStripStatusLabel3, Me.rodapeEhProforma, Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel5, Me.rodapeCategoriaServico})
        Me.Rodape.Location = New System.Drawing.Point(0, 224)
        Me.Rodape.Name = "Rodape"
        Me.Rodape.Size = New System.Drawing.Size(421, 22)
        Me.Rodape.TabIndex = 209
        Me.Rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel1.Text = "Id Venda: "
        '
        'rodapeIdVenda
        '
        Me.rodapeIdVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdVenda.ForeColor = System.Drawing.Color.Green
        Me.rodapeIdVenda.Name = "rodapeIdVenda"
        Me.rodapeIdVenda.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel3.Text = "    É pró-forma:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(36, 17)
        Me.rodapeEhProforma.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel2.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCodigoCliente.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel4.Text = "  Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel5.Text = "Cat.Serv:"
        '
        'rodapeCategoriaServico
        '
        Me.rodapeCategoriaServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCategoriaServico.ForeColor = System.Drawing.Color.Green
        Me.rodapeCategoriaServico.Name = "rodapeCategoriaServico"
        Me.rodapeCategoriaServico.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCategoriaServico.Text = "Vazio"
        '
        'botaoNovo
        '
        Me.botaoNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoNovo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoNovo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoNovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoNovo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoNovo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoNovo.Image = CType(resources.GetObject("botaoNovo.Image"), System.Drawing.Image)
        Me.botaoNovo.Location = New System.Drawing.Point(266, 184)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(107, 34)
        Me.botaoNovo.TabIndex = 212
        Me.botaoNovo.Text = "Salvar"
        Me.botaoNovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoNovo.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(359, 24)
        Me.Label6.TabIndex = 215
        Me.Label6.Text = "Nome do Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboCliente
        '
        Me.comboCliente.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.FormattingEnabled = True
        Me.comboCliente.Location = New System.Drawing.Point(11, 90)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.Size = New System.Drawing.Size(358, 25)
        Me.comboCliente.TabIndex = 216
        Me.comboCliente.Text = "Consumidor Final"
        '
        'comboTipoServico
        '
        Me.comboTipoServico.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoServico.FormattingEnabled = True
        Me.comboTipoServico.Location = New System.Drawing.Point(12, 33)
        Me.comboTipoServico.Name = "comboTipoServico"
        Me.comboTipoServico.Size = New System.Drawing.Size(358, 25)
        Me.comboTipoServico.TabIndex = 219
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(357, 24)
        Me.Label7.TabIndex = 218
        Me.Label7.Text = "Tipo de servíço:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botaoAddCliente
        '
        Me.botaoAddCliente.Image = CType(resources.GetObject("botaoAddCliente.Image"), System.Drawing.Image)
        Me.botaoAddCliente.Location = New System.Drawing.Point(376, 90)
        Me.botaoAddCliente.Name = "botaoAddCliente"
        Me.botaoAddCliente.Size = New System.Drawing.Size(38, 24)
        Me.botaoAddCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddCliente.TabIndex = 220
        Me.botaoAddCliente.TabStop = False
        '
        'botaoAddCatServ
        '
        Me.botaoAddCatServ.Image = CType(resources.GetObject("botaoAddCatServ.Image"), System.Drawing.Image)
        Me.botaoAddCatServ.Location = New System.Drawing.Point(376, 33)
        Me.botaoAddCatServ.Name = "botaoAddCatServ"
        Me.botaoAddCatServ.Size = New System.Drawing.Size(38, 24)
        Me.botaoAddCatServ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddCatServ.TabIndex = 221
        Me.botaoAddCatServ.TabStop = False
        '
        'btaoCancelar
        '
        Me.btaoCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btaoCancelar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btaoCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btaoCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btaoCancelar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btaoCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btaoCancelar.Image = CType(resources.GetObject("btaoCancelar.Image"), System.Drawing.Image)
        Me.btaoCancelar.Location = New System.Drawing.Point(144, 184)
        Me.btaoCancelar.Name = "btaoCancelar"
        Me.btaoCancelar.Size = New System.Drawing.Size(107, 34)
        Me.btaoCancelar.TabIndex = 222
        Me.btaoCancelar.Text = "Cancelar"
        Me.btaoCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btaoCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btaoCancelar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(362, 24)
        Me.Label1.TabIndex = 225
        Me.Label1.Text = "Apelido do Cliente:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoApelido
        '
        Me.textoApelido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.textoApelido.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelido.ForeColor = System.Drawing.Color.Black
        Me.textoApelido.HintForeColor = System.Drawing.Color.Empty
        Me.textoApelido.HintText = ""
        Me.textoApelido.isPassword = False
        Me.textoApelido.LineFocusedColor = System.Drawing.Color.Blue
        Me.textoApelido.LineIdleColor = System.Drawing.Color.Gray
        Me.textoApelido.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.textoApelido.LineThickness = 1
        Me.textoApelido.Location = New System.Drawing.Point(16, 152)
        Me.textoApelido.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.textoApelido.Name = "textoApelido"
        Me.textoApelido.Size = New System.Drawing.Size(357, 24)
        Me.textoApelido.TabIndex = 226
        Me.textoApelido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'FrmFtPsA4PRE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(421, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.textoApelido)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btaoCancelar)
        Me.Controls.Add(Me.botaoAddCatServ)
        Me.Controls.Add(Me.botaoAddCliente)
        Me.Controls.Add(Me.comboTipoServico)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.comboCliente)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.botaoNovo)
        Me.Controls.Add(Me.Rodape)
        Me.Name = "frmDadosDoCarrdo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTO INICIAL DO SERVÍÇO"
        Me.Rodape.ResumeLayout(False)
        Me.Rodape.PerformLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.botaoAddCatServ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comboCliente As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCliente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comboTipoServico As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCategoriaServico As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoAddCliente As System.Windows.Forms.PictureBox
    Friend WithEvents botaoAddCatServ As System.Windows.Forms.PictureBox
    Friend WithEvents btaoCancelar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoApelido As Bunifu.Framework.UI.BunifuMaterialTextbox
End Class
