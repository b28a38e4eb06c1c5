<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000_AplicacaoConfiguracao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F000_AplicacaoConfiguracao))
        Me.botaoConfiguracao = New System.Windows.Forms.Button()
        Me.comboEstacao = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCaminhoServido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'botaoConfiguracao
        '
        Me.botaoConfiguracao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfiguracao.Image = CType(resources.GetObject("botaoConfiguracao.Image"), System.Drawing.Image)
        Me.botaoConfiguracao.Location = New System.Drawing.Point(48, 82)
        Me.botaoConfiguracao.Name = "botaoConfiguracao"
        Me.botaoConfiguracao.Size = New System.Drawing.Size(258, 50)
        Me.botaoConfiguracao.TabIndex = 0
        Me.botaoConfiguracao.Text = "Configurar"
        Me.botaoConfiguracao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.botaoConfiguracao.UseVisualStyleBackColor = True
        '
        'comboEstacao
        '
        Me.comboEstacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboEstacao.Font = New System.Drawing.Font("Californian FB", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEstacao.FormattingEnabled = True
        Me.comboEstacao.Items.AddRange(New Object() {"Aplicação Servidor", "Aplicação Cliente", "Local"})
        Me.comboEstacao.Location = New System.Drawing.Point(12, 40)
        Me.comboEstacao.Name = "comboEstacao"
        Me.comboEstacao.Size = New System.Drawing.Size(258, 36)
        Me.comboEstacao.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Estação:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCaminhoServido})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 235)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(456, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel1.Text = "Servidor: "
        '
        'rodapeCaminhoServido
        '
        Me.rodapeCaminhoServido.Name = "rodapeCaminhoServido"
        Me.rodapeCaminhoServido.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCaminhoServido.Text = "Local"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(48, 151)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(258, 58)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'F000_AplicacaoConfiguracao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 257)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comboEstacao)
        Me.Controls.Add(Me.botaoConfiguracao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F000_AplicacaoConfiguracao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Primeira configuração"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents botaoConfiguracao As System.Windows.Forms.Button
    Friend WithEvents comboEstacao As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCaminhoServido As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
