<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzFacturinha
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
        Me.contentorTopo = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIdVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTamanho = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeModeloFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.selectorMostrarValorEmDolar = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarValorPorExtenso = New System.Windows.Forms.CheckBox()
        Me.contentorDiteitaCentro = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.contentorDiteitaCentro.SuspendLayout()
        Me.SuspendLayout()
        '
        'contentorTopo
        '
        Me.contentorTopo.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.contentorTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopo.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopo.Name = "contentorTopo"
        Me.contentorTopo.Size = New System.Drawing.Size(482, 73)
        Me.contentorTopo.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel2.Controls.Add(Me.StatusStrip1)
        Me.Panel2.Controls.Add(Me.selectorMostrarValorEmDolar)
        Me.Panel2.Controls.Add(Me.selectorMostrarValorPorExtenso)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 239)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(482, 166)
        Me.Panel2.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeIdVenda, Me.ToolStripStatusLabel3, Me.rodapeVia, Me.ToolStripStatusLabel5, Me.rodapeTamanho, Me.ToolStripStatusLabel2, Me.rodapeModeloFactura})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 144)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(482, 22)
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel1.Text = "Id: "
        '
        'rodapeIdVenda
        '
        Me.rodapeIdVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIdVenda.Name = "rodapeIdVenda"
        Me.rodapeIdVenda.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIdVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel3.Text = "  Via: "
        '
        'rodapeVia
        '
        Me.rodapeVia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVia.Name = "rodapeVia"
        Me.rodapeVia.Size = New System.Drawing.Size(36, 17)
        Me.rodapeVia.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel5.Text = "Tamanho: "
        '
        'rodapeTamanho
        '
        Me.rodapeTamanho.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTamanho.Name = "rodapeTamanho"
        Me.rodapeTamanho.Size = New System.Drawing.Size(14, 17)
        Me.rodapeTamanho.Text = "P"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(66, 17)
        Me.ToolStripStatusLabel2.Text = "    Modelo: "
        '
        'rodapeModeloFactura
        '
        Me.rodapeModeloFactura.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeModeloFactura.ForeColor = System.Drawing.Color.Blue
        Me.rodapeModeloFactura.Name = "rodapeModeloFactura"
        Me.rodapeModeloFactura.Size = New System.Drawing.Size(15, 17)
        Me.rodapeModeloFactura.Text = "2"
        '
        'selectorMostrarValorEmDolar
        '
        Me.selectorMostrarValorEmDolar.AutoSize = True
        Me.selectorMostrarValorEmDolar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarValorEmDolar.Location = New System.Drawing.Point(23, 45)
        Me.selectorMostrarValorEmDolar.Name = "selectorMostrarValorEmDolar"
        Me.selectorMostrarValorEmDolar.Size = New System.Drawing.Size(174, 21)
        Me.selectorMostrarValorEmDolar.TabIndex = 29
        Me.selectorMostrarValorEmDolar.Text = "Mostrar valor em dolar"
        Me.selectorMostrarValorEmDolar.UseVisualStyleBackColor = True
        '
        'selectorMostrarValorPorExtenso
        '
        Me.selectorMostrarValorPorExtenso.AutoSize = True
        Me.selectorMostrarValorPorExtenso.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarValorPorExtenso.Location = New System.Drawing.Point(23, 72)
        Me.selectorMostrarValorPorExtenso.Name = "selectorMostrarValorPorExtenso"
        Me.selectorMostrarValorPorExtenso.Size = New System.Drawing.Size(190, 21)
        Me.selectorMostrarValorPorExtenso.TabIndex = 28
        Me.selectorMostrarValorPorExtenso.Text = "Mostrar valor por extenso"
        Me.selectorMostrarValorPorExtenso.UseVisualStyleBackColor = True
        '
        'contentorDiteitaCentro
        '
        Me.contentorDiteitaCentro.Controls.Add(Me.ReportViewer1)
        Me.contentorDiteitaCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDiteitaCentro.Location = New System.Drawing.Point(0, 73)
        Me.contentorDiteitaCentro.Name = "contentorDiteitaCentro"
        Me.contentorDiteitaCentro.Size = New System.Drawing.Size(482, 166)
        Me.contentorDiteitaCentro.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(482, 166)
        Me.ReportViewer1.TabIndex = 1
        '
        'FzFacturinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.contentorDiteitaCentro)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.contentorTopo)
        Me.Name = "FzFacturinha"
        Me.Size = New System.Drawing.Size(482, 405)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.contentorDiteitaCentro.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents contentorTopo As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents contentorDiteitaCentro As System.Windows.Forms.Panel
    Friend WithEvents selectorMostrarValorEmDolar As System.Windows.Forms.CheckBox
    Friend WithEvents selectorMostrarValorPorExtenso As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeIdVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeVia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTamanho As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeModeloFactura As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer

End Class
