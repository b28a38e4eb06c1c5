<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzInicioDoPainelControlo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzInicioDoPainelControlo))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemOAssistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelCentral = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panelGeral.SuspendLayout()
        Me.panelCentral.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNovoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 30)
        '
        'AddNovoToolStripMenuItem
        '
        Me.AddNovoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComAssistenteToolStripMenuItem, Me.SemOAssistenteToolStripMenuItem})
        Me.AddNovoToolStripMenuItem.Name = "AddNovoToolStripMenuItem"
        Me.AddNovoToolStripMenuItem.Size = New System.Drawing.Size(153, 26)
        Me.AddNovoToolStripMenuItem.Text = "Adicionar"
        '
        'ComAssistenteToolStripMenuItem
        '
        Me.ComAssistenteToolStripMenuItem.Name = "ComAssistenteToolStripMenuItem"
        Me.ComAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ComAssistenteToolStripMenuItem.Text = "com o Assistente"
        '
        'SemOAssistenteToolStripMenuItem
        '
        Me.SemOAssistenteToolStripMenuItem.Name = "SemOAssistenteToolStripMenuItem"
        Me.SemOAssistenteToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.SemOAssistenteToolStripMenuItem.Text = "sem o Assistente"
        '
        'panelGeral
        '
        Me.panelGeral.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.panelGeral.Controls.Add(Me.panelCentral)
        Me.panelGeral.Controls.Add(Me.Panel2)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(901, 489)
        Me.panelGeral.TabIndex = 97
        '
        'panelCentral
        '
        Me.panelCentral.BackColor = System.Drawing.Color.White
        Me.panelCentral.Controls.Add(Me.PictureBox1)
        Me.panelCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelCentral.Location = New System.Drawing.Point(0, 27)
        Me.panelCentral.Name = "panelCentral"
        Me.panelCentral.Size = New System.Drawing.Size(901, 462)
        Me.panelCentral.TabIndex = 100
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(901, 462)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(901, 27)
        Me.Panel2.TabIndex = 98
        '
        'FzInicioDoPainelControlo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelGeral)
        Me.Name = "FzInicioDoPainelControlo"
        Me.Size = New System.Drawing.Size(901, 489)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panelGeral.ResumeLayout(False)
        Me.panelCentral.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelCentral As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SemOAssistenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
