<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000_teste_MAM_VI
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
        Me.botaoEntrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'botaoEntrar
        '
        Me.botaoEntrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoEntrar.Font = New System.Drawing.Font("Trebuchet MS", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoEntrar.Location = New System.Drawing.Point(103, 84)
        Me.botaoEntrar.Name = "botaoEntrar"
        Me.botaoEntrar.Size = New System.Drawing.Size(396, 183)
        Me.botaoEntrar.TabIndex = 0
        Me.botaoEntrar.Text = "Entrar"
        Me.botaoEntrar.UseVisualStyleBackColor = True
        '
        'F00Login_de_Teste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 382)
        Me.Controls.Add(Me.botaoEntrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F00Login_de_Teste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FLogin_de_Teste"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents botaoEntrar As System.Windows.Forms.Button
End Class
