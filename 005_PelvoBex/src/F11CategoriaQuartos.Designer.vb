<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F11CategoriaQuartos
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoCustoMercadoriaHora = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoNumeroQuartos = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoNumeroCamas = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoComentario = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoCodigoQuarto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoNumeracao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoPrecoDia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoPrecoHora = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoDesignacao = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoCustoMercadoriaDia = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(400, 335)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(269, 25)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Custo da mercadoria/Hora:"
        '
        'textoCustoMercadoriaHora
        '
        Me.textoCustoMercadoriaHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCustoMercadoriaHora.Location = New System.Drawing.Point(675, 329)
        Me.textoCustoMercadoriaHora.Name = "textoCustoMercadoriaHora"
        Me.textoCustoMercadoriaHora.Size = New System.Drawing.Size(186, 31)
        Me.textoCustoMercadoriaHora.TabIndex = 56
        Me.textoCustoMercadoriaHora.Text = "2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(65, 372)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 25)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Nº de quartos"
        '
        'textoNumeroQuartos
        '
        Me.textoNumeroQuartos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroQuartos.Location = New System.Drawing.Point(227, 372)
        Me.textoNumeroQuartos.Name = "textoNumeroQuartos"
        Me.textoNumeroQuartos.Size = New System.Drawing.Size(162, 31)
        Me.textoNumeroQuartos.TabIndex = 54
        Me.textoNumeroQuartos.Text = "1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(263, 163)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(126, 39)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "Actualizar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 1)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(869, 137)
        Me.DataGridView1.TabIndex = 52
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(400, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 25)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Nº de camas:"
        '
        'textoNumeroCamas
        '
        Me.textoNumeroCamas.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroCamas.Location = New System.Drawing.Point(550, 288)
        Me.textoNumeroCamas.Name = "textoNumeroCamas"
        Me.textoNumeroCamas.Size = New System.Drawing.Size(311, 31)
        Me.textoNumeroCamas.TabIndex = 50
        Me.textoNumeroCamas.Text = "2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(412, 251)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 25)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Comentário:"
        '
        'textoComentario
        '
        Me.textoComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoComentario.Location = New System.Drawing.Point(550, 251)
        Me.textoComentario.Name = "textoComentario"
        Me.textoComentario.Size = New System.Drawing.Size(311, 31)
        Me.textoComentario.TabIndex = 48
        Me.textoComentario.Text = "comentário"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(65, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 25)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Côdigo:"
        '
        'textoCodigoQuarto
        '
        Me.textoCodigoQuarto.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoQuarto.Location = New System.Drawing.Point(203, 286)
        Me.textoCodigoQuarto.Name = "textoCodigoQuarto"
        Me.textoCodigoQuarto.Size = New System.Drawing.Size(186, 31)
        Me.textoCodigoQuarto.TabIndex = 46
        Me.textoCodigoQuarto.Text = "01"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(65, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 25)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Numeracao:"
        '
        'textoNumeracao
        '
        Me.textoNumeracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeracao.Location = New System.Drawing.Point(203, 239)
        Me.textoNumeracao.Name = "textoNumeracao"
        Me.textoNumeracao.Size = New System.Drawing.Size(186, 31)
        Me.textoNumeracao.TabIndex = 44
        Me.textoNumeracao.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(412, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 25)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "PecoDia:"
        '
        'textoPrecoDia
        '
        Me.textoPrecoDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoDia.Location = New System.Drawing.Point(550, 214)
        Me.textoPrecoDia.Name = "textoPrecoDia"
        Me.textoPrecoDia.Size = New System.Drawing.Size(311, 31)
        Me.textoPrecoDia.TabIndex = 42
        Me.textoPrecoDia.Text = "500"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(412, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 25)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "PecoHora:"
        '
        'textoPrecoHora
        '
        Me.textoPrecoHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoHora.Location = New System.Drawing.Point(550, 164)
        Me.textoPrecoHora.Name = "textoPrecoHora"
        Me.textoPrecoHora.Size = New System.Drawing.Size(311, 31)
        Me.textoPrecoHora.TabIndex = 40
        Me.textoPrecoHora.Text = "100"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 332)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 25)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Designação:"
        '
        'textoDesignacao
        '
        Me.textoDesignacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDesignacao.Location = New System.Drawing.Point(203, 332)
        Me.textoDesignacao.Name = "textoDesignacao"
        Me.textoDesignacao.Size = New System.Drawing.Size(186, 31)
        Me.textoDesignacao.TabIndex = 38
        Me.textoDesignacao.Text = "Switch"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(108, 163)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 39)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Adicionar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(400, 375)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(252, 25)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Custo da mercadoria/dia:"
        '
        'textoCustoMercadoriaDia
        '
        Me.textoCustoMercadoriaDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCustoMercadoriaDia.Location = New System.Drawing.Point(675, 372)
        Me.textoCustoMercadoriaDia.Name = "textoCustoMercadoriaDia"
        Me.textoCustoMercadoriaDia.Size = New System.Drawing.Size(186, 31)
        Me.textoCustoMercadoriaDia.TabIndex = 58
        Me.textoCustoMercadoriaDia.Text = "2"
        '
        'F11CategoriaQuartos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 439)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.textoCustoMercadoriaDia)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.textoCustoMercadoriaHora)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.textoNumeroQuartos)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoNumeroCamas)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.textoComentario)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoCodigoQuarto)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoNumeracao)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoPrecoDia)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoPrecoHora)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoDesignacao)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Hospedaria_Categoria_Quartos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_Hospedaria_Categoria_Quartos"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoCustoMercadoriaHora As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroQuartos As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroCamas As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoComentario As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoCodigoQuarto As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoNumeracao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoPrecoDia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoPrecoHora As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoCustoMercadoriaDia As System.Windows.Forms.TextBox
End Class
