<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000021_PROGRAMADOR_TRANSFERENCIAS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F000021_PROGRAMADOR_TRANSFERENCIAS))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoSenha = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoUsername = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(251, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Menu Só P Serviços"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button31)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoSenha)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoUsername)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 158)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1217, 562)
        Me.Panel1.TabIndex = 10
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(12, 463)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(327, 46)
        Me.Button11.TabIndex = 117
        Me.Button11.Text = "Criar novas tabelas, da nova versão"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Green
        Me.Button10.Location = New System.Drawing.Point(524, 122)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(251, 42)
        Me.Button10.TabIndex = 116
        Me.Button10.Text = "ENTRAR NO PAINEL"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(12, 287)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(327, 48)
        Me.Button9.TabIndex = 115
        Me.Button9.Text = "Transferir Variáveis Inteiras da BD Sistem para JALNEVAN"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(12, 378)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(327, 31)
        Me.Button4.TabIndex = 112
        Me.Button4.Text = "Transferir todas tabelas sobre Utilizadores"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(12, 341)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(327, 31)
        Me.Button2.TabIndex = 111
        Me.Button2.Text = "Transferir só Utilizadores"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(12, 415)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(327, 42)
        Me.Button6.TabIndex = 110
        Me.Button6.Text = "Esvaziar todas tabelas"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.Green
        Me.Button20.Location = New System.Drawing.Point(3, 108)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(251, 42)
        Me.Button20.TabIndex = 105
        Me.Button20.Text = "Relatório - Listar Estrutura"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Red
        Me.Button8.Location = New System.Drawing.Point(3, 156)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(251, 42)
        Me.Button8.TabIndex = 94
        Me.Button8.Text = "Esta BD está Zerrada?"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.Green
        Me.Button31.Location = New System.Drawing.Point(3, 42)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(251, 25)
        Me.Button31.TabIndex = 67
        Me.Button31.Text = "MEGA - MENU"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(979, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Senha:"
        '
        'textoSenha
        '
        Me.textoSenha.Location = New System.Drawing.Point(1036, 12)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.Size = New System.Drawing.Size(42, 20)
        Me.textoSenha.TabIndex = 61
        Me.textoSenha.Text = "admin"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1084, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "User:"
        '
        'textoUsername
        '
        Me.textoUsername.Location = New System.Drawing.Point(1129, 12)
        Me.textoUsername.Name = "textoUsername"
        Me.textoUsername.Size = New System.Drawing.Size(41, 20)
        Me.textoUsername.TabIndex = 59
        Me.textoUsername.Text = "admin"
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Red
        Me.Button18.Location = New System.Drawing.Point(3, 73)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(251, 29)
        Me.Button18.TabIndex = 48
        Me.Button18.Text = "Programador"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'contentorSala
        '
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(1217, 158)
        Me.contentorSala.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(485, 287)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(327, 31)
        Me.Button1.TabIndex = 118
        Me.Button1.Text = "Transferir só Tabelas AGT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'F000021_PROGRAMADOR_TRANSFERENCIAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1217, 720)
        Me.Controls.Add(Me.contentorSala)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F000021_PROGRAMADOR_TRANSFERENCIAS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MenuTesteDeVenda"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoUsername As System.Windows.Forms.TextBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
