<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuSaftMenu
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuSaftMenu))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.paginaDocumentos = New System.Windows.Forms.TabPage()
        Me.contentorDocumentos = New System.Windows.Forms.Panel()
        Me.paginaHistorico = New System.Windows.Forms.TabPage()
        Me.contentorHitorico = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.paginaDocumentos.SuspendLayout()
        Me.paginaHistorico.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.paginaDocumentos)
        Me.TabControl1.Controls.Add(Me.paginaHistorico)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(827, 373)
        Me.TabControl1.TabIndex = 0
        '
        'paginaDocumentos
        '
        Me.paginaDocumentos.Controls.Add(Me.contentorDocumentos)
        Me.paginaDocumentos.ImageIndex = 0
        Me.paginaDocumentos.Location = New System.Drawing.Point(4, 29)
        Me.paginaDocumentos.Name = "paginaDocumentos"
        Me.paginaDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaDocumentos.Size = New System.Drawing.Size(819, 340)
        Me.paginaDocumentos.TabIndex = 0
        Me.paginaDocumentos.Text = "FICHEIRO SAFT-AO"
        Me.paginaDocumentos.UseVisualStyleBackColor = True
        '
        'contentorDocumentos
        '
        Me.contentorDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.contentorDocumentos.Name = "contentorDocumentos"
        Me.contentorDocumentos.Size = New System.Drawing.Size(813, 334)
        Me.contentorDocumentos.TabIndex = 0
        '
        'paginaHistorico
        '
        Me.paginaHistorico.Controls.Add(Me.contentorHitorico)
        Me.paginaHistorico.ImageIndex = 1
        Me.paginaHistorico.Location = New System.Drawing.Point(4, 29)
        Me.paginaHistorico.Name = "paginaHistorico"
        Me.paginaHistorico.Padding = New System.Windows.Forms.Padding(3)
        Me.paginaHistorico.Size = New System.Drawing.Size(819, 340)
        Me.paginaHistorico.TabIndex = 1
        Me.paginaHistorico.Text = "HISTÓRIO DE (SAFT)"
        Me.paginaHistorico.UseVisualStyleBackColor = True
        '
        'contentorHitorico
        '
        Me.contentorHitorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorHitorico.Location = New System.Drawing.Point(3, 3)
        Me.contentorHitorico.Name = "contentorHitorico"
        Me.contentorHitorico.Size = New System.Drawing.Size(813, 334)
        Me.contentorHitorico.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "XmlFileA24.png")
        Me.ImageList1.Images.SetKeyName(1, "CalendarioB24.png")
        '
        'FrmMenuSaftMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(827, 373)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMenuSaftMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FICHEIRO DE AUDITORIA FISCAL (SAFT-AO)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.paginaDocumentos.ResumeLayout(False)
        Me.paginaHistorico.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaDocumentos As System.Windows.Forms.TabPage
    Friend WithEvents contentorDocumentos As System.Windows.Forms.Panel
    Friend WithEvents paginaHistorico As System.Windows.Forms.TabPage
    Friend WithEvents contentorHitorico As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
