<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzEstatisticaCcEstados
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.graficoResultado = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.selectorPiramide = New System.Windows.Forms.RadioButton()
        Me.selectorFUnil = New System.Windows.Forms.RadioButton()
        Me.selectorCirculo1 = New System.Windows.Forms.RadioButton()
        Me.selectoroHorizontal = New System.Windows.Forms.RadioButton()
        Me.selectorVertical1 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTopBairro = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoFim = New System.Windows.Forms.DateTimePicker()
        Me.textoInicio = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.selectorPorCidades = New System.Windows.Forms.RadioButton()
        Me.selectorPorEstados = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.graficoResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.textoTopBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(909, 525)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 37)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(909, 443)
        Me.Panel4.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.graficoResultado)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(84, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(639, 443)
        Me.Panel7.TabIndex = 3
        '
        'graficoResultado
        '
        ChartArea1.Name = "ChartArea1"
        Me.graficoResultado.ChartAreas.Add(ChartArea1)
        Me.graficoResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.graficoResultado.Legends.Add(Legend1)
        Me.graficoResultado.Location = New System.Drawing.Point(0, 0)
        Me.graficoResultado.Name = "graficoResultado"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Resultados"
        Series1.YValuesPerPoint = 6
        Me.graficoResultado.Series.Add(Series1)
        Me.graficoResultado.Size = New System.Drawing.Size(639, 443)
        Me.graficoResultado.TabIndex = 0
        Me.graficoResultado.Text = "Chart1"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.selectorPiramide)
        Me.Panel6.Controls.Add(Me.selectorFUnil)
        Me.Panel6.Controls.Add(Me.selectorCirculo1)
        Me.Panel6.Controls.Add(Me.selectoroHorizontal)
        Me.Panel6.Controls.Add(Me.selectorVertical1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(723, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(186, 443)
        Me.Panel6.TabIndex = 2
        '
        'selectorPiramide
        '
        Me.selectorPiramide.BackColor = System.Drawing.Color.Transparent
        Me.selectorPiramide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectorPiramide.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPiramide.Location = New System.Drawing.Point(16, 219)
        Me.selectorPiramide.Name = "selectorPiramide"
        Me.selectorPiramide.Size = New System.Drawing.Size(156, 28)
        Me.selectorPiramide.TabIndex = 16
        Me.selectorPiramide.TabStop = True
        Me.selectorPiramide.Text = "Pirâmide"
        Me.selectorPiramide.UseVisualStyleBackColor = False
        '
        'selectorFUnil
        '
        Me.selectorFUnil.BackColor = System.Drawing.Color.Transparent
        Me.selectorFUnil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectorFUnil.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorFUnil.Location = New System.Drawing.Point(16, 185)
        Me.selectorFUnil.Name = "selectorFUnil"
        Me.selectorFUnil.Size = New System.Drawing.Size(156, 28)
        Me.selectorFUnil.TabIndex = 15
        Me.selectorFUnil.TabStop = True
        Me.selectorFUnil.Text = "Funil"
        Me.selectorFUnil.UseVisualStyleBackColor = False
        '
        'selectorCirculo1
        '
        Me.selectorCirculo1.BackColor = System.Drawing.Color.Transparent
        Me.selectorCirculo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectorCirculo1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorCirculo1.Location = New System.Drawing.Point(16, 117)
        Me.selectorCirculo1.Name = "selectorCirculo1"
        Me.selectorCirculo1.Size = New System.Drawing.Size(156, 28)
        Me.selectorCirculo1.TabIndex = 14
        Me.selectorCirculo1.TabStop = True
        Me.selectorCirculo1.Text = "Círculo"
        Me.selectorCirculo1.UseVisualStyleBackColor = False
        '
        'selectoroHorizontal
        '
        Me.selectoroHorizontal.BackColor = System.Drawing.Color.Transparent
        Me.selectoroHorizontal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectoroHorizontal.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectoroHorizontal.Location = New System.Drawing.Point(16, 151)
        Me.selectoroHorizontal.Name = "selectoroHorizontal"
        Me.selectoroHorizontal.Size = New System.Drawing.Size(156, 28)
        Me.selectoroHorizontal.TabIndex = 13
        Me.selectoroHorizontal.TabStop = True
        Me.selectoroHorizontal.Text = "Horizontal"
        Me.selectoroHorizontal.UseVisualStyleBackColor = False
        '
        'selectorVertical1
        '
        Me.selectorVertical1.BackColor = System.Drawing.Color.Transparent
        Me.selectorVertical1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectorVertical1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorVertical1.Location = New System.Drawing.Point(16, 83)
        Me.selectorVertical1.Name = "selectorVertical1"
        Me.selectorVertical1.Size = New System.Drawing.Size(156, 28)
        Me.selectorVertical1.TabIndex = 12
        Me.selectorVertical1.TabStop = True
        Me.selectorVertical1.Text = "Padrão"
        Me.selectorVertical1.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(84, 443)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.textoTopBairro)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.textoFim)
        Me.Panel3.Controls.Add(Me.textoInicio)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 480)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(909, 45)
        Me.Panel3.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(668, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Bairros"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(531, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Mostrar:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTopBairro
        '
        Me.textoTopBairro.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTopBairro.Location = New System.Drawing.Point(607, 10)
        Me.textoTopBairro.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.textoTopBairro.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.textoTopBairro.Name = "textoTopBairro"
        Me.textoTopBairro.Size = New System.Drawing.Size(55, 23)
        Me.textoTopBairro.TabIndex = 15
        Me.textoTopBairro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.textoTopBairro.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(202, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 23)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Fim:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 23)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Início:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoFim
        '
        Me.textoFim.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoFim.Location = New System.Drawing.Point(263, 6)
        Me.textoFim.Name = "textoFim"
        Me.textoFim.Size = New System.Drawing.Size(109, 23)
        Me.textoFim.TabIndex = 12
        '
        'textoInicio
        '
        Me.textoInicio.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoInicio.Location = New System.Drawing.Point(76, 8)
        Me.textoInicio.Name = "textoInicio"
        Me.textoInicio.Size = New System.Drawing.Size(109, 23)
        Me.textoInicio.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.selectorPorCidades)
        Me.Panel2.Controls.Add(Me.selectorPorEstados)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(909, 37)
        Me.Panel2.TabIndex = 0
        '
        'selectorPorCidades
        '
        Me.selectorPorCidades.BackColor = System.Drawing.Color.Transparent
        Me.selectorPorCidades.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPorCidades.ForeColor = System.Drawing.Color.Blue
        Me.selectorPorCidades.Location = New System.Drawing.Point(192, 6)
        Me.selectorPorCidades.Name = "selectorPorCidades"
        Me.selectorPorCidades.Size = New System.Drawing.Size(149, 24)
        Me.selectorPorCidades.TabIndex = 1
        Me.selectorPorCidades.Text = "Por CIDADES"
        Me.selectorPorCidades.UseVisualStyleBackColor = False
        '
        'selectorPorEstados
        '
        Me.selectorPorEstados.BackColor = System.Drawing.Color.Transparent
        Me.selectorPorEstados.Checked = True
        Me.selectorPorEstados.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorPorEstados.ForeColor = System.Drawing.Color.Blue
        Me.selectorPorEstados.Location = New System.Drawing.Point(18, 6)
        Me.selectorPorEstados.Name = "selectorPorEstados"
        Me.selectorPorEstados.Size = New System.Drawing.Size(149, 24)
        Me.selectorPorEstados.TabIndex = 0
        Me.selectorPorEstados.TabStop = True
        Me.selectorPorEstados.Text = "Por STATUS"
        Me.selectorPorEstados.UseVisualStyleBackColor = False
        '
        'FzEstatisticaCcEstados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FzEstatisticaCcEstados"
        Me.Size = New System.Drawing.Size(909, 525)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.graficoResultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.textoTopBairro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents graficoResultado As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTopBairro As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoInicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents selectorPiramide As System.Windows.Forms.RadioButton
    Friend WithEvents selectorFUnil As System.Windows.Forms.RadioButton
    Friend WithEvents selectorCirculo1 As System.Windows.Forms.RadioButton
    Friend WithEvents selectoroHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents selectorVertical1 As System.Windows.Forms.RadioButton
    Friend WithEvents selectorPorCidades As System.Windows.Forms.RadioButton
    Friend WithEvents selectorPorEstados As System.Windows.Forms.RadioButton

End Class
