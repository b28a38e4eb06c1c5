<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Camera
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Camera))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.botaoCapturaFoto = New System.Windows.Forms.Button()
        Me.QuadroFotoCamera = New System.Windows.Forms.PictureBox()
        CType(Me.QuadroFotoCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'botaoCapturaFoto
        '
        Me.botaoCapturaFoto.BackColor = System.Drawing.Color.White
        Me.botaoCapturaFoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.botaoCapturaFoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoCapturaFoto.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoCapturaFoto.ForeColor = System.Drawing.Color.Green
        Me.botaoCapturaFoto.Location = New System.Drawing.Point(0, 340)
        Me.botaoCapturaFoto.Name = "botaoCapturaFoto"
        Me.botaoCapturaFoto.Size = New System.Drawing.Size(426, 56)
        Me.botaoCapturaFoto.TabIndex = 197
        Me.botaoCapturaFoto.Text = "CAPTURAR"
        Me.botaoCapturaFoto.UseVisualStyleBackColor = False
        Me.botaoCapturaFoto.Visible = False
        '
        'QuadroFotoCamera
        '
        Me.QuadroFotoCamera.BackColor = System.Drawing.Color.Gray
        Me.QuadroFotoCamera.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.QuadroFotoCamera.Dock = System.Windows.Forms.DockStyle.Top
        Me.QuadroFotoCamera.Image = CType(resources.GetObject("QuadroFotoCamera.Image"), System.Drawing.Image)
        Me.QuadroFotoCamera.Location = New System.Drawing.Point(0, 0)
        Me.QuadroFotoCamera.Name = "QuadroFotoCamera"
        Me.QuadroFotoCamera.Size = New System.Drawing.Size(426, 340)
        Me.QuadroFotoCamera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.QuadroFotoCamera.TabIndex = 194
        Me.QuadroFotoCamera.TabStop = False
        Me.QuadroFotoCamera.Visible = False
        '
        'F_Camera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(426, 396)
        Me.Controls.Add(Me.botaoCapturaFoto)
        Me.Controls.Add(Me.QuadroFotoCamera)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Camera"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Captura de foto"
        CType(Me.QuadroFotoCamera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents botaoCapturaFoto As System.Windows.Forms.Button
    Friend WithEvents QuadroFotoCamera As System.Windows.Forms.PictureBox
End Class
