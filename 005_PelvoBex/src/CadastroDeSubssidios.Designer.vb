<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CadastroDeSubssidios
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CadastroDeSubssidios))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Tabela2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoAdicionarSubssidio = New Bunifu.Framework.UI.BunifuThinButton2()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Tabela2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 267)
        Me.Panel1.TabIndex = 180
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rodape)
        Me.Panel3.Controls.Add(Me.Tabela2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(542, 214)
        Me.Panel3.TabIndex = 1
        '
        'Tabela2
        '
        Me.Tabela2.AllowUserToAddRows = False
        Me.Tabela2.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tabela2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Tabela2.BackgroundColor = System.Drawing.Color.White
        Me.Tabela2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tabela2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tabela2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Tabela2.ColumnHeadersHeight = 26
        Me.Tabela2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.Tabela2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabela2.DoubleBuffered = True
        Me.Tabela2.EnableHeadersVisualStyles = False
        Me.Tabela2.HeaderBgColor = System.Drawing.Color.DeepSkyBlue
        Me.Tabela2.HeaderForeColor = System.Drawing.Color.White
        Me.Tabela2.Location = New System.Drawing.Point(0, 0)
        Me.Tabela2.Name = "Tabela2"
        Me.Tabela2.ReadOnly = True
        Me.Tabela2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.Tabela2.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabela2.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.Tabela2.RowTemplate.Height = 28
        Me.Tabela2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Tabela2.Size = New System.Drawing.Size(542, 214)
        Me.Tabela2.TabIndex = 170
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.botaoAdicionarSubssidio)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 214)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(542, 53)
        Me.Panel2.TabIndex = 0
        '
        'botaoAdicionarSubssidio
        '
        Me.botaoAdicionarSubssidio.ActiveBorderThickness = 1
        Me.botaoAdicionarSubssidio.ActiveCornerRadius = 20
        Me.botaoAdicionarSubssidio.ActiveFillColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionarSubssidio.ActiveForecolor = System.Drawing.Color.White
        Me.botaoAdicionarSubssidio.ActiveLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionarSubssidio.BackColor = System.Drawing.Color.White
        Me.botaoAdicionarSubssidio.BackgroundImage = CType(resources.GetObject("botaoAdicionarSubssidio.BackgroundImage"), System.Drawing.Image)
        Me.botaoAdicionarSubssidio.ButtonText = "Adicionar novo"
        Me.botaoAdicionarSubssidio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionarSubssidio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionarSubssidio.ForeColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionarSubssidio.IdleBorderThickness = 1
        Me.botaoAdicionarSubssidio.IdleCornerRadius = 20
        Me.botaoAdicionarSubssidio.IdleFillColor = System.Drawing.Color.White
        Me.botaoAdicionarSubssidio.IdleForecolor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionarSubssidio.IdleLineColor = System.Drawing.Color.SeaGreen
        Me.botaoAdicionarSubssidio.Location = New System.Drawing.Point(388, 5)
        Me.botaoAdicionarSubssidio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAdicionarSubssidio.Name = "botaoAdicionarSubssidio"
        Me.botaoAdicionarSubssidio.Size = New System.Drawing.Size(141, 39)
        Me.botaoAdicionarSubssidio.TabIndex = 181
        Me.botaoAdicionarSubssidio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "EditarB24.png")
        Me.ImageList2.Images.SetKeyName(1, "Excluir24.png")
        Me.ImageList2.Images.SetKeyName(2, "StopA24.png")
        '
        'Column1
        '
        Me.Column1.HeaderText = "Nº"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column3
        '
        Me.Column3.HeaderText = "Designação"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 200
        '
        'Column4
        '
        Me.Column4.HeaderText = "Valor"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 150
        '
        'Column5
        '
        Me.Column5.HeaderText = "Editar"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.HeaderText = "Excluir"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column6.Width = 80
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigo})
        Me.rodape.Location = New System.Drawing.Point(0, 192)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(542, 22)
        Me.rodape.TabIndex = 171
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripStatusLabel1.Text = "Id: "
        '
        'rodapeCodigo
        '
        Me.rodapeCodigo.Name = "rodapeCodigo"
        Me.rodapeCodigo.Size = New System.Drawing.Size(35, 17)
        Me.rodapeCodigo.Text = "Vazio"
        '
        'CadastroDeSubssidios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 267)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "CadastroDeSubssidios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SUBSSÍDIO DO FUNCIONÁRIO"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Tabela2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Tabela2 As Bunifu.Framework.UI.BunifuCustomDataGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoAdicionarSubssidio As Bunifu.Framework.UI.BunifuThinButton2
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigo As System.Windows.Forms.ToolStripStatusLabel
End Class
