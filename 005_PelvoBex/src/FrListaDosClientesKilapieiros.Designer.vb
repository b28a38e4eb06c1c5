<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrListaDosClientesKilapieiros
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
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeRelatorio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsernameEmCausa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorSala.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorSala
        '
        Me.contentorSala.Controls.Add(Me.rodape)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(666, 367)
        Me.contentorSala.TabIndex = 0
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeNomeRelatorio, Me.ToolStripStatusLabel2, Me.rodapeUsernameEmCausa})
        Me.rodape.Location = New System.Drawing.Point(0, 345)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(666, 22)
        Me.rodape.TabIndex = 0
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel1.Text = "Reuerido: "
        '
        'rodapeNomeRelatorio
        '
        Me.rodapeNomeRelatorio.Name = "rodapeNomeRelatorio"
        Me.rodapeNomeRelatorio.Size = New System.Drawing.Size(35, 17)
        Me.rodapeNomeRelatorio.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(159, 17)
        Me.ToolStripStatusLabel2.Text = "Username que deu/recebeu: "
        '
        'rodapeUsernameEmCausa
        '
        Me.rodapeUsernameEmCausa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsernameEmCausa.Name = "rodapeUsernameEmCausa"
        Me.rodapeUsernameEmCausa.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsernameEmCausa.Text = "Vazio"
        '
        'FrListaDosClientesKilapieiros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 367)
        Me.Controls.Add(Me.contentorSala)
        Me.MinimizeBox = False
        Me.Name = "FrListaDosClientesKilapieiros"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Lista de clientes devedores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.contentorSala.ResumeLayout(False)
        Me.contentorSala.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorSala As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNomeRelatorio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsernameEmCausa As System.Windows.Forms.ToolStripStatusLabel
End Class
