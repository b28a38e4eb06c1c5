<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzPrivTesouraria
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RODAPE = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeHouveAlteracao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.selectorA00SuperGestorRh = New System.Windows.Forms.CheckBox()
        Me.selectorB03 = New System.Windows.Forms.CheckBox()
        Me.selectorB04 = New System.Windows.Forms.CheckBox()
        Me.selectorB05 = New System.Windows.Forms.CheckBox()
        Me.selectorB06 = New System.Windows.Forms.CheckBox()
        Me.SelectorB02 = New System.Windows.Forms.CheckBox()
        Me.selectorB01 = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.RODAPE)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.selectorA00SuperGestorRh)
        Me.Panel3.Controls.Add(Me.selectorB03)
        Me.Panel3.Controls.Add(Me.selectorB04)
        Me.Panel3.Controls.Add(Me.selectorB05)
        Me.Panel3.Controls.Add(Me.selectorB06)
        Me.Panel3.Controls.Add(Me.SelectorB02)
        Me.Panel3.Controls.Add(Me.selectorB01)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(807, 294)
        Me.Panel3.TabIndex = 2
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeUsername, Me.ToolStripStatusLabel3, Me.rodapeHouveAlteracao})
        Me.RODAPE.Location = New System.Drawing.Point(0, 272)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(807, 22)
        Me.RODAPE.TabIndex = 103
        Me.RODAPE.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel1.Text = "Usuário: "
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(105, 17)
        Me.ToolStripStatusLabel3.Text = "  Houve alteração: "
        '
        'rodapeHouveAlteracao
        '
        Me.rodapeHouveAlteracao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeHouveAlteracao.ForeColor = System.Drawing.Color.Green
        Me.rodapeHouveAlteracao.Name = "rodapeHouveAlteracao"
        Me.rodapeHouveAlteracao.Size = New System.Drawing.Size(34, 17)
        Me.rodapeHouveAlteracao.Text = "False"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(245, 122)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 102
        Me.Button1.Text = "Actualizar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'selectorA00SuperGestorRh
        '
        Me.selectorA00SuperGestorRh.AutoSize = True
        Me.selectorA00SuperGestorRh.BackColor = System.Drawing.Color.Transparent
        Me.selectorA00SuperGestorRh.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA00SuperGestorRh.ForeColor = System.Drawing.Color.Green
        Me.selectorA00SuperGestorRh.Location = New System.Drawing.Point(256, 64)
        Me.selectorA00SuperGestorRh.Name = "selectorA00SuperGestorRh"
        Me.selectorA00SuperGestorRh.Size = New System.Drawing.Size(120, 21)
        Me.selectorA00SuperGestorRh.TabIndex = 101
        Me.selectorA00SuperGestorRh.Text = "Controlo total"
        Me.selectorA00SuperGestorRh.UseVisualStyleBackColor = False
        '
        'selectorB03
        '
        Me.selectorB03.AutoSize = True
        Me.selectorB03.BackColor = System.Drawing.Color.Transparent
        Me.selectorB03.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorB03.Location = New System.Drawing.Point(13, 64)
        Me.selectorB03.Name = "selectorB03"
        Me.selectorB03.Size = New System.Drawing.Size(111, 21)
        Me.selectorB03.TabIndex = 93
        Me.selectorB03.Text = "Ver relatórios"
        Me.selectorB03.UseVisualStyleBackColor = False
        '
        'selectorB04
        '
        Me.selectorB04.BackColor = System.Drawing.Color.Transparent
        Me.selectorB04.Enabled = False
        Me.selectorB04.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorB04.Location = New System.Drawing.Point(13, 216)
        Me.selectorB04.Name = "selectorB04"
        Me.selectorB04.Size = New System.Drawing.Size(184, 21)
        Me.selectorB04.TabIndex = 92
        Me.selectorB04.Text = "(4) - Ver relatório mensal"
        Me.selectorB04.UseVisualStyleBackColor = False
        '
        'selectorB05
        '
        Me.selectorB05.BackColor = System.Drawing.Color.Transparent
        Me.selectorB05.Enabled = False
        Me.selectorB05.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorB05.Location = New System.Drawing.Point(13, 189)
        Me.selectorB05.Name = "selectorB05"
        Me.selectorB05.Size = New System.Drawing.Size(136, 21)
        Me.selectorB05.TabIndex = 91
        Me.selectorB05.Text = "(5) - Exposição1a"
        Me.selectorB05.UseVisualStyleBackColor = False
        '
        'selectorB06
        '
        Me.selectorB06.AutoSize = True
        Me.selectorB06.BackColor = System.Drawing.Color.Transparent
        Me.selectorB06.Enabled = False
        Me.selectorB06.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorB06.Location = New System.Drawing.Point(39, 243)
        Me.selectorB06.Name = "selectorB06"
        Me.selectorB06.Size = New System.Drawing.Size(39, 21)
        Me.selectorB06.TabIndex = 90
        Me.selectorB06.Text = "---"
        Me.selectorB06.UseVisualStyleBackColor = False
        '
        'SelectorB02
        '
        Me.SelectorB02.BackColor = System.Drawing.Color.Transparent
        Me.SelectorB02.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectorB02.Location = New System.Drawing.Point(13, 34)
        Me.SelectorB02.Name = "SelectorB02"
        Me.SelectorB02.Size = New System.Drawing.Size(124, 21)
        Me.SelectorB02.TabIndex = 86
        Me.SelectorB02.Text = "Registar"
        Me.SelectorB02.UseVisualStyleBackColor = False
        '
        'selectorB01
        '
        Me.selectorB01.AutoSize = True
        Me.selectorB01.BackColor = System.Drawing.Color.Transparent
        Me.selectorB01.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorB01.Location = New System.Drawing.Point(13, 7)
        Me.selectorB01.Name = "selectorB01"
        Me.selectorB01.Size = New System.Drawing.Size(99, 21)
        Me.selectorB01.TabIndex = 85
        Me.selectorB01.Text = "Administrar"
        Me.selectorB01.UseVisualStyleBackColor = False
        '
        'FzPrivTesouraria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FzPrivTesouraria"
        Me.Size = New System.Drawing.Size(807, 294)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents selectorA00SuperGestorRh As System.Windows.Forms.CheckBox
    Friend WithEvents selectorB03 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorB04 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorB05 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorB06 As System.Windows.Forms.CheckBox
    Friend WithEvents SelectorB02 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorB01 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHouveAlteracao As System.Windows.Forms.ToolStripStatusLabel
End Class
