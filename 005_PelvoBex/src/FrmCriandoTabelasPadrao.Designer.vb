<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCriandoTabelasPadrao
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.validaGrupoUtilizadores = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.validaGrupoAGT = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.validaGrupoVariaveis = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.validaGrupoUniversal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.validaGrupoProduto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.validaGrupoTesouraria = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Utilizadores:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'validaGrupoUtilizadores
        '
        Me.validaGrupoUtilizadores.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoUtilizadores.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoUtilizadores.Location = New System.Drawing.Point(197, 46)
        Me.validaGrupoUtilizadores.Name = "validaGrupoUtilizadores"
        Me.validaGrupoUtilizadores.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoUtilizadores.TabIndex = 1
        Me.validaGrupoUtilizadores.Text = "Vazio"
        Me.validaGrupoUtilizadores.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(305, 51)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Criar tabela"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(305, 87)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel4.TabIndex = 11
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Criar tabela"
        '
        'validaGrupoAGT
        '
        Me.validaGrupoAGT.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoAGT.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoAGT.Location = New System.Drawing.Point(197, 82)
        Me.validaGrupoAGT.Name = "validaGrupoAGT"
        Me.validaGrupoAGT.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoAGT.TabIndex = 10
        Me.validaGrupoAGT.Text = "Vazio"
        Me.validaGrupoAGT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(179, 23)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "AGT:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(443, 91)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(365, 41)
        Me.Button4.TabIndex = 113
        Me.Button4.Text = "Criar dados padrão Transferir tudo"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(305, 123)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel2.TabIndex = 117
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Criar tabela"
        '
        'validaGrupoVariaveis
        '
        Me.validaGrupoVariaveis.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoVariaveis.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoVariaveis.Location = New System.Drawing.Point(197, 118)
        Me.validaGrupoVariaveis.Name = "validaGrupoVariaveis"
        Me.validaGrupoVariaveis.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoVariaveis.TabIndex = 116
        Me.validaGrupoVariaveis.Text = "Vazio"
        Me.validaGrupoVariaveis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 23)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = "Variáveis:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(305, 156)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel3.TabIndex = 120
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Criar tabela"
        '
        'validaGrupoUniversal
        '
        Me.validaGrupoUniversal.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoUniversal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoUniversal.Location = New System.Drawing.Point(197, 151)
        Me.validaGrupoUniversal.Name = "validaGrupoUniversal"
        Me.validaGrupoUniversal.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoUniversal.TabIndex = 119
        Me.validaGrupoUniversal.Text = "Vazio"
        Me.validaGrupoUniversal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 23)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Universal:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(443, 51)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(365, 34)
        Me.Button6.TabIndex = 122
        Me.Button6.Text = "Esvaziar todas tabelas"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(305, 188)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel6.TabIndex = 125
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Criar tabela"
        '
        'validaGrupoProduto
        '
        Me.validaGrupoProduto.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoProduto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoProduto.Location = New System.Drawing.Point(197, 183)
        Me.validaGrupoProduto.Name = "validaGrupoProduto"
        Me.validaGrupoProduto.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoProduto.TabIndex = 124
        Me.validaGrupoProduto.Text = "Vazio"
        Me.validaGrupoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(179, 23)
        Me.Label5.TabIndex = 123
        Me.Label5.Text = "Produtos:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(305, 222)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabel7.TabIndex = 128
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Criar tabela"
        '
        'validaGrupoTesouraria
        '
        Me.validaGrupoTesouraria.BackColor = System.Drawing.Color.Silver
        Me.validaGrupoTesouraria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.validaGrupoTesouraria.Location = New System.Drawing.Point(197, 217)
        Me.validaGrupoTesouraria.Name = "validaGrupoTesouraria"
        Me.validaGrupoTesouraria.Size = New System.Drawing.Size(92, 23)
        Me.validaGrupoTesouraria.TabIndex = 127
        Me.validaGrupoTesouraria.Text = "Vazio"
        Me.validaGrupoTesouraria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(179, 23)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "Tesouraria:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(443, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(365, 41)
        Me.Button1.TabIndex = 129
        Me.Button1.Text = "Esvazir tudo + Criar todos dados padrão"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmCriandoTabelasPadrao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1134, 523)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LinkLabel7)
        Me.Controls.Add(Me.validaGrupoTesouraria)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LinkLabel6)
        Me.Controls.Add(Me.validaGrupoProduto)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.validaGrupoUniversal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.validaGrupoVariaveis)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.validaGrupoAGT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.validaGrupoUtilizadores)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmCriandoTabelasPadrao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmCriandoTabelasPadrao"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents validaGrupoUtilizadores As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents validaGrupoAGT As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents validaGrupoVariaveis As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents validaGrupoUniversal As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents validaGrupoProduto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents validaGrupoTesouraria As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
