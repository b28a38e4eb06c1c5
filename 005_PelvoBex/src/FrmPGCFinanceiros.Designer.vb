<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPGCFinanceiros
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
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.contentorSalaGeral = New System.Windows.Forms.Panel()
        Me.contentorSalaCentral = New System.Windows.Forms.Panel()
        Me.contentorSalaDireita = New System.Windows.Forms.Panel()
        Me.contentorSalaEsquerda = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.contentorRodapeGeral = New System.Windows.Forms.Panel()
        Me.contentorTopoGeral = New System.Windows.Forms.Panel()
        Me.legendaContaVisada = New System.Windows.Forms.Label()
        Me.ContentorGeral.SuspendLayout()
        Me.contentorSalaGeral.SuspendLayout()
        Me.contentorSalaEsquerda.SuspendLayout()
        Me.contentorTopoGeral.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentorGeral
        '
        Me.ContentorGeral.Controls.Add(Me.contentorSalaGeral)
        Me.ContentorGeral.Controls.Add(Me.contentorRodapeGeral)
        Me.ContentorGeral.Controls.Add(Me.contentorTopoGeral)
        Me.ContentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.ContentorGeral.Name = "ContentorGeral"
        Me.ContentorGeral.Size = New System.Drawing.Size(979, 529)
        Me.ContentorGeral.TabIndex = 0
        '
        'contentorSalaGeral
        '
        Me.contentorSalaGeral.Controls.Add(Me.contentorSalaCentral)
        Me.contentorSalaGeral.Controls.Add(Me.contentorSalaDireita)
        Me.contentorSalaGeral.Controls.Add(Me.contentorSalaEsquerda)
        Me.contentorSalaGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSalaGeral.Location = New System.Drawing.Point(0, 51)
        Me.contentorSalaGeral.Name = "contentorSalaGeral"
        Me.contentorSalaGeral.Size = New System.Drawing.Size(979, 448)
        Me.contentorSalaGeral.TabIndex = 2
        '
        'contentorSalaCentral
        '
        Me.contentorSalaCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorSalaCentral.Location = New System.Drawing.Point(317, 0)
        Me.contentorSalaCentral.Name = "contentorSalaCentral"
        Me.contentorSalaCentral.Size = New System.Drawing.Size(570, 448)
        Me.contentorSalaCentral.TabIndex = 3
        '
        'contentorSalaDireita
        '
        Me.contentorSalaDireita.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorSalaDireita.Location = New System.Drawing.Point(887, 0)
        Me.contentorSalaDireita.Name = "contentorSalaDireita"
        Me.contentorSalaDireita.Size = New System.Drawing.Size(92, 448)
        Me.contentorSalaDireita.TabIndex = 2
        '
        'contentorSalaEsquerda
        '
        Me.contentorSalaEsquerda.Controls.Add(Me.TreeView1)
        Me.contentorSalaEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.contentorSalaEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.contentorSalaEsquerda.Name = "contentorSalaEsquerda"
        Me.contentorSalaEsquerda.Size = New System.Drawing.Size(317, 448)
        Me.contentorSalaEsquerda.TabIndex = 1
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(317, 448)
        Me.TreeView1.TabIndex = 1
        '
        'contentorRodapeGeral
        '
        Me.contentorRodapeGeral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.contentorRodapeGeral.Location = New System.Drawing.Point(0, 499)
        Me.contentorRodapeGeral.Name = "contentorRodapeGeral"
        Me.contentorRodapeGeral.Size = New System.Drawing.Size(979, 30)
        Me.contentorRodapeGeral.TabIndex = 1
        '
        'contentorTopoGeral
        '
        Me.contentorTopoGeral.Controls.Add(Me.legendaContaVisada)
        Me.contentorTopoGeral.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorTopoGeral.Location = New System.Drawing.Point(0, 0)
        Me.contentorTopoGeral.Name = "contentorTopoGeral"
        Me.contentorTopoGeral.Size = New System.Drawing.Size(979, 51)
        Me.contentorTopoGeral.TabIndex = 0
        '
        'legendaContaVisada
        '
        Me.legendaContaVisada.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaContaVisada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaContaVisada.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaContaVisada.ForeColor = System.Drawing.Color.Blue
        Me.legendaContaVisada.Location = New System.Drawing.Point(0, 0)
        Me.legendaContaVisada.Name = "legendaContaVisada"
        Me.legendaContaVisada.Size = New System.Drawing.Size(979, 51)
        Me.legendaContaVisada.TabIndex = 2
        Me.legendaContaVisada.Text = "Label1"
        Me.legendaContaVisada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmPGCFinanceiros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(979, 529)
        Me.Controls.Add(Me.ContentorGeral)
        Me.Name = "FrmPGCFinanceiros"
        Me.Text = "FrmPGCFinanceiros"
        Me.ContentorGeral.ResumeLayout(False)
        Me.contentorSalaGeral.ResumeLayout(False)
        Me.contentorSalaEsquerda.ResumeLayout(False)
        Me.contentorTopoGeral.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContentorGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaCentral As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaDireita As System.Windows.Forms.Panel
    Friend WithEvents contentorSalaEsquerda As System.Windows.Forms.Panel
    Friend WithEvents contentorRodapeGeral As System.Windows.Forms.Panel
    Friend WithEvents contentorTopoGeral As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents legendaContaVisada As System.Windows.Forms.Label
End Class
