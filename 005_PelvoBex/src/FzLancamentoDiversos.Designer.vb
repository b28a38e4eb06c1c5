<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FzLancamentoDiversos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FzLancamentoDiversos))
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.grupoA = New System.Windows.Forms.GroupBox()
        Me.panelA = New System.Windows.Forms.Panel()
        Me.legendaOperacaoA = New System.Windows.Forms.Label()
        Me.legandaContaA = New System.Windows.Forms.RichTextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.textoCreditoA = New System.Windows.Forms.RichTextBox()
        Me.legendaNomeA = New System.Windows.Forms.Label()
        Me.textoDebitoA = New System.Windows.Forms.RichTextBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.grupoD = New System.Windows.Forms.GroupBox()
        Me.panelD = New System.Windows.Forms.Panel()
        Me.legendaOperacaoD = New System.Windows.Forms.Label()
        Me.legandaContaD = New System.Windows.Forms.RichTextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.textoCreditoD = New System.Windows.Forms.RichTextBox()
        Me.legendaNomeD = New System.Windows.Forms.Label()
        Me.textoDebitoD = New System.Windows.Forms.RichTextBox()
        Me.grupoB = New System.Windows.Forms.GroupBox()
        Me.panelB = New System.Windows.Forms.Panel()
        Me.legendaOperacaoB = New System.Windows.Forms.Label()
        Me.legandaContaB = New System.Windows.Forms.RichTextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.textoCreditoB = New System.Windows.Forms.RichTextBox()
        Me.legendaNomeB = New System.Windows.Forms.Label()
        Me.textoDebitoB = New System.Windows.Forms.RichTextBox()
        Me.grupoC = New System.Windows.Forms.GroupBox()
        Me.panelC = New System.Windows.Forms.Panel()
        Me.legendaOperacaoC = New System.Windows.Forms.Label()
        Me.legandaContaC = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.textoCreditoC = New System.Windows.Forms.RichTextBox()
        Me.legendaNomeC = New System.Windows.Forms.Label()
        Me.textoDebitoC = New System.Windows.Forms.RichTextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.textoHistorico = New System.Windows.Forms.RichTextBox()
        Me.GroupBox5.SuspendLayout()
        Me.grupoA.SuspendLayout()
        Me.panelA.SuspendLayout()
        Me.grupoD.SuspendLayout()
        Me.panelD.SuspendLayout()
        Me.grupoB.SuspendLayout()
        Me.panelB.SuspendLayout()
        Me.grupoC.SuspendLayout()
        Me.panelC.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button18
        '
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Modern No. 20", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Red
        Me.Button18.Location = New System.Drawing.Point(453, 493)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(97, 52)
        Me.Button18.TabIndex = 303
        Me.Button18.Text = "Cancelar"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 467)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(266, 21)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = "Histórico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.GroupBox5.Controls.Add(Me.Button17)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Controls.Add(Me.Button15)
        Me.GroupBox5.Controls.Add(Me.Button12)
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.grupoA)
        Me.GroupBox5.Controls.Add(Me.Button11)
        Me.GroupBox5.Controls.Add(Me.Button10)
        Me.GroupBox5.Controls.Add(Me.grupoD)
        Me.GroupBox5.Controls.Add(Me.grupoB)
        Me.GroupBox5.Controls.Add(Me.grupoC)
        Me.GroupBox5.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(26, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(862, 448)
        Me.GroupBox5.TabIndex = 302
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Descrição das contas"
        '
        'Button16
        '
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(361, 413)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(31, 26)
        Me.Button16.TabIndex = 302
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(324, 413)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(31, 26)
        Me.Button17.TabIndex = 301
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(54, 413)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(31, 26)
        Me.Button14.TabIndex = 300
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(17, 413)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(31, 26)
        Me.Button15.TabIndex = 299
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(505, 185)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(31, 26)
        Me.Button12.TabIndex = 298
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(468, 185)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(31, 26)
        Me.Button13.TabIndex = 297
        Me.Button13.UseVisualStyleBackColor = True
        '
        'grupoA
        '
        Me.grupoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grupoA.Controls.Add(Me.panelA)
        Me.grupoA.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoA.Location = New System.Drawing.Point(11, 19)
        Me.grupoA.Name = "grupoA"
        Me.grupoA.Size = New System.Drawing.Size(426, 160)
        Me.grupoA.TabIndex = 293
        Me.grupoA.TabStop = False
        Me.grupoA.Text = "Conta A"
        '
        'panelA
        '
        Me.panelA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelA.Controls.Add(Me.legendaOperacaoA)
        Me.panelA.Controls.Add(Me.legandaContaA)
        Me.panelA.Controls.Add(Me.Button4)
        Me.panelA.Controls.Add(Me.Button2)
        Me.panelA.Controls.Add(Me.textoCreditoA)
        Me.panelA.Controls.Add(Me.legendaNomeA)
        Me.panelA.Controls.Add(Me.textoDebitoA)
        Me.panelA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelA.Location = New System.Drawing.Point(3, 22)
        Me.panelA.Name = "panelA"
        Me.panelA.Size = New System.Drawing.Size(420, 135)
        Me.panelA.TabIndex = 287
        '
        'legendaOperacaoA
        '
        Me.legendaOperacaoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaOperacaoA.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaOperacaoA.Location = New System.Drawing.Point(6, 110)
        Me.legendaOperacaoA.Name = "legendaOperacaoA"
        Me.legendaOperacaoA.Size = New System.Drawing.Size(266, 18)
        Me.legendaOperacaoA.TabIndex = 288
        Me.legendaOperacaoA.Text = "Débito"
        Me.legendaOperacaoA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legandaContaA
        '
        Me.legandaContaA.BackColor = System.Drawing.Color.Honeydew
        Me.legandaContaA.Enabled = False
        Me.legandaContaA.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legandaContaA.Location = New System.Drawing.Point(6, 10)
        Me.legandaContaA.Name = "legandaContaA"
        Me.legandaContaA.Size = New System.Drawing.Size(369, 26)
        Me.legandaContaA.TabIndex = 287
        Me.legandaContaA.Text = "Vazio"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(194, 70)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 26)
        Me.Button4.TabIndex = 286
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(381, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 26)
        Me.Button2.TabIndex = 271
        Me.Button2.UseVisualStyleBackColor = True
        '
        'textoCreditoA
        '
        Me.textoCreditoA.Enabled = False
        Me.textoCreditoA.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCreditoA.Location = New System.Drawing.Point(319, 70)
        Me.textoCreditoA.Name = "textoCreditoA"
        Me.textoCreditoA.Size = New System.Drawing.Size(93, 30)
        Me.textoCreditoA.TabIndex = 285
        Me.textoCreditoA.Text = "0"
        '
        'legendaNomeA
        '
        Me.legendaNomeA.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaNomeA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeA.Location = New System.Drawing.Point(3, 39)
        Me.legendaNomeA.Name = "legendaNomeA"
        Me.legendaNomeA.Size = New System.Drawing.Size(409, 26)
        Me.legendaNomeA.TabIndex = 283
        Me.legendaNomeA.Text = "NOME DA CONTA"
        Me.legendaNomeA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDebitoA
        '
        Me.textoDebitoA.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDebitoA.Location = New System.Drawing.Point(6, 70)
        Me.textoDebitoA.Name = "textoDebitoA"
        Me.textoDebitoA.Size = New System.Drawing.Size(93, 30)
        Me.textoDebitoA.TabIndex = 284
        Me.textoDebitoA.Text = "0"
        '
        'Button11
        '
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(51, 185)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(31, 26)
        Me.Button11.TabIndex = 292
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(14, 185)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(31, 26)
        Me.Button10.TabIndex = 288
        Me.Button10.UseVisualStyleBackColor = True
        '
        'grupoD
        '
        Me.grupoD.BackColor = System.Drawing.Color.LavenderBlush
        Me.grupoD.Controls.Add(Me.panelD)
        Me.grupoD.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoD.Location = New System.Drawing.Point(468, 242)
        Me.grupoD.Name = "grupoD"
        Me.grupoD.Size = New System.Drawing.Size(384, 165)
        Me.grupoD.TabIndex = 296
        Me.grupoD.TabStop = False
        Me.grupoD.Text = "Conta D"
        '
        'panelD
        '
        Me.panelD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelD.Controls.Add(Me.legendaOperacaoD)
        Me.panelD.Controls.Add(Me.legandaContaD)
        Me.panelD.Controls.Add(Me.Button8)
        Me.panelD.Controls.Add(Me.Button9)
        Me.panelD.Controls.Add(Me.textoCreditoD)
        Me.panelD.Controls.Add(Me.legendaNomeD)
        Me.panelD.Controls.Add(Me.textoDebitoD)
        Me.panelD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelD.Location = New System.Drawing.Point(3, 22)
        Me.panelD.Name = "panelD"
        Me.panelD.Size = New System.Drawing.Size(378, 140)
        Me.panelD.TabIndex = 291
        '
        'legendaOperacaoD
        '
        Me.legendaOperacaoD.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaOperacaoD.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaOperacaoD.Location = New System.Drawing.Point(3, 115)
        Me.legendaOperacaoD.Name = "legendaOperacaoD"
        Me.legendaOperacaoD.Size = New System.Drawing.Size(368, 18)
        Me.legendaOperacaoD.TabIndex = 289
        Me.legendaOperacaoD.Text = "Débito"
        Me.legendaOperacaoD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legandaContaD
        '
        Me.legandaContaD.BackColor = System.Drawing.Color.Honeydew
        Me.legandaContaD.Enabled = False
        Me.legandaContaD.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legandaContaD.Location = New System.Drawing.Point(6, 10)
        Me.legandaContaD.Name = "legandaContaD"
        Me.legandaContaD.Size = New System.Drawing.Size(328, 26)
        Me.legandaContaD.TabIndex = 287
        Me.legandaContaD.Text = "Vazio"
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(180, 70)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(31, 26)
        Me.Button8.TabIndex = 286
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(340, 10)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(31, 26)
        Me.Button9.TabIndex = 271
        Me.Button9.UseVisualStyleBackColor = True
        '
        'textoCreditoD
        '
        Me.textoCreditoD.Enabled = False
        Me.textoCreditoD.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCreditoD.Location = New System.Drawing.Point(278, 67)
        Me.textoCreditoD.Name = "textoCreditoD"
        Me.textoCreditoD.Size = New System.Drawing.Size(93, 30)
        Me.textoCreditoD.TabIndex = 285
        Me.textoCreditoD.Text = "0"
        '
        'legendaNomeD
        '
        Me.legendaNomeD.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaNomeD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeD.Location = New System.Drawing.Point(3, 39)
        Me.legendaNomeD.Name = "legendaNomeD"
        Me.legendaNomeD.Size = New System.Drawing.Size(368, 26)
        Me.legendaNomeD.TabIndex = 283
        Me.legendaNomeD.Text = "NOME DA CONTA"
        Me.legendaNomeD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDebitoD
        '
        Me.textoDebitoD.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDebitoD.Location = New System.Drawing.Point(6, 70)
        Me.textoDebitoD.Name = "textoDebitoD"
        Me.textoDebitoD.Size = New System.Drawing.Size(93, 30)
        Me.textoDebitoD.TabIndex = 284
        Me.textoDebitoD.Text = "0"
        '
        'grupoB
        '
        Me.grupoB.BackColor = System.Drawing.Color.AntiqueWhite
        Me.grupoB.Controls.Add(Me.panelB)
        Me.grupoB.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoB.Location = New System.Drawing.Point(465, 19)
        Me.grupoB.Name = "grupoB"
        Me.grupoB.Size = New System.Drawing.Size(390, 160)
        Me.grupoB.TabIndex = 295
        Me.grupoB.TabStop = False
        Me.grupoB.Text = "Conta B"
        '
        'panelB
        '
        Me.panelB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelB.Controls.Add(Me.legendaOperacaoB)
        Me.panelB.Controls.Add(Me.legandaContaB)
        Me.panelB.Controls.Add(Me.Button6)
        Me.panelB.Controls.Add(Me.Button7)
        Me.panelB.Controls.Add(Me.textoCreditoB)
        Me.panelB.Controls.Add(Me.legendaNomeB)
        Me.panelB.Controls.Add(Me.textoDebitoB)
        Me.panelB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelB.Location = New System.Drawing.Point(3, 22)
        Me.panelB.Name = "panelB"
        Me.panelB.Size = New System.Drawing.Size(384, 135)
        Me.panelB.TabIndex = 289
        '
        'legendaOperacaoB
        '
        Me.legendaOperacaoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaOperacaoB.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaOperacaoB.Location = New System.Drawing.Point(5, 110)
        Me.legendaOperacaoB.Name = "legendaOperacaoB"
        Me.legendaOperacaoB.Size = New System.Drawing.Size(266, 18)
        Me.legendaOperacaoB.TabIndex = 289
        Me.legendaOperacaoB.Text = "Débito"
        Me.legendaOperacaoB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legandaContaB
        '
        Me.legandaContaB.BackColor = System.Drawing.Color.Honeydew
        Me.legandaContaB.Enabled = False
        Me.legandaContaB.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legandaContaB.Location = New System.Drawing.Point(6, 10)
        Me.legandaContaB.Name = "legandaContaB"
        Me.legandaContaB.Size = New System.Drawing.Size(334, 26)
        Me.legandaContaB.TabIndex = 287
        Me.legandaContaB.Text = "Vazio"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(183, 74)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(31, 26)
        Me.Button6.TabIndex = 286
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(346, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(31, 26)
        Me.Button7.TabIndex = 271
        Me.Button7.UseVisualStyleBackColor = True
        '
        'textoCreditoB
        '
        Me.textoCreditoB.Enabled = False
        Me.textoCreditoB.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCreditoB.Location = New System.Drawing.Point(284, 68)
        Me.textoCreditoB.Name = "textoCreditoB"
        Me.textoCreditoB.Size = New System.Drawing.Size(93, 30)
        Me.textoCreditoB.TabIndex = 285
        Me.textoCreditoB.Text = "0"
        '
        'legendaNomeB
        '
        Me.legendaNomeB.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaNomeB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeB.Location = New System.Drawing.Point(3, 39)
        Me.legendaNomeB.Name = "legendaNomeB"
        Me.legendaNomeB.Size = New System.Drawing.Size(374, 26)
        Me.legendaNomeB.TabIndex = 283
        Me.legendaNomeB.Text = "NOME DA CONTA"
        Me.legendaNomeB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDebitoB
        '
        Me.textoDebitoB.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDebitoB.Location = New System.Drawing.Point(6, 70)
        Me.textoDebitoB.Name = "textoDebitoB"
        Me.textoDebitoB.Size = New System.Drawing.Size(93, 30)
        Me.textoDebitoB.TabIndex = 284
        Me.textoDebitoB.Text = "0"
        '
        'grupoC
        '
        Me.grupoC.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.grupoC.Controls.Add(Me.panelC)
        Me.grupoC.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoC.Location = New System.Drawing.Point(14, 243)
        Me.grupoC.Name = "grupoC"
        Me.grupoC.Size = New System.Drawing.Size(423, 167)
        Me.grupoC.TabIndex = 294
        Me.grupoC.TabStop = False
        Me.grupoC.Text = "Conta C"
        '
        'panelC
        '
        Me.panelC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelC.Controls.Add(Me.legendaOperacaoC)
        Me.panelC.Controls.Add(Me.legandaContaC)
        Me.panelC.Controls.Add(Me.Button1)
        Me.panelC.Controls.Add(Me.Button3)
        Me.panelC.Controls.Add(Me.textoCreditoC)
        Me.panelC.Controls.Add(Me.legendaNomeC)
        Me.panelC.Controls.Add(Me.textoDebitoC)
        Me.panelC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelC.Location = New System.Drawing.Point(3, 22)
        Me.panelC.Name = "panelC"
        Me.panelC.Size = New System.Drawing.Size(417, 142)
        Me.panelC.TabIndex = 290
        '
        'legendaOperacaoC
        '
        Me.legendaOperacaoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaOperacaoC.Font = New System.Drawing.Font("Californian FB", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaOperacaoC.Location = New System.Drawing.Point(3, 119)
        Me.legendaOperacaoC.Name = "legendaOperacaoC"
        Me.legendaOperacaoC.Size = New System.Drawing.Size(406, 18)
        Me.legendaOperacaoC.TabIndex = 289
        Me.legendaOperacaoC.Text = "Débito"
        Me.legendaOperacaoC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legandaContaC
        '
        Me.legandaContaC.BackColor = System.Drawing.Color.Honeydew
        Me.legandaContaC.Enabled = False
        Me.legandaContaC.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legandaContaC.Location = New System.Drawing.Point(6, 10)
        Me.legandaContaC.Name = "legandaContaC"
        Me.legandaContaC.Size = New System.Drawing.Size(366, 26)
        Me.legandaContaC.TabIndex = 287
        Me.legandaContaC.Text = "Vazio"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(182, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 26)
        Me.Button1.TabIndex = 286
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(378, 9)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(31, 26)
        Me.Button3.TabIndex = 271
        Me.Button3.UseVisualStyleBackColor = True
        '
        'textoCreditoC
        '
        Me.textoCreditoC.Enabled = False
        Me.textoCreditoC.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCreditoC.Location = New System.Drawing.Point(316, 68)
        Me.textoCreditoC.Name = "textoCreditoC"
        Me.textoCreditoC.Size = New System.Drawing.Size(93, 30)
        Me.textoCreditoC.TabIndex = 285
        Me.textoCreditoC.Text = "0"
        '
        'legendaNomeC
        '
        Me.legendaNomeC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaNomeC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeC.Location = New System.Drawing.Point(3, 39)
        Me.legendaNomeC.Name = "legendaNomeC"
        Me.legendaNomeC.Size = New System.Drawing.Size(406, 26)
        Me.legendaNomeC.TabIndex = 283
        Me.legendaNomeC.Text = "NOME DA CONTA"
        Me.legendaNomeC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDebitoC
        '
        Me.textoDebitoC.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDebitoC.Location = New System.Drawing.Point(6, 70)
        Me.textoDebitoC.Name = "textoDebitoC"
        Me.textoDebitoC.Size = New System.Drawing.Size(93, 30)
        Me.textoDebitoC.TabIndex = 284
        Me.textoDebitoC.Text = "0"
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Modern No. 20", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(556, 493)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(97, 52)
        Me.Button5.TabIndex = 300
        Me.Button5.Text = "Lançar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'textoHistorico
        '
        Me.textoHistorico.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoHistorico.Location = New System.Drawing.Point(31, 493)
        Me.textoHistorico.Name = "textoHistorico"
        Me.textoHistorico.Size = New System.Drawing.Size(400, 52)
        Me.textoHistorico.TabIndex = 299
        Me.textoHistorico.Text = "ok"
        '
        'FzLancamentoDiversos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.textoHistorico)
        Me.Name = "FzLancamentoDiversos"
        Me.Size = New System.Drawing.Size(1109, 606)
        Me.GroupBox5.ResumeLayout(False)
        Me.grupoA.ResumeLayout(False)
        Me.panelA.ResumeLayout(False)
        Me.grupoD.ResumeLayout(False)
        Me.panelD.ResumeLayout(False)
        Me.grupoB.ResumeLayout(False)
        Me.panelB.ResumeLayout(False)
        Me.grupoC.ResumeLayout(False)
        Me.panelC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents grupoA As System.Windows.Forms.GroupBox
    Friend WithEvents panelA As System.Windows.Forms.Panel
    Friend WithEvents legendaOperacaoA As System.Windows.Forms.Label
    Friend WithEvents legandaContaA As System.Windows.Forms.RichTextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents textoCreditoA As System.Windows.Forms.RichTextBox
    Friend WithEvents legendaNomeA As System.Windows.Forms.Label
    Friend WithEvents textoDebitoA As System.Windows.Forms.RichTextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents grupoD As System.Windows.Forms.GroupBox
    Friend WithEvents panelD As System.Windows.Forms.Panel
    Friend WithEvents legendaOperacaoD As System.Windows.Forms.Label
    Friend WithEvents legandaContaD As System.Windows.Forms.RichTextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents textoCreditoD As System.Windows.Forms.RichTextBox
    Friend WithEvents legendaNomeD As System.Windows.Forms.Label
    Friend WithEvents textoDebitoD As System.Windows.Forms.RichTextBox
    Friend WithEvents grupoB As System.Windows.Forms.GroupBox
    Friend WithEvents panelB As System.Windows.Forms.Panel
    Friend WithEvents legendaOperacaoB As System.Windows.Forms.Label
    Friend WithEvents legandaContaB As System.Windows.Forms.RichTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents textoCreditoB As System.Windows.Forms.RichTextBox
    Friend WithEvents legendaNomeB As System.Windows.Forms.Label
    Friend WithEvents textoDebitoB As System.Windows.Forms.RichTextBox
    Friend WithEvents grupoC As System.Windows.Forms.GroupBox
    Friend WithEvents panelC As System.Windows.Forms.Panel
    Friend WithEvents legendaOperacaoC As System.Windows.Forms.Label
    Friend WithEvents legandaContaC As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents textoCreditoC As System.Windows.Forms.RichTextBox
    Friend WithEvents legendaNomeC As System.Windows.Forms.Label
    Friend WithEvents textoDebitoC As System.Windows.Forms.RichTextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents textoHistorico As System.Windows.Forms.RichTextBox

End Class
