<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrFacturinha01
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
        Me.contentorDiteitaCentro = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModelo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTamanho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorDiteitaCentro
        '
        Me.contentorDiteitaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDiteitaCentro.Location = New System.Drawing.Point(0, 0)
        Me.contentorDiteitaCentro.Name = "contentorDiteitaCentro"
        Me.contentorDiteitaCentro.Size = New System.Drawing.Size(432, 485)
        Me.contentorDiteitaCentro.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeModelo, Me.ToolStripStatusLabel3, Me.rodapeTamanho, Me.ToolStripStatusLabel2, Me.rodapeVia})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 463)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(432, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel1.Text = "Modelo: "
        '
        'rodapeModelo
        '
        Me.rodapeModelo.Name = "rodapeModelo"
        Me.rodapeModelo.Size = New System.Drawing.Size(13, 17)
        Me.rodapeModelo.Text = "2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel3.Text = "Tamanho: "
        '
        'rodapeTamanho
        '
        Me.rodapeTamanho.Name = "rodapeTamanho"
        Me.rodapeTamanho.Size = New System.Drawing.Size(18, 17)
        Me.rodapeTamanho.Text = "M"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel2.Text = "  Via: "
        '
        'rodapeVia
        '
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(18, 17)
        Me.rodapeVia.Text = "1ª"
        '
        'FrFacturinha01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 485)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.contentorDiteitaCentro)
        Me.Name = "FrFacturinha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents contentorDiteitaCentro As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModelo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTamanho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
End Class
