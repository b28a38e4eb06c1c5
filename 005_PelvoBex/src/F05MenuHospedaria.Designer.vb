<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F05MenuHospedaria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F05MenuHospedaria))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton9 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AdicionarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NãoCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddActegoriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton10 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Gestao2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerEstadoDosQuartosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton9, Me.ToolStripDropDownButton10})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(696, 57)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton9
        '
        Me.ToolStripDropDownButton9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdicionarToolStripMenuItem, Me.AddActegoriasToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.ToolStripDropDownButton9.Image = CType(resources.GetObject("ToolStripDropDownButton9.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton9.Name = "ToolStripDropDownButton9"
        Me.ToolStripDropDownButton9.Size = New System.Drawing.Size(99, 54)
        Me.ToolStripDropDownButton9.Text = "Hóspedes"
        '
        'AdicionarToolStripMenuItem
        '
        Me.AdicionarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.NãoCorrenteToolStripMenuItem})
        Me.AdicionarToolStripMenuItem.Name = "AdicionarToolStripMenuItem"
        Me.AdicionarToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AdicionarToolStripMenuItem.Text = "Adicionar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem1.Text = "Corrente"
        '
        'NãoCorrenteToolStripMenuItem
        '
        Me.NãoCorrenteToolStripMenuItem.Name = "NãoCorrenteToolStripMenuItem"
        Me.NãoCorrenteToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.NãoCorrenteToolStripMenuItem.Text = "Não corrente"
        '
        'AddActegoriasToolStripMenuItem
        '
        Me.AddActegoriasToolStripMenuItem.Name = "AddActegoriasToolStripMenuItem"
        Me.AddActegoriasToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AddActegoriasToolStripMenuItem.Text = "Add actegorias"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem2.Text = "Gerir hospedes"
        '
        'ToolStripDropDownButton10
        '
        Me.ToolStripDropDownButton10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.Gestao2ToolStripMenuItem, Me.VerEstadoDosQuartosToolStripMenuItem})
        Me.ToolStripDropDownButton10.Image = CType(resources.GetObject("ToolStripDropDownButton10.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton10.Name = "ToolStripDropDownButton10"
        Me.ToolStripDropDownButton10.Size = New System.Drawing.Size(74, 54)
        Me.ToolStripDropDownButton10.Text = "Quartos"
        Me.ToolStripDropDownButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(225, 22)
        Me.ToolStripMenuItem3.Text = "Gerir quartos"
        '
        'Gestao2ToolStripMenuItem
        '
        Me.Gestao2ToolStripMenuItem.Name = "Gestao2ToolStripMenuItem"
        Me.Gestao2ToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.Gestao2ToolStripMenuItem.Text = "Categorias de quartos"
        '
        'VerEstadoDosQuartosToolStripMenuItem
        '
        Me.VerEstadoDosQuartosToolStripMenuItem.Name = "VerEstadoDosQuartosToolStripMenuItem"
        Me.VerEstadoDosQuartosToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.VerEstadoDosQuartosToolStripMenuItem.Text = "Ver estado dos quartos"
        '
        'F05MenuHospedaria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 322)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "F05MenuHospedaria"
        Me.Text = "F05MenuHospedaria"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton9 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AdicionarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NãoCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddActegoriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton10 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Gestao2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerEstadoDosQuartosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
