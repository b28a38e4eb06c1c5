<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzRelatorioClientesDevedores222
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzRelatorioClientesDevedores222))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.contentorSala = New System.Windows.Forms.Panel()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.botaoVerDetalhes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comboUsuarios = New System.Windows.Forms.ComboBox()
        Me.selectorUsuarios = New System.Windows.Forms.CheckBox()
        Me.selectorMostrarConcluidoseAnulados = New System.Windows.Forms.CheckBox()
        Me.rodape = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeRelatorio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.contentorSala.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.rodape.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.contentorSala)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(747, 360)
        Me.Panel1.TabIndex = 0
        '
        'contentorSala
        '
        Me.contentorSala.Controls.Add(Me.ReportViewer1)
        Me.contentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSala.Location = New System.Drawing.Point(0, 0)
        Me.contentorSala.Name = "contentorSala"
        Me.contentorSala.Size = New System.Drawing.Size(747, 299)
        Me.contentorSala.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.DocumentMapWidth = 1
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(747, 299)
        Me.ReportViewer1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.botaoVerDetalhes)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.comboUsuarios)
        Me.Panel3.Controls.Add(Me.selectorUsuarios)
        Me.Panel3.Controls.Add(Me.selectorMostrarConcluidoseAnulados)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 299)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(747, 61)
        Me.Panel3.TabIndex = 1
        '
        'botaoVerDetalhes
        '
        Me.botaoVerDetalhes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoVerDetalhes.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoVerDetalhes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoVerDetalhes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoVerDetalhes.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoVerDetalhes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoVerDetalhes.Image = CType(resources.GetObject("botaoVerDetalhes.Image"), System.Drawing.Image)
        Me.botaoVerDetalhes.Location = New System.Drawing.Point(259, 3)
        Me.botaoVerDetalhes.Name = "botaoVerDetalhes"
        Me.botaoVerDetalhes.Size = New System.Drawing.Size(123, 31)
        Me.botaoVerDetalhes.TabIndex = 44
        Me.botaoVerDetalhes.Text = "Recarregar"
        Me.botaoVerDetalhes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoVerDetalhes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoVerDetalhes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 25)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Funcionário:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboUsuarios
        '
        Me.comboUsuarios.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUsuarios.FormattingEnabled = True
        Me.comboUsuarios.Location = New System.Drawing.Point(97, 6)
        Me.comboUsuarios.Name = "comboUsuarios"
        Me.comboUsuarios.Size = New System.Drawing.Size(156, 24)
        Me.comboUsuarios.TabIndex = 5
        Me.comboUsuarios.Text = "Todos"
        '
        'selectorUsuarios
        '
        Me.selectorUsuarios.AutoSize = True
        Me.selectorUsuarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorUsuarios.Location = New System.Drawing.Point(589, 6)
        Me.selectorUsuarios.Name = "selectorUsuarios"
        Me.selectorUsuarios.Size = New System.Drawing.Size(126, 16)
        Me.selectorUsuarios.TabIndex = 1
        Me.selectorUsuarios.Text = "Destacar os funcionários"
        Me.selectorUsuarios.UseVisualStyleBackColor = True
        '
        'selectorMostrarConcluidoseAnulados
        '
        Me.selectorMostrarConcluidoseAnulados.AutoSize = True
        Me.selectorMostrarConcluidoseAnulados.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorMostrarConcluidoseAnulados.Location = New System.Drawing.Point(412, 6)
        Me.selectorMostrarConcluidoseAnulados.Name = "selectorMostrarConcluidoseAnulados"
        Me.selectorMostrarConcluidoseAnulados.Size = New System.Drawing.Size(149, 16)
        Me.selectorMostrarConcluidoseAnulados.TabIndex = 0
        Me.selectorMostrarConcluidoseAnulados.Text = "Mostrar concluídos e anulados"
        Me.selectorMostrarConcluidoseAnulados.UseVisualStyleBackColor = True
        '
        'rodape
        '
        Me.rodape.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeNomeRelatorio, Me.ToolStripStatusLabel2, Me.rodapeEhProforma, Me.ToolStripStatusLabel3, Me.rodapeUsername})
        Me.rodape.Location = New System.Drawing.Point(0, 338)
        Me.rodape.Name = "rodape"
        Me.rodape.Size = New System.Drawing.Size(747, 22)
        Me.rodape.TabIndex = 1
        Me.rodape.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel1.Text = "Objecto: "
        '
        'rodapeNomeRelatorio
        '
        Me.rodapeNomeRelatorio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeRelatorio.ForeColor = System.Drawing.Color.Red
        Me.rodapeNomeRelatorio.Name = "rodapeNomeRelatorio"
        Me.rodapeNomeRelatorio.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNomeRelatorio.Text = "Vazio"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(79, 17)
        Me.ToolStripStatusLabel2.Text = "Is pró-forma: "
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhProforma.Text = "False"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(179, 17)
        Me.ToolStripStatusLabel3.Text = "Username que registou a dívida: "
        '
        'rodapeUsername
        '
        Me.rodapeUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername.Name = "rodapeUsername"
        Me.rodapeUsername.Size = New System.Drawing.Size(36, 17)
        Me.rodapeUsername.Text = "Vazio"
        '
        'FzRelatorioClientesDevedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rodape)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FzRelatorioClientesDevedores"
        Me.Size = New System.Drawing.Size(747, 360)
        Me.Panel1.ResumeLayout(False)
        Me.contentorSala.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.rodape.ResumeLayout(False)
        Me.rodape.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents contentorSala As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents selectorMostrarConcluidoseAnulados As CheckBox
    Friend WithEvents rodape As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents rodapeNomeRelatorio As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents rodapeEhProforma As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents rodapeUsername As ToolStripStatusLabel
    Friend WithEvents selectorUsuarios As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents comboUsuarios As ComboBox
    Friend WithEvents botaoVerDetalhes As Button
End Class
