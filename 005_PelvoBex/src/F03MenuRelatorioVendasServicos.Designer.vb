<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F03MenuRelatorioVendasServicos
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.selectorTipo = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboTempo = New System.Windows.Forms.ComboBox()
        Me.textoAno2 = New System.Windows.Forms.ComboBox()
        Me.textoMes2 = New System.Windows.Forms.ComboBox()
        Me.textoDia2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoAno1 = New System.Windows.Forms.ComboBox()
        Me.textoMes1 = New System.Windows.Forms.ComboBox()
        Me.textoDia1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.selectorTipo)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.comboTempo)
        Me.Panel2.Controls.Add(Me.textoAno2)
        Me.Panel2.Controls.Add(Me.textoMes2)
        Me.Panel2.Controls.Add(Me.textoDia2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.textoAno1)
        Me.Panel2.Controls.Add(Me.textoMes1)
        Me.Panel2.Controls.Add(Me.textoDia1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(334, 207)
        Me.Panel2.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(20, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 31)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "Sair"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'selectorTipo
        '
        Me.selectorTipo.AutoSize = True
        Me.selectorTipo.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorTipo.Location = New System.Drawing.Point(20, 124)
        Me.selectorTipo.Name = "selectorTipo"
        Me.selectorTipo.Size = New System.Drawing.Size(128, 22)
        Me.selectorTipo.TabIndex = 14
        Me.selectorTipo.Text = "Mostrar detalhes"
        Me.selectorTipo.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 30)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Periodo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboTempo
        '
        Me.comboTempo.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTempo.FormattingEnabled = True
        Me.comboTempo.Items.AddRange(New Object() {"Hoje", "Um Dia", "Um Intervalo"})
        Me.comboTempo.Location = New System.Drawing.Point(113, 6)
        Me.comboTempo.Name = "comboTempo"
        Me.comboTempo.Size = New System.Drawing.Size(207, 32)
        Me.comboTempo.TabIndex = 12
        '
        'textoAno2
        '
        Me.textoAno2.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno2.FormattingEnabled = True
        Me.textoAno2.Items.AddRange(New Object() {"2016"})
        Me.textoAno2.Location = New System.Drawing.Point(240, 86)
        Me.textoAno2.Name = "textoAno2"
        Me.textoAno2.Size = New System.Drawing.Size(80, 32)
        Me.textoAno2.TabIndex = 11
        Me.textoAno2.Text = "2016"
        '
        'textoMes2
        '
        Me.textoMes2.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes2.FormattingEnabled = True
        Me.textoMes2.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.textoMes2.Location = New System.Drawing.Point(172, 86)
        Me.textoMes2.Name = "textoMes2"
        Me.textoMes2.Size = New System.Drawing.Size(53, 32)
        Me.textoMes2.TabIndex = 10
        '
        'textoDia2
        '
        Me.textoDia2.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia2.FormattingEnabled = True
        Me.textoDia2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia2.Location = New System.Drawing.Point(113, 86)
        Me.textoDia2.Name = "textoDia2"
        Me.textoDia2.Size = New System.Drawing.Size(53, 32)
        Me.textoDia2.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 30)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "à:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAno1
        '
        Me.textoAno1.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno1.FormattingEnabled = True
        Me.textoAno1.Items.AddRange(New Object() {"2016"})
        Me.textoAno1.Location = New System.Drawing.Point(240, 44)
        Me.textoAno1.Name = "textoAno1"
        Me.textoAno1.Size = New System.Drawing.Size(80, 32)
        Me.textoAno1.TabIndex = 7
        Me.textoAno1.Text = "2016"
        '
        'textoMes1
        '
        Me.textoMes1.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes1.FormattingEnabled = True
        Me.textoMes1.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.textoMes1.Location = New System.Drawing.Point(172, 44)
        Me.textoMes1.Name = "textoMes1"
        Me.textoMes1.Size = New System.Drawing.Size(53, 32)
        Me.textoMes1.TabIndex = 6
        Me.textoMes1.Text = "01"
        '
        'textoDia1
        '
        Me.textoDia1.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDia1.FormattingEnabled = True
        Me.textoDia1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.textoDia1.Location = New System.Drawing.Point(113, 45)
        Me.textoDia1.Name = "textoDia1"
        Me.textoDia1.Size = New System.Drawing.Size(53, 32)
        Me.textoDia1.TabIndex = 5
        Me.textoDia1.Text = "00"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = New System.Drawing.Font("Californian FB", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 30)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "De:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(118, 152)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 31)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Carregar relatório"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'F03MenuRelatorioVendasServicos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 207)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "F03MenuRelatorioVendasServicos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F03MenuRelatorioVendasServicos"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents selectorTipo As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboTempo As System.Windows.Forms.ComboBox
    Friend WithEvents textoAno2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes2 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoAno1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoMes1 As System.Windows.Forms.ComboBox
    Friend WithEvents textoDia1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
