<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm14ListaDeImobilizados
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorModeloC = New System.Windows.Forms.RadioButton()
        Me.selectorModeloB = New System.Windows.Forms.RadioButton()
        Me.selectorModeloA = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(804, 416)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ReportViewer1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(119, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(685, 416)
        Me.Panel3.TabIndex = 1
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(685, 416)
        Me.ReportViewer1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.selectorModeloC)
        Me.Panel2.Controls.Add(Me.selectorModeloB)
        Me.Panel2.Controls.Add(Me.selectorModeloA)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(119, 416)
        Me.Panel2.TabIndex = 0
        '
        'selectorModeloC
        '
        Me.selectorModeloC.AutoSize = True
        Me.selectorModeloC.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorModeloC.Location = New System.Drawing.Point(4, 96)
        Me.selectorModeloC.Name = "selectorModeloC"
        Me.selectorModeloC.Size = New System.Drawing.Size(101, 24)
        Me.selectorModeloC.TabIndex = 7
        Me.selectorModeloC.Text = "Modelo C"
        Me.selectorModeloC.UseVisualStyleBackColor = True
        '
        'selectorModeloB
        '
        Me.selectorModeloB.AutoSize = True
        Me.selectorModeloB.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorModeloB.Location = New System.Drawing.Point(7, 55)
        Me.selectorModeloB.Name = "selectorModeloB"
        Me.selectorModeloB.Size = New System.Drawing.Size(98, 24)
        Me.selectorModeloB.TabIndex = 6
        Me.selectorModeloB.Text = "Modelo B"
        Me.selectorModeloB.UseVisualStyleBackColor = True
        '
        'selectorModeloA
        '
        Me.selectorModeloA.AutoSize = True
        Me.selectorModeloA.Checked = True
        Me.selectorModeloA.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorModeloA.Location = New System.Drawing.Point(7, 12)
        Me.selectorModeloA.Name = "selectorModeloA"
        Me.selectorModeloA.Size = New System.Drawing.Size(100, 24)
        Me.selectorModeloA.TabIndex = 5
        Me.selectorModeloA.TabStop = True
        Me.selectorModeloA.Text = "Modelo A"
        Me.selectorModeloA.UseVisualStyleBackColor = True
        '
        'Frm14ListaDeImobilizados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 416)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm14ListaDeImobilizados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LISTAGEM DE BENS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents selectorModeloC As System.Windows.Forms.RadioButton
    Friend WithEvents selectorModeloB As System.Windows.Forms.RadioButton
    Friend WithEvents selectorModeloA As System.Windows.Forms.RadioButton
End Class
