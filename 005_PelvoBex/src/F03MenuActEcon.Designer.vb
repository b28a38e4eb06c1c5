<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F03MenuActEcon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F03MenuActEcon))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelRODAPE = New System.Windows.Forms.Panel()
        Me.botaoAdd = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoFiltro = New System.Windows.Forms.RichTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Tabela = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.opcaoAddNova = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarCôdigoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDITARNOMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActualizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelRODAPE.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelRODAPE
        '
        Me.panelRODAPE.Controls.Add(Me.botaoAdd)
        Me.panelRODAPE.Controls.Add(Me.Label3)
        Me.panelRODAPE.Controls.Add(Me.textoFiltro)
        Me.panelRODAPE.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRODAPE.Location = New System.Drawing.Point(0, 359)
        Me.panelRODAPE.Name = "panelRODAPE"
        Me.panelRODAPE.Size = New System.Drawing.Size(985, 43)
        Me.panelRODAPE.TabIndex = 72
        '
        'botaoAdd
        '
        Me.botaoAdd.ActiveBorderThickness = 1
        Me.botaoAdd.ActiveCornerRadius = 20
        Me.botaoAdd.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.ActiveForecolor = System.Drawing.Color.White
        Me.botaoAdd.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.BackColor = System.Drawing.SystemColors.Control
        Me.botaoAdd.BackgroundImage = CType(resources.GetObject("botaoAdd.BackgroundImage"), System.Drawing.Image)
        Me.botaoAdd.ButtonText = "Add nova"
        Me.botaoAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdd.Dock = System.Windows.Forms.DockStyle.Left
        Me.botaoAdd.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdd.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.IdleBorderThickness = 1
        Me.botaoAdd.IdleCornerRadius = 20
        Me.botaoAdd.IdleFillColor = System.Drawing.Color.White
        Me.botaoAdd.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdd.Location = New System.Drawing.Point(0, 0)
        Me.botaoAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAdd.Name = "botaoAdd"
        Me.botaoAdd.Size = New System.Drawing.Size(110, 43)
        Me.botaoAdd.TabIndex = 75
        Me.botaoAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(128, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 24)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Pesquisar:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoFiltro
        '
        Me.textoFiltro.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFiltro.Location = New System.Drawing.Point(213, 9)
        Me.textoFiltro.Name = "textoFiltro"
        Me.textoFiltro.Size = New System.Drawing.Size(152, 25)
        Me.textoFiltro.TabIndex = 67
        Me.textoFiltro.Text = ""
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.panelRODAPE)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(985, 402)
        Me.Panel3.TabIndex = 73
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tabela)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(985, 359)
        Me.Panel2.TabIndex = 74
        '
        'Tabela
        '
        Me.Tabela.AllowUserToAddRows = False
        Me.Tabela.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Tabela.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.Tabela.BackgroundColor = System.Drawing.Color.White
        Me.Tabela.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Tabela.ColumnHeadersHeight = 30
        Me.Tabela.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column1})
        Me.Tabela.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela.DoubleBuffered = True
        Me.Tabela.EnableHeadersVisualStyles = False
        Me.Tabela.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.ReadOnly = True
        Me.Tabela.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Tabela.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Tabela.RowTemplate.Height = 30
        Me.Tabela.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabela.Size = New System.Drawing.Size(985, 359)
        Me.Tabela.TabIndex = 111
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opcaoAddNova, Me.EditarCôdigoToolStripMenuItem, Me.EDITARNOMEToolStripMenuItem, Me.ActualizarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 124)
        '
        'opcaoAddNova
        '
        Me.opcaoAddNova.Image = CType(resources.GetObject("opcaoAddNova.Image"), System.Drawing.Image)
        Me.opcaoAddNova.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoAddNova.Name = "opcaoAddNova"
        Me.opcaoAddNova.Size = New System.Drawing.Size(196, 30)
        Me.opcaoAddNova.Text = "Add nova"
        '
        'EditarCôdigoToolStripMenuItem
        '
        Me.EditarCôdigoToolStripMenuItem.Name = "EditarCôdigoToolStripMenuItem"
        Me.EditarCôdigoToolStripMenuItem.Size = New System.Drawing.Size(196, 30)
        Me.EditarCôdigoToolStripMenuItem.Text = "Editar Côdigo"
        '
        'EDITARNOMEToolStripMenuItem
        '
        Me.EDITARNOMEToolStripMenuItem.Name = "EDITARNOMEToolStripMenuItem"
        Me.EDITARNOMEToolStripMenuItem.Size = New System.Drawing.Size(196, 30)
        Me.EDITARNOMEToolStripMenuItem.Text = "Editar nome"
        '
        'ActualizarToolStripMenuItem
        '
        Me.ActualizarToolStripMenuItem.Name = "ActualizarToolStripMenuItem"
        Me.ActualizarToolStripMenuItem.Size = New System.Drawing.Size(196, 30)
        Me.ActualizarToolStripMenuItem.Text = "Actualizar"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList1.Images.SetKeyName(1, "ExcluirC24.png")
        '
        'Column9
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 46
        '
        'Column10
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column10.HeaderText = "CAE"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 58
        '
        'Column1
        '
        Me.Column1.HeaderText = "DESCRIÇÃO DA ACTIVIDADE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 212
        '
        'F03MenuActEcon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 402)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F03MenuActEcon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Registo de actividades económicas"
        Me.panelRODAPE.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelRODAPE As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents textoFiltro As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tabela As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents botaoAdd As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents opcaoAddNova As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarCôdigoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDITARNOMEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActualizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
