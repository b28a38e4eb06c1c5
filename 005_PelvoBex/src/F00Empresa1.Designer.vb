Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F00Empresa1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents paginaBase As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents paginaEndereco As System.Windows.Forms.TabPage
    Friend WithEvents panelDadosDaEmpresa2 As System.Windows.Forms.Panel
    Friend WithEvents botaoEditar As System.Windows.Forms.Button
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel14 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel15 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel16 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel18 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel21 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textotamanho As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents textoDesignacao As System.Windows.Forms.TextBox
    Friend WithEvents paginaContacos As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents paginaAGT As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents comboActividadeEconomica As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents textoCapitalSocial As System.Windows.Forms.TextBox
    Friend WithEvents textoNIF As System.Windows.Forms.TextBox
    Friend WithEvents textoObjectoSocial As System.Windows.Forms.TextBox
    Friend WithEvents textoNumeroINSS As System.Windows.Forms.TextBox
    Friend WithEvents textoSede As System.Windows.Forms.TextBox
    Friend WithEvents textoGerente As System.Windows.Forms.TextBox
    Friend WithEvents textoDesignacaoComercial As System.Windows.Forms.TextBox
    Friend WithEvents textoRegistoComercial As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comboProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents textoCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents textoNomeDaRua As System.Windows.Forms.TextBox
    Friend WithEvents textoNumeroDaPorta As System.Windows.Forms.TextBox
    Friend WithEvents textoFax As System.Windows.Forms.TextBox
    Friend WithEvents textoEnderecoDetalhado As System.Windows.Forms.TextBox
    Friend WithEvents textoTelefone2 As System.Windows.Forms.TextBox
    Friend WithEvents textoTelefone1 As System.Windows.Forms.TextBox
    Friend WithEvents textoFacebook As System.Windows.Forms.TextBox
    Friend WithEvents textoSite As System.Windows.Forms.TextBox
    Friend WithEvents textoEmail As System.Windows.Forms.TextBox
    Friend WithEvents textoCodigoDaMoeda As System.Windows.Forms.ComboBox
    Friend WithEvents textoIdentificacaoEstabelecimento As System.Windows.Forms.ComboBox
    Friend WithEvents textoSistemaContabilistico As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents validadorDeINSS As System.Windows.Forms.Label
    Friend WithEvents validadorDeDesignacaoComercial As System.Windows.Forms.Label
    Friend WithEvents validadorDeNomeDaEmpresa As System.Windows.Forms.Label
    Friend WithEvents validadorDeNomeGerente As System.Windows.Forms.Label
    Friend WithEvents validadorDeTamanho As System.Windows.Forms.Label
    Friend WithEvents validadorDeSedeSocial As System.Windows.Forms.Label
    Friend WithEvents validadorDeRegistoComercial As System.Windows.Forms.Label
    Friend WithEvents validadorDeObjectoSocial As System.Windows.Forms.Label
    Friend WithEvents validadorDePais As System.Windows.Forms.Label
    Friend WithEvents validadorDeProvincia As System.Windows.Forms.Label
    Friend WithEvents validadorDeEnderecoDetalhado As System.Windows.Forms.Label
    Friend WithEvents validadorDeCodigoPostal As System.Windows.Forms.Label
    Friend WithEvents validadorDeRua As System.Windows.Forms.Label
    Friend WithEvents validadorDeNumeroDaPorta As System.Windows.Forms.Label
    Friend WithEvents validadorDeFAX As System.Windows.Forms.Label
    Friend WithEvents validadorDeCidade As System.Windows.Forms.Label
    Friend WithEvents comboRegime As System.Windows.Forms.ComboBox
    Friend WithEvents paginaLogo As System.Windows.Forms.TabPage
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents botaoSeleccionar2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents botaoSeleccionar As System.Windows.Forms.LinkLabel
    Private ff As New ConstantesDaEmpresaParte2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pp As New Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private dd1 As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private dd As New ContaBancaria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private cc As New Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private CancelamentoManual80 As Boolean = False
    Friend WithEvents legendaValidacao As System.Windows.Forms.Label
    Friend WithEvents validadordeNIF As System.Windows.Forms.Label
    Friend WithEvents validadorDeCapitalSocial As System.Windows.Forms.Label
    Friend WithEvents validadorDeTelefone2 As System.Windows.Forms.Label
    Friend WithEvents validadorDeTelefone1 As System.Windows.Forms.Label
    Friend WithEvents validadorDeFacebook As System.Windows.Forms.Label
    Friend WithEvents validadorDeSite As System.Windows.Forms.Label
    Friend WithEvents validadorDeEmail As System.Windows.Forms.Label
    Friend WithEvents validadorDeCAE As System.Windows.Forms.Label
    Friend WithEvents validadorDeRegimeDeIVA As System.Windows.Forms.Label
    Friend WithEvents validadorDeIdDoEstabelecimento As System.Windows.Forms.Label
    Friend WithEvents validadorDeCodigoDaMoeda As System.Windows.Forms.Label
    Friend WithEvents validadorDeSistemaContabilistico As System.Windows.Forms.Label
    Friend WithEvents validadorDeLogo As System.Windows.Forms.Label
    Friend WithEvents valodadorDeFotoDeFundo As System.Windows.Forms.Label
    Friend WithEvents comboCidade As System.Windows.Forms.ComboBox
    Friend WithEvents rodape As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoCodigoDoPais As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents contentorCentral As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemNovo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditarEsteRegistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirEsteRegistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecarregarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoPreencher As System.Windows.Forms.LinkLabel
    Friend WithEvents comboPais As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents validadorDeTelefoneN As System.Windows.Forms.Label
    Friend WithEvents textoTelefoneN As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeAlterouRegime As System.Windows.Forms.ToolStripStatusLabel
End Class
