<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzPrivVendas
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
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RODAPE = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.rodapeHouveAlteracao = New System.Windows.Forms.ToolStripStatusLabel
        Me.Button1 = New System.Windows.Forms.Button
        Me.selectorA00SuperVendedor = New System.Windows.Forms.CheckBox
        Me.selectorA10 = New System.Windows.Forms.CheckBox
        Me.selectorA11 = New System.Windows.Forms.CheckBox
        Me.selectorA12 = New System.Windows.Forms.CheckBox
        Me.selectorA13 = New System.Windows.Forms.CheckBox
        Me.selectorA14 = New System.Windows.Forms.CheckBox
        Me.selectorA09 = New System.Windows.Forms.CheckBox
        Me.selectorA08 = New System.Windows.Forms.CheckBox
        Me.selectorA03 = New System.Windows.Forms.CheckBox
        Me.selectorA04 = New System.Windows.Forms.CheckBox
        Me.selectorA05 = New System.Windows.Forms.CheckBox
        Me.selectorA06 = New System.Windows.Forms.CheckBox
        Me.selectorA07 = New System.Windows.Forms.CheckBox
        Me.SelectorA02 = New System.Windows.Forms.CheckBox
        Me.selectorA01 = New System.Windows.Forms.CheckBox
        Me.Panel3.SuspendLayout()
        Me.RODAPE.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.RODAPE)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.selectorA00SuperVendedor)
        Me.Panel3.Controls.Add(Me.selectorA10)
        Me.Panel3.Controls.Add(Me.selectorA11)
        Me.Panel3.Controls.Add(Me.selectorA12)
        Me.Panel3.Controls.Add(Me.selectorA13)
        Me.Panel3.Controls.Add(Me.selectorA14)
        Me.Panel3.Controls.Add(Me.selectorA09)
        Me.Panel3.Controls.Add(Me.selectorA08)
        Me.Panel3.Controls.Add(Me.selectorA03)
        Me.Panel3.Controls.Add(Me.selectorA04)
        Me.Panel3.Controls.Add(Me.selectorA05)
        Me.Panel3.Controls.Add(Me.selectorA06)
        Me.Panel3.Controls.Add(Me.selectorA07)
        Me.Panel3.Controls.Add(Me.SelectorA02)
        Me.Panel3.Controls.Add(Me.selectorA01)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(761, 294)
        Me.Panel3.TabIndex = 2
        '
        'RODAPE
        '
        Me.RODAPE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeUsername, Me.ToolStripStatusLabel3, Me.rodapeHouveAlteracao})
        Me.RODAPE.Location = New System.Drawing.Point(0, 272)
        Me.RODAPE.Name = "RODAPE"
        Me.RODAPE.Size = New System.Drawing.Size(761, 22)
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
        Me.Button1.Location = New System.Drawing.Point(398, 176)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 102
        Me.Button1.Text = "Actualizar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'selectorA00SuperVendedor
        '
        Me.selectorA00SuperVendedor.AutoSize = True
        Me.selectorA00SuperVendedor.BackColor = System.Drawing.Color.Transparent
        Me.selectorA00SuperVendedor.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA00SuperVendedor.ForeColor = System.Drawing.Color.Green
        Me.selectorA00SuperVendedor.Location = New System.Drawing.Point(259, 127)
        Me.selectorA00SuperVendedor.Name = "selectorA00SuperVendedor"
        Me.selectorA00SuperVendedor.Size = New System.Drawing.Size(120, 21)
        Me.selectorA00SuperVendedor.TabIndex = 101
        Me.selectorA00SuperVendedor.Text = "Controlo total"
        Me.selectorA00SuperVendedor.UseVisualStyleBackColor = False
        '
        'selectorA10
        '
        Me.selectorA10.AutoSize = True
        Me.selectorA10.BackColor = System.Drawing.Color.Transparent
        Me.selectorA10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA10.Location = New System.Drawing.Point(259, 65)
        Me.selectorA10.Name = "selectorA10"
        Me.selectorA10.Size = New System.Drawing.Size(193, 21)
        Me.selectorA10.TabIndex = 100
        Me.selectorA10.Text = "(10) - Dara baixa de stock"
        Me.selectorA10.UseVisualStyleBackColor = False
        '
        'selectorA11
        '
        Me.selectorA11.AutoSize = True
        Me.selectorA11.BackColor = System.Drawing.Color.Transparent
        Me.selectorA11.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA11.Location = New System.Drawing.Point(259, 97)
        Me.selectorA11.Name = "selectorA11"
        Me.selectorA11.Size = New System.Drawing.Size(185, 21)
        Me.selectorA11.TabIndex = 99
        Me.selectorA11.Text = "(11) - Administrar vendas"
        Me.selectorA11.UseVisualStyleBackColor = False
        '
        'selectorA12
        '
        Me.selectorA12.AutoSize = True
        Me.selectorA12.BackColor = System.Drawing.Color.Transparent
        Me.selectorA12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA12.Location = New System.Drawing.Point(259, 184)
        Me.selectorA12.Name = "selectorA12"
        Me.selectorA12.Size = New System.Drawing.Size(99, 21)
        Me.selectorA12.TabIndex = 98
        Me.selectorA12.Text = "Exposição1"
        Me.selectorA12.UseVisualStyleBackColor = False
        Me.selectorA12.Visible = False
        '
        'selectorA13
        '
        Me.selectorA13.AutoSize = True
        Me.selectorA13.BackColor = System.Drawing.Color.Transparent
        Me.selectorA13.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA13.Location = New System.Drawing.Point(259, 213)
        Me.selectorA13.Name = "selectorA13"
        Me.selectorA13.Size = New System.Drawing.Size(99, 21)
        Me.selectorA13.TabIndex = 97
        Me.selectorA13.Text = "Exposição2"
        Me.selectorA13.UseVisualStyleBackColor = False
        Me.selectorA13.Visible = False
        '
        'selectorA14
        '
        Me.selectorA14.AutoSize = True
        Me.selectorA14.BackColor = System.Drawing.Color.Transparent
        Me.selectorA14.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA14.Location = New System.Drawing.Point(259, 242)
        Me.selectorA14.Name = "selectorA14"
        Me.selectorA14.Size = New System.Drawing.Size(99, 21)
        Me.selectorA14.TabIndex = 96
        Me.selectorA14.Text = "Exposição3"
        Me.selectorA14.UseVisualStyleBackColor = False
        Me.selectorA14.Visible = False
        '
        'selectorA09
        '
        Me.selectorA09.AutoSize = True
        Me.selectorA09.BackColor = System.Drawing.Color.Transparent
        Me.selectorA09.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA09.Location = New System.Drawing.Point(259, 36)
        Me.selectorA09.Name = "selectorA09"
        Me.selectorA09.Size = New System.Drawing.Size(239, 21)
        Me.selectorA09.TabIndex = 95
        Me.selectorA09.Text = "(9) - Adicionar produtos do stock"
        Me.selectorA09.UseVisualStyleBackColor = False
        '
        'selectorA08
        '
        Me.selectorA08.AutoSize = True
        Me.selectorA08.BackColor = System.Drawing.Color.Transparent
        Me.selectorA08.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA08.Location = New System.Drawing.Point(259, 7)
        Me.selectorA08.Name = "selectorA08"
        Me.selectorA08.Size = New System.Drawing.Size(204, 21)
        Me.selectorA08.TabIndex = 94
        Me.selectorA08.Text = "(8) - Gerir produtos/Servíços"
        Me.selectorA08.UseVisualStyleBackColor = False
        '
        'selectorA03
        '
        Me.selectorA03.AutoSize = True
        Me.selectorA03.BackColor = System.Drawing.Color.Transparent
        Me.selectorA03.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA03.Location = New System.Drawing.Point(13, 64)
        Me.selectorA03.Name = "selectorA03"
        Me.selectorA03.Size = New System.Drawing.Size(148, 21)
        Me.selectorA03.TabIndex = 93
        Me.selectorA03.Text = "(3) - Emitir Facturas"
        Me.selectorA03.UseVisualStyleBackColor = False
        '
        'selectorA04
        '
        Me.selectorA04.AutoSize = True
        Me.selectorA04.BackColor = System.Drawing.Color.Transparent
        Me.selectorA04.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA04.Location = New System.Drawing.Point(13, 93)
        Me.selectorA04.Name = "selectorA04"
        Me.selectorA04.Size = New System.Drawing.Size(239, 21)
        Me.selectorA04.TabIndex = 92
        Me.selectorA04.Text = "(4) - Emitir recibo de pagamento"
        Me.selectorA04.UseVisualStyleBackColor = False
        '
        'selectorA05
        '
        Me.selectorA05.AutoSize = True
        Me.selectorA05.BackColor = System.Drawing.Color.Transparent
        Me.selectorA05.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA05.Location = New System.Drawing.Point(13, 124)
        Me.selectorA05.Name = "selectorA05"
        Me.selectorA05.Size = New System.Drawing.Size(211, 21)
        Me.selectorA05.TabIndex = 91
        Me.selectorA05.Text = "(5) - Emitir Factura Pró-forma"
        Me.selectorA05.UseVisualStyleBackColor = False
        '
        'selectorA06
        '
        Me.selectorA06.AutoSize = True
        Me.selectorA06.BackColor = System.Drawing.Color.Transparent
        Me.selectorA06.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA06.Location = New System.Drawing.Point(13, 155)
        Me.selectorA06.Name = "selectorA06"
        Me.selectorA06.Size = New System.Drawing.Size(178, 21)
        Me.selectorA06.TabIndex = 90
        Me.selectorA06.Text = "(6) - Emitir Encomendas"
        Me.selectorA06.UseVisualStyleBackColor = False
        '
        'selectorA07
        '
        Me.selectorA07.AutoSize = True
        Me.selectorA07.BackColor = System.Drawing.Color.Transparent
        Me.selectorA07.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA07.Location = New System.Drawing.Point(13, 184)
        Me.selectorA07.Name = "selectorA07"
        Me.selectorA07.Size = New System.Drawing.Size(142, 21)
        Me.selectorA07.TabIndex = 89
        Me.selectorA07.Text = "(7) - Anular venda"
        Me.selectorA07.UseVisualStyleBackColor = False
        '
        'SelectorA02
        '
        Me.SelectorA02.AutoSize = True
        Me.SelectorA02.BackColor = System.Drawing.Color.Transparent
        Me.SelectorA02.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectorA02.Location = New System.Drawing.Point(13, 36)
        Me.SelectorA02.Name = "SelectorA02"
        Me.SelectorA02.Size = New System.Drawing.Size(192, 21)
        Me.SelectorA02.TabIndex = 86
        Me.SelectorA02.Text = "(2) - Emitir Factura Recibo"
        Me.SelectorA02.UseVisualStyleBackColor = False
        '
        'selectorA01
        '
        Me.selectorA01.AutoSize = True
        Me.selectorA01.BackColor = System.Drawing.Color.Transparent
        Me.selectorA01.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorA01.Location = New System.Drawing.Point(13, 7)
        Me.selectorA01.Name = "selectorA01"
        Me.selectorA01.Size = New System.Drawing.Size(207, 21)
        Me.selectorA01.TabIndex = 85
        Me.selectorA01.Text = "(1) - Emitir Venda à Dinheiro"
        Me.selectorA01.UseVisualStyleBackColor = False
        '
        'FzPrivVendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FzPrivVendas"
        Me.Size = New System.Drawing.Size(761, 294)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.RODAPE.ResumeLayout(False)
        Me.RODAPE.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents selectorA00SuperVendedor As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA10 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA11 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA12 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA13 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA14 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA09 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA08 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA03 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA04 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA05 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA06 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA07 As System.Windows.Forms.CheckBox
    Friend WithEvents SelectorA02 As System.Windows.Forms.CheckBox
    Friend WithEvents selectorA01 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RODAPE As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeHouveAlteracao As System.Windows.Forms.ToolStripStatusLabel

End Class
