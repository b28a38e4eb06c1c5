<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000INICIALIZACAO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F000INICIALIZACAO))
        Me.panelGeral = New System.Windows.Forms.Panel()
        Me.panelPrincipal = New System.Windows.Forms.Panel()
        Me.barraDeProgresso = New Bunifu.Framework.UI.BunifuCircleProgressbar()
        Me.panelBaixo = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panelTopo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BunifuElipse1 = New Bunifu.Framework.UI.BunifuElipse(Me.components)
        Me.panelGeral.SuspendLayout()
        Me.panelPrincipal.SuspendLayout()
        Me.panelBaixo.SuspendLayout()
        Me.panelTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelGeral
        '
        Me.panelGeral.BackColor = System.Drawing.Color.White
        Me.panelGeral.Controls.Add(Me.panelPrincipal)
        Me.panelGeral.Controls.Add(Me.panelBaixo)
        Me.panelGeral.Controls.Add(Me.panelTopo)
        Me.panelGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelGeral.Location = New System.Drawing.Point(0, 0)
        Me.panelGeral.Name = "panelGeral"
        Me.panelGeral.Size = New System.Drawing.Size(306, 179)
        Me.panelGeral.TabIndex = 0
        '
        'panelPrincipal
        '
        Me.panelPrincipal.Controls.Add(Me.barraDeProgresso)
        Me.panelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPrincipal.Location = New System.Drawing.Point(0, 28)
        Me.panelPrincipal.Name = "panelPrincipal"
        Me.panelPrincipal.Size = New System.Drawing.Size(306, 134)
        Me.panelPrincipal.TabIndex = 2
        '
        'barraDeProgresso
        '
        Me.barraDeProgresso.animated = False
        Me.barraDeProgresso.animationIterval = 5
        Me.barraDeProgresso.animationSpeed = 300
        Me.barraDeProgresso.BackColor = System.Drawing.Color.White
        Me.barraDeProgresso.BackgroundImage = CType(resources.GetObject("barraDeProgresso.BackgroundImage"), System.Drawing.Image)
        Me.barraDeProgresso.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!)
        Me.barraDeProgresso.ForeColor = System.Drawing.Color.SeaGreen
        Me.barraDeProgresso.LabelVisible = True
        Me.barraDeProgresso.LineProgressThickness = 20
        Me.barraDeProgresso.LineThickness = 20
        Me.barraDeProgresso.Location = New System.Drawing.Point(88, 5)
        Me.barraDeProgresso.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.barraDeProgresso.MaxValue = 100
        Me.barraDeProgresso.Name = "barraDeProgresso"
        Me.barraDeProgresso.ProgressBackColor = System.Drawing.Color.Gainsboro
        Me.barraDeProgresso.ProgressColor = System.Drawing.Color.SeaGreen
        Me.barraDeProgresso.Size = New System.Drawing.Size(111, 111)
        Me.barraDeProgresso.TabIndex = 3
        Me.barraDeProgresso.Value = 0
        '
        'panelBaixo
        '
        Me.panelBaixo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panelBaixo.Controls.Add(Me.Label2)
        Me.panelBaixo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelBaixo.Location = New System.Drawing.Point(0, 162)
        Me.panelBaixo.Name = "panelBaixo"
        Me.panelBaixo.Size = New System.Drawing.Size(306, 17)
        Me.panelBaixo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(306, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "SISTEMA INTEGRADO DE GESTÃO EMPRESARIAL"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopo
        '
        Me.panelTopo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panelTopo.Controls.Add(Me.Label1)
        Me.panelTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTopo.ForeColor = System.Drawing.Color.White
        Me.panelTopo.Location = New System.Drawing.Point(0, 0)
        Me.panelTopo.Name = "panelTopo"
        Me.panelTopo.Size = New System.Drawing.Size(306, 28)
        Me.panelTopo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ANGOGESTÃO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'BunifuElipse1
        '
        Me.BunifuElipse1.ElipseRadius = 35
        Me.BunifuElipse1.TargetControl = Me
        '
        'F000INICIALIZACAO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 179)
        Me.Controls.Add(Me.panelGeral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F000INICIALIZACAO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.panelGeral.ResumeLayout(False)
        Me.panelPrincipal.ResumeLayout(False)
        Me.panelBaixo.ResumeLayout(False)
        Me.panelTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelGeral As System.Windows.Forms.Panel
    Friend WithEvents panelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents panelBaixo As System.Windows.Forms.Panel
    Friend WithEvents panelTopo As System.Windows.Forms.Panel
    Friend WithEvents barraDeProgresso As Bunifu.Framework.UI.BunifuCircleProgressbar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BunifuElipse1 As Bunifu.Framework.UI.BunifuElipse
End Class
