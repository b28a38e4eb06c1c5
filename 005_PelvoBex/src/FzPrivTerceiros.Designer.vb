<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzPrivTerceiros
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
        Me.selectorA00SuperGestorRh = New System.Windows.Forms.CheckBox()
        Me.selectorD03 = New System.Windows.Forms.CheckBox()
        Me.SelectorD02 = New System.Windows.Forms.CheckBox()
        Me.selectordD01 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.RODAPE)
        Me.Panel3.Controls.Add(Me.selectorA00SuperGestorRh)
        Me.Panel3.Controls.Add(Me.selectorD03)
        Me.Panel3.Controls.Add(Me.SelectorD02)
        Me.Panel3.Controls.Add(Me.selectordD01)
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
        'selectorA00SuperGestorRh
        '
        Me.selectorA00SuperGestorRh.AutoSize = True
        Me.selectorA00SuperGestorRh.BackColor = System.Drawing.Color.Transparent
        Me.selectorA00SuperGestorRh.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA00SuperGestorRh.ForeColor = System.Drawing.Color.Green
        Me.selectorA00SuperGestorRh.Location = New System.Drawing.Point(13, 91)
        Me.selectorA00SuperGestorRh.Name = "selectorA00SuperGestorRh"
        Me.selectorA00SuperGestorRh.Size = New System.Drawing.Size(120, 21)
        Me.selectorA00SuperGestorRh.TabIndex = 101
        Me.selectorA00SuperGestorRh.Text = "Controlo total"
        Me.selectorA00SuperGestorRh.UseVisualStyleBackColor = False
        '
        'selectorD03
        '
        Me.selectorD03.AutoSize = True
        Me.selectorD03.BackColor = System.Drawing.Color.Transparent
        Me.selectorD03.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorD03.Location = New System.Drawing.Point(13, 64)
        Me.selectorD03.Name = "selectorD03"
        Me.selectorD03.Size = New System.Drawing.Size(124, 21)
        Me.selectorD03.TabIndex = 93
        Me.selectorD03.Text = "(3) - Avançado"
        Me.selectorD03.UseVisualStyleBackColor = False
        '
        'SelectorD02
        '
        Me.SelectorD02.AutoSize = True
        Me.SelectorD02.BackColor = System.Drawing.Color.Transparent
        Me.SelectorD02.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectorD02.Location = New System.Drawing.Point(13, 36)
        Me.SelectorD02.Name = "SelectorD02"
        Me.SelectorD02.Size = New System.Drawing.Size(175, 21)
        Me.SelectorD02.TabIndex = 86
        Me.SelectorD02.Text = "(2) - Gerir Fornecedores"
        Me.SelectorD02.UseVisualStyleBackColor = False
        '
        'selectordD01
        '
        Me.selectordD01.AutoSize = True
        Me.selectordD01.BackColor = System.Drawing.Color.Transparent
        Me.selectordD01.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectordD01.Location = New System.Drawing.Point(13, 7)
        Me.selectordD01.Name = "selectordD01"
        Me.selectordD01.Size = New System.Drawing.Size(137, 21)
        Me.selectordD01.TabIndex = 85
        Me.selectordD01.Text = "(1) - Gerir clientes"
        Me.selectordD01.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(217, 126)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "Actualizar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FzPrivTerceiros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FzPrivTerceiros"
        Me.Size = New System.Drawing.Size(807, 294)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents selectorA00SuperGestorRh As System.Windows.Forms.CheckBox
    Friend WithEvents selectorD03 As System.Windows.Forms.CheckBox
    Friend WithEvents SelectorD02 As System.Windows.Forms.CheckBox
    Friend WithEvents selectordD01 As System.Windows.Forms.CheckBox
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHouveAlteracao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
