<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmInstalacaoPrimeiraVezA0
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInstalacaoPrimeiraVezA0))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoInstalacaoManual2 = New System.Windows.Forms.LinkLabel()
        Me.selectorInicarAplicacao = New System.Windows.Forms.CheckBox()
        Me.botaoConcluirAndfechar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.botaoTentarNovamente = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.trabalhadorEscondido = New System.ComponentModel.BackgroundWorker()
        Me.buscadorDeBaseDeDados = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 605)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.ProgressBar1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 32)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(816, 505)
        Me.Panel4.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(816, 52)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "..."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(816, 72)
        Me.ProgressBar1.TabIndex = 11
        Me.ProgressBar1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.botaoInstalacaoManual2)
        Me.Panel3.Controls.Add(Me.selectorInicarAplicacao)
        Me.Panel3.Controls.Add(Me.botaoConcluirAndfechar)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.botaoTentarNovamente)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 537)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(816, 68)
        Me.Panel3.TabIndex = 1
        '
        'botaoInstalacaoManual2
        '
        Me.botaoInstalacaoManual2.AutoSize = True
        Me.botaoInstalacaoManual2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoInstalacaoManual2.Location = New System.Drawing.Point(6, 29)
        Me.botaoInstalacaoManual2.Name = "botaoInstalacaoManual2"
        Me.botaoInstalacaoManual2.Size = New System.Drawing.Size(135, 16)
        Me.botaoInstalacaoManual2.TabIndex = 21
        Me.botaoInstalacaoManual2.TabStop = True
        Me.botaoInstalacaoManual2.Text = "Instalar manualmente"
        '
        'selectorInicarAplicacao
        '
        Me.selectorInicarAplicacao.AutoSize = True
        Me.selectorInicarAplicacao.Checked = True
        Me.selectorInicarAplicacao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorInicarAplicacao.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorInicarAplicacao.Location = New System.Drawing.Point(560, 29)
        Me.selectorInicarAplicacao.Name = "selectorInicarAplicacao"
        Me.selectorInicarAplicacao.Size = New System.Drawing.Size(110, 20)
        Me.selectorInicarAplicacao.TabIndex = 19
        Me.selectorInicarAplicacao.Text = "Iniciar aplicação"
        Me.selectorInicarAplicacao.UseVisualStyleBackColor = True
        '
        'botaoConcluirAndfechar
        '
        Me.botaoConcluirAndfechar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoConcluirAndfechar.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConcluirAndfechar.Image = CType(resources.GetObject("botaoConcluirAndfechar.Image"), System.Drawing.Image)
        Me.botaoConcluirAndfechar.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.botaoConcluirAndfechar.Location = New System.Drawing.Point(676, 16)
        Me.botaoConcluirAndfechar.Name = "botaoConcluirAndfechar"
        Me.botaoConcluirAndfechar.Size = New System.Drawing.Size(125, 41)
        Me.botaoConcluirAndfechar.TabIndex = 18
        Me.botaoConcluirAndfechar.Text = "FECHAR"
        Me.botaoConcluirAndfechar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConcluirAndfechar.UseVisualStyleBackColor = False
        Me.botaoConcluirAndfechar.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Button1.Location = New System.Drawing.Point(171, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 41)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "CANCELAR"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'botaoTentarNovamente
        '
        Me.botaoTentarNovamente.BackColor = System.Drawing.Color.WhiteSmoke
        Me.botaoTentarNovamente.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoTentarNovamente.Image = CType(resources.GetObject("botaoTentarNovamente.Image"), System.Drawing.Image)
        Me.botaoTentarNovamente.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.botaoTentarNovamente.Location = New System.Drawing.Point(330, 16)
        Me.botaoTentarNovamente.Name = "botaoTentarNovamente"
        Me.botaoTentarNovamente.Size = New System.Drawing.Size(212, 41)
        Me.botaoTentarNovamente.TabIndex = 16
        Me.botaoTentarNovamente.Text = "TENTAR NOVAMENTE"
        Me.botaoTentarNovamente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoTentarNovamente.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(816, 32)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(816, 32)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "CONCLUÍNDO A INSTALAÇÃO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trabalhadorEscondido
        '
        '
        'buscadorDeBaseDeDados
        '
        '
        'FrmInstalacaoPrimeiraVezA0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 605)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmInstalacaoPrimeiraVezA0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ANGOGESTÃO/Concluíndo a instalação"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents trabalhadorEscondido As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label4 As Label
    Friend WithEvents selectorInicarAplicacao As CheckBox
    Friend WithEvents botaoConcluirAndfechar As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents botaoTentarNovamente As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents botaoInstalacaoManual2 As LinkLabel
    Friend WithEvents buscadorDeBaseDeDados As System.ComponentModel.BackgroundWorker
End Class
