<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrtEstruturaSGBD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrtEstruturaSGBD))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoRecarregar1 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.botaoImprimir1 = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.botaoRecarregar1)
        Me.Panel3.Controls.Add(Me.botaoImprimir1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(155, 401)
        Me.Panel3.TabIndex = 1
        '
        'botaoRecarregar1
        '
        Me.botaoRecarregar1.ActiveBorderThickness = 1
        Me.botaoRecarregar1.ActiveCornerRadius = 20
        Me.botaoRecarregar1.ActiveFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar1.ActiveForecolor = System.Drawing.Color.White
        Me.botaoRecarregar1.ActiveLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar1.BackColor = System.Drawing.Color.White
        Me.botaoRecarregar1.BackgroundImage = CType(resources.GetObject("botaoRecarregar1.BackgroundImage"), System.Drawing.Image)
        Me.botaoRecarregar1.ButtonText = "Recarregar"
        Me.botaoRecarregar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoRecarregar1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoRecarregar1.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoRecarregar1.IdleBorderThickness = 1
        Me.botaoRecarregar1.IdleCornerRadius = 20
        Me.botaoRecarregar1.IdleFillColor = System.Drawing.Color.White
        Me.botaoRecarregar1.IdleForecolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar1.IdleLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoRecarregar1.Location = New System.Drawing.Point(5, 91)
        Me.botaoRecarregar1.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoRecarregar1.Name = "botaoRecarregar1"
        Me.botaoRecarregar1.Size = New System.Drawing.Size(142, 47)
        Me.botaoRecarregar1.TabIndex = 40
        Me.botaoRecarregar1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoImprimir1
        '
        Me.botaoImprimir1.ActiveBorderThickness = 1
        Me.botaoImprimir1.ActiveCornerRadius = 20
        Me.botaoImprimir1.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoImprimir1.ActiveForecolor = System.Drawing.Color.White
        Me.botaoImprimir1.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoImprimir1.BackColor = System.Drawing.Color.White
        Me.botaoImprimir1.BackgroundImage = CType(resources.GetObject("botaoImprimir1.BackgroundImage"), System.Drawing.Image)
        Me.botaoImprimir1.ButtonText = "Imprimir"
        Me.botaoImprimir1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoImprimir1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoImprimir1.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoImprimir1.IdleBorderThickness = 1
        Me.botaoImprimir1.IdleCornerRadius = 20
        Me.botaoImprimir1.IdleFillColor = System.Drawing.Color.White
        Me.botaoImprimir1.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoImprimir1.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoImprimir1.Location = New System.Drawing.Point(5, 5)
        Me.botaoImprimir1.Margin = New System.Windows.Forms.Padding(5)
        Me.botaoImprimir1.Name = "botaoImprimir1"
        Me.botaoImprimir1.Size = New System.Drawing.Size(142, 47)
        Me.botaoImprimir1.TabIndex = 39
        Me.botaoImprimir1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ReportViewer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(155, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(668, 401)
        Me.Panel4.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(668, 401)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(823, 401)
        Me.Panel1.TabIndex = 2
        '
        'rodape
        '
        Me.rodape.Location = New System.Drawing.Point(0, 401)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(823, 22)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        '
        'FrmEstruturaSGBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 423)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rodape)
        Me.Name = "FrmEstruturaSGBD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NOTAS DE ENTREGA/GARANTIA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents botaoImprimir1 As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents botaoRecarregar1 As Bunifu.Framework.UI.BunifuThinButton2

End Class
