<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReciclagem2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReciclagem2))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Produtos")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Categorias de produtos")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sub-Categorias")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Super-Categorias")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Unidades de produtos")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("VENDAS", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Servíços")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipo de servíços")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Peças")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SERVÍÇOS", New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode8, TreeNode9})
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Clientes")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Fornecedores")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipo de Clientes")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipo de fornecedores")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TERCEIROS", New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode12, TreeNode13, TreeNode14})
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Candidatos")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipos de Subsídios")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Funcionários")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Categoria de funcionários")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Funções/Cargos")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipos de Deslocações")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("RECURSOS HUMANOS", New System.Windows.Forms.TreeNode() {TreeNode16, TreeNode17, TreeNode18, TreeNode19, TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Usuários")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipo de usuários")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tipos de Despesa/Receitas")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bancos")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ano económico")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Custos/Receitas")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Contas bancárias")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("DIVERSOS", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29})
        Me.ContentorCasa = New System.Windows.Forms.Panel()
        Me.ContentorSala = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContentorEsquerda = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ContentorCasa.SuspendLayout()
        Me.ContentorSala.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorEsquerda.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentorCasa
        '
        Me.ContentorCasa.Controls.Add(Me.ContentorSala)
        Me.ContentorCasa.Controls.Add(Me.ContentorEsquerda)
        Me.ContentorCasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCasa.Location = New System.Drawing.Point(0, 0)
        Me.ContentorCasa.Name = "ContentorCasa"
        Me.ContentorCasa.Size = New System.Drawing.Size(977, 381)
        Me.ContentorCasa.TabIndex = 4
        '
        'ContentorSala
        '
        Me.ContentorSala.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ContentorSala.Controls.Add(Me.PictureBox1)
        Me.ContentorSala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorSala.Location = New System.Drawing.Point(289, 0)
        Me.ContentorSala.Name = "ContentorSala"
        Me.ContentorSala.Size = New System.Drawing.Size(688, 381)
        Me.ContentorSala.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(684, 377)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ContentorEsquerda
        '
        Me.ContentorEsquerda.BackColor = System.Drawing.Color.White
        Me.ContentorEsquerda.Controls.Add(Me.TreeView1)
        Me.ContentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerda.Name = "ContentorEsquerda"
        Me.ContentorEsquerda.Size = New System.Drawing.Size(289, 381)
        Me.ContentorEsquerda.TabIndex = 5
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "subMenuProdutos"
        TreeNode1.Text = "Produtos"
        TreeNode2.Name = "subMenuCategoriaProdutos"
        TreeNode2.Text = "Categorias de produtos"
        TreeNode3.Name = "subMenuMicroCategoriaProdutos"
        TreeNode3.Text = "Sub-Categorias"
        TreeNode4.Name = "subMenuSuperCategoriaProdutos"
        TreeNode4.Text = "Super-Categorias"
        TreeNode5.Name = "subMenuUnidadeProdutos"
        TreeNode5.Text = "Unidades de produtos"
        TreeNode6.Name = "menuVendas"
        TreeNode6.Text = "VENDAS"
        TreeNode7.Name = "subMenuServicos"
        TreeNode7.Text = "Servíços"
        TreeNode8.Name = "subMenuCategoriaServico"
        TreeNode8.Text = "Tipo de servíços"
        TreeNode9.Name = "menuPeca"
        TreeNode9.Text = "Peças"
        TreeNode10.Name = "menuServicos"
        TreeNode10.Text = "SERVÍÇOS"
        TreeNode11.Name = "subMenuClientes"
        TreeNode11.Text = "Clientes"
        TreeNode12.Name = "subMenuFornecedores"
        TreeNode12.Text = "Fornecedores"
        TreeNode13.Name = "subMenuCategoriaClientes"
        TreeNode13.Text = "Tipo de Clientes"
        TreeNode14.Name = "subMenuCategoriaFornecedores"
        TreeNode14.Text = "Tipo de fornecedores"
        TreeNode15.Name = "menuTerceiros"
        TreeNode15.Text = "TERCEIROS"
        TreeNode16.Name = "subMenuCandidatos"
        TreeNode16.Text = "Candidatos"
        TreeNode17.Name = "subMenuCateoriaDeSubssidios"
        TreeNode17.Text = "Tipos de Subsídios"
        TreeNode18.Name = "subMenuFuncionarios"
        TreeNode18.Text = "Funcionários"
        TreeNode19.Name = "subMenuCategoriaDeFuncionarios"
        TreeNode19.Text = "Categoria de funcionários"
        TreeNode20.Name = "subMenuFuncaoFuncionarios"
        TreeNode20.Text = "Funções/Cargos"
        TreeNode21.Name = "subMenuDeslocacoes"
        TreeNode21.Text = "Tipos de Deslocações"
        TreeNode22.Name = "menuRH"
        TreeNode22.Text = "RECURSOS HUMANOS"
        TreeNode23.Name = "SubMenuUsuarios"
        TreeNode23.Text = "Usuários"
        TreeNode24.Name = "subMenuCategopriaUsuarios"
        TreeNode24.Text = "Tipo de usuários"
        TreeNode25.Name = "subMenuTiposDeGastos"
        TreeNode25.Text = "Tipos de Despesa/Receitas"
        TreeNode26.Name = "subMenuBancos"
        TreeNode26.Text = "Bancos"
        TreeNode27.Name = "subMenuAnoEconomico"
        TreeNode27.Text = "Ano económico"
        TreeNode28.Name = "subMenuGastos"
        TreeNode28.Text = "Custos/Receitas"
        TreeNode29.Name = "subMenuContaBancaria"
        TreeNode29.Text = "Contas bancárias"
        TreeNode30.Name = "menuDiversos"
        TreeNode30.Text = "DIVERSOS"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode10, TreeNode15, TreeNode22, TreeNode30})
        Me.TreeView1.Size = New System.Drawing.Size(289, 381)
        Me.TreeView1.TabIndex = 3
        '
        'frmReciclagem2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 381)
        Me.Controls.Add(Me.ContentorCasa)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReciclagem2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Reciclagem do sistema"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorCasa.ResumeLayout(False)
        Me.ContentorSala.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorEsquerda.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContentorCasa As System.Windows.Forms.Panel
    Friend WithEvents ContentorSala As System.Windows.Forms.Panel
    Friend WithEvents ContentorEsquerda As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
