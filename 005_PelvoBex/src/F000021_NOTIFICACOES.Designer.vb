<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000021_NOTIFICACOES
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
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoSenha = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoUsername = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerSaldoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbrirCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairDoAplicativoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FecharCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioGeralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioDoDiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatórioDoMêsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀReceberToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Opções2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Relatórios2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeloManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustificarReceitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustificarDespesaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSóVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNotasCobrançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(7, 30)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(166, 30)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Menu Só Tesouraria"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button31)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button21)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoSenha)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoUsername)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 310)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1257, 366)
        Me.Panel1.TabIndex = 10
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(619, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(366, 32)
        Me.Button1.TabIndex = 95
        Me.Button1.Text = "Notificação de Aniversariante - Verificar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.Green
        Me.Button31.Location = New System.Drawing.Point(7, 138)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(166, 25)
        Me.Button31.TabIndex = 94
        Me.Button31.Text = "MEGA - MENU"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(10, 204)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(166, 27)
        Me.Button7.TabIndex = 93
        Me.Button7.Text = "DOC Vencidas"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(37, 261)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(166, 27)
        Me.Button5.TabIndex = 92
        Me.Button5.Text = "Aniversariantes"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(232, 76)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(366, 32)
        Me.Button6.TabIndex = 88
        Me.Button6.Text = "Notificação de factura - Verificar"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.Red
        Me.Button21.Location = New System.Drawing.Point(7, 66)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(166, 30)
        Me.Button21.TabIndex = 77
        Me.Button21.Text = "Menu Só ADMIN"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1135, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Senha:"
        '
        'textoSenha
        '
        Me.textoSenha.Location = New System.Drawing.Point(1182, 42)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.Size = New System.Drawing.Size(46, 20)
        Me.textoSenha.TabIndex = 75
        Me.textoSenha.Text = "admin"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1006, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Username:"
        '
        'textoUsername
        '
        Me.textoUsername.Location = New System.Drawing.Point(1070, 44)
        Me.textoUsername.Name = "textoUsername"
        Me.textoUsername.Size = New System.Drawing.Size(43, 20)
        Me.textoUsername.TabIndex = 73
        Me.textoUsername.Text = "admin"
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Blue
        Me.Button18.Location = New System.Drawing.Point(7, 102)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(166, 30)
        Me.Button18.TabIndex = 71
        Me.Button18.Text = "menu Programador"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(182, 34)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(166, 27)
        Me.Button17.TabIndex = 19
        Me.Button17.Text = "Menu Registos"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesToolStripMenuItem, Me.RelatóriosToolStripMenuItem, Me.Opções2ToolStripMenuItem, Me.Relatórios2ToolStripMenuItem, Me.MenusToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1257, 29)
        Me.MenuStrip1.TabIndex = 83
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerSaldoToolStripMenuItem, Me.AbrirCaixaToolStripMenuItem, Me.SairDoAplicativoToolStripMenuItem, Me.FecharCaixaToolStripMenuItem})
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(83, 25)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'VerSaldoToolStripMenuItem
        '
        Me.VerSaldoToolStripMenuItem.Name = "VerSaldoToolStripMenuItem"
        Me.VerSaldoToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.VerSaldoToolStripMenuItem.Text = "Ver Saldo"
        '
        'AbrirCaixaToolStripMenuItem
        '
        Me.AbrirCaixaToolStripMenuItem.Name = "AbrirCaixaToolStripMenuItem"
        Me.AbrirCaixaToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.AbrirCaixaToolStripMenuItem.Text = "Abrir Caixa"
        '
        'SairDoAplicativoToolStripMenuItem
        '
        Me.SairDoAplicativoToolStripMenuItem.Name = "SairDoAplicativoToolStripMenuItem"
        Me.SairDoAplicativoToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.SairDoAplicativoToolStripMenuItem.Text = "Sair do Aplicativo"
        '
        'FecharCaixaToolStripMenuItem
        '
        Me.FecharCaixaToolStripMenuItem.Name = "FecharCaixaToolStripMenuItem"
        Me.FecharCaixaToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.FecharCaixaToolStripMenuItem.Text = "Fechar Caixa"
        '
        'RelatóriosToolStripMenuItem
        '
        Me.RelatóriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelatórioGeralToolStripMenuItem, Me.RelatórioDoDiaToolStripMenuItem, Me.RelatórioDoMêsToolStripMenuItem, Me.ContasÀReceberToolStripMenuItem1})
        Me.RelatóriosToolStripMenuItem.Name = "RelatóriosToolStripMenuItem"
        Me.RelatóriosToolStripMenuItem.Size = New System.Drawing.Size(97, 25)
        Me.RelatóriosToolStripMenuItem.Text = "Relatórios"
        '
        'RelatórioGeralToolStripMenuItem
        '
        Me.RelatórioGeralToolStripMenuItem.Name = "RelatórioGeralToolStripMenuItem"
        Me.RelatórioGeralToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.RelatórioGeralToolStripMenuItem.Text = "Relatório Geral"
        '
        'RelatórioDoDiaToolStripMenuItem
        '
        Me.RelatórioDoDiaToolStripMenuItem.Name = "RelatórioDoDiaToolStripMenuItem"
        Me.RelatórioDoDiaToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.RelatórioDoDiaToolStripMenuItem.Text = "Relatório do Dia"
        '
        'RelatórioDoMêsToolStripMenuItem
        '
        Me.RelatórioDoMêsToolStripMenuItem.Name = "RelatórioDoMêsToolStripMenuItem"
        Me.RelatórioDoMêsToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.RelatórioDoMêsToolStripMenuItem.Text = "Relatório do Mês"
        '
        'ContasÀReceberToolStripMenuItem1
        '
        Me.ContasÀReceberToolStripMenuItem1.Name = "ContasÀReceberToolStripMenuItem1"
        Me.ContasÀReceberToolStripMenuItem1.Size = New System.Drawing.Size(222, 26)
        Me.ContasÀReceberToolStripMenuItem1.Text = "Contas à Receber"
        '
        'Opções2ToolStripMenuItem
        '
        Me.Opções2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContasÀReceberToolStripMenuItem, Me.ContasÀPagarToolStripMenuItem})
        Me.Opções2ToolStripMenuItem.Name = "Opções2ToolStripMenuItem"
        Me.Opções2ToolStripMenuItem.Size = New System.Drawing.Size(96, 25)
        Me.Opções2ToolStripMenuItem.Text = "Opções 2"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'ContasÀPagarToolStripMenuItem
        '
        Me.ContasÀPagarToolStripMenuItem.Name = "ContasÀPagarToolStripMenuItem"
        Me.ContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(222, 26)
        Me.ContasÀPagarToolStripMenuItem.Text = "Contas à Pagar"
        '
        'Relatórios2ToolStripMenuItem
        '
        Me.Relatórios2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModeloManualToolStripMenuItem, Me.JustificarReceitaToolStripMenuItem, Me.JustificarDespesaToolStripMenuItem})
        Me.Relatórios2ToolStripMenuItem.Name = "Relatórios2ToolStripMenuItem"
        Me.Relatórios2ToolStripMenuItem.Size = New System.Drawing.Size(110, 25)
        Me.Relatórios2ToolStripMenuItem.Text = "Relatórios 2"
        '
        'ModeloManualToolStripMenuItem
        '
        Me.ModeloManualToolStripMenuItem.Name = "ModeloManualToolStripMenuItem"
        Me.ModeloManualToolStripMenuItem.Size = New System.Drawing.Size(218, 26)
        Me.ModeloManualToolStripMenuItem.Text = "Modelo Manual"
        '
        'JustificarReceitaToolStripMenuItem
        '
        Me.JustificarReceitaToolStripMenuItem.Name = "JustificarReceitaToolStripMenuItem"
        Me.JustificarReceitaToolStripMenuItem.Size = New System.Drawing.Size(218, 26)
        Me.JustificarReceitaToolStripMenuItem.Text = "Justificar Receita"
        '
        'JustificarDespesaToolStripMenuItem
        '
        Me.JustificarDespesaToolStripMenuItem.Name = "JustificarDespesaToolStripMenuItem"
        Me.JustificarDespesaToolStripMenuItem.Size = New System.Drawing.Size(218, 26)
        Me.JustificarDespesaToolStripMenuItem.Text = "Justificar Despesa"
        '
        'MenusToolStripMenuItem
        '
        Me.MenusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSóVendaToolStripMenuItem, Me.MenuNotasCobrançaToolStripMenuItem})
        Me.MenusToolStripMenuItem.Name = "MenusToolStripMenuItem"
        Me.MenusToolStripMenuItem.Size = New System.Drawing.Size(73, 25)
        Me.MenusToolStripMenuItem.Text = "Menus"
        '
        'MenuSóVendaToolStripMenuItem
        '
        Me.MenuSóVendaToolStripMenuItem.Name = "MenuSóVendaToolStripMenuItem"
        Me.MenuSóVendaToolStripMenuItem.Size = New System.Drawing.Size(260, 26)
        Me.MenuSóVendaToolStripMenuItem.Text = "Menu Só Venda"
        '
        'MenuNotasCobrançaToolStripMenuItem
        '
        Me.MenuNotasCobrançaToolStripMenuItem.Name = "MenuNotasCobrançaToolStripMenuItem"
        Me.MenuNotasCobrançaToolStripMenuItem.Size = New System.Drawing.Size(260, 26)
        Me.MenuNotasCobrançaToolStripMenuItem.Text = "Menu Notas Cobrança"
        '
        'contentorSala
        '
        Me.contentorSala.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1257, 310)
        Me.contentorSala.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(619, 114)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(366, 32)
        Me.Button2.TabIndex = 97
        Me.Button2.Text = "Notificação de Aniversariante - Sem Verificar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(232, 114)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(366, 32)
        Me.Button4.TabIndex = 96
        Me.Button4.Text = "Notificação de factura - Sem Verificar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Red
        Me.Button8.Location = New System.Drawing.Point(619, 152)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(366, 32)
        Me.Button8.TabIndex = 99
        Me.Button8.Text = "Notificação Aniversariante - Sem Verificar TESTE"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Red
        Me.Button9.Location = New System.Drawing.Point(232, 152)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(366, 32)
        Me.Button9.TabIndex = 98
        Me.Button9.Text = "Notificação de factura - Sem Verificar TESTE"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'F000021_NOTIFICACOES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1257, 676)
        Me.Controls.Add(Me.contentorSala)
        Me.Controls.Add(Me.Panel1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "F000021_NOTIFICACOES"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TESTES - Prestação de servíços mecânicos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoUsername As System.Windows.Forms.TextBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerSaldoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioGeralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbrirCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairDoAplicativoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FecharCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opções2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioDoDiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioDoMêsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Relatórios2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustificarReceitaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustificarDespesaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSóVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNotasCobrançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button31 As Windows.Forms.Button
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents Button8 As Windows.Forms.Button
    Friend WithEvents Button9 As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents Button4 As Windows.Forms.Button
End Class
