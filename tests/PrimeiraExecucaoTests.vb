Imports System.IO
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The first run, on a copy of the jalnevan database the build makes with nothing added by
' hand: the company setup every module tile asks for while the company is not configured, the
' products taxed at IVA 14 % and exempt, the stock card of a new product, the documents' series.
Public Class PrimeiraExecucaoTests
    Implements IDisposable

    Private ReadOnly Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia, Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ''' <summary>
    ''' Runs the module tiles' setup (ModuloESTADO) with a timer that answers its windows: the company's
    ''' details are filled (province and city chosen from their lists) and saved, every other window and
    ''' message is closed. Returns the names of the setup's windows, in order.
    ''' </summary>
    Private Shared Function Configurar() As List(Of String)
        Dim Passos As New List(Of String)
        Dim Vistas As New HashSet(Of Form)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Not Janela.Modal Then Continue For
                                             Dim Nova As Boolean = Vistas.Add(Janela)
                                             If Nova AndAlso Janela.GetType().Name <> "MessageBoxForm" Then Passos.Add(Janela.GetType().Name)
                                             If TypeOf Janela IsNot F00EmpresaSimplifica Then
                                                 Janela.Close()
                                             ElseIf Nova Then
                                                 ' From the screen's own loop, so the timer goes on closing its messages.
                                                 Janela.BeginInvoke(New Action(Sub() Preencher(CType(Janela, F00EmpresaSimplifica))))
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        End Using
        Return Passos
    End Function

    ''' <summary>The company's details as a new user types them, then Salvar; a screen that stays open fails.</summary>
    Private Shared Sub Preencher(ByVal Ecra As F00EmpresaSimplifica)
        Ecra.textoDesignacao.Text = "Kiala Comércio Lda"
        Ecra.textoSede.Text = "Benguela"
        Ecra.textoObjectoSocial.Text = "Comércio a retalho"
        Ecra.textoNIF.Text = "5417000001"
        Ecra.textoRegistoComercial.Text = "Conservatória de Benguela 123"
        Ecra.textoDesignacaoComercial.Text = "Kiala Comércio"
        Ecra.comboRegime.SelectedItem = "Regime Geral"
        Ecra.comboActividadeEconomica.SelectedIndex = 0
        Ecra.comboProvincia.SelectedItem = "Benguela"
        Ecra.comboCidade.SelectedItem = "Benguela"
        Ecra.textoNumeroDaPorta.Text = "12"
        Ecra.textoNomeDaRua.Text = "Rua 1 de Maio"
        Ecra.textoEmail.Text = "geral@kiala.co.ao"
        Ecra.textoTelefone1.Text = "923456789"
        Ecra.textoTelefone2.Text = "923456780"
        Ecra.textoTelefone3.Text = "923456781"
        Ecra.botaoAdicionar.PerformClick()
        If Not Ecra.IsDisposed Then
            NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True
            Ecra.Close()
        End If
    End Sub

    ' A new user's first tile: the territory (Angola's provinces), the logo, the company's details, the
    ' first bank account. Saved, the company is configured in the city chosen, and the next tile asks
    ' nothing. The session's reload reads MenataSystem beside Application.StartupPath, the test host's
    ' folder under `dotnet test`: the built file is put there for the test when none is.
    <Fact>
    Public Sub AEmpresaEhConfiguradaPelosEcrasENaoVoltaASerPedida()
        Dim St As String = Base()
        Dim Menata As New MenataJuntoAoAnfitriao
        Try
            VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St, .Servidor = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)}
            Iniciando.Carregar_Valores("admin")
            Assert.Equal({"FrmTeritorioPadrao", "F00EmpresaLogoTipoSimplifica", "F00EmpresaSimplifica", "FrmContaBancarias"}, Configurar())
            Assert.True(New Lanrobex.ProcuradorDePreferencias(St).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada"))
            Assert.Equal({"Kiala Comércio Lda", "Benguela"}, SplitFormsTests.Consultar(St, "SELECT Designacao, Provincia FROM tb00ParametrosEmpresa"))
            Assert.Equal({"Benguela", "F", "923456781"}, {New Lanrobex.ProcuradorDePreferencias(St).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NomeDaCidade"),
                                             New Lanrobex.ProcuradorDePreferencias(St).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_SistemaContabilistico"),
                                             New Lanrobex.ProcuradorDePreferencias(St).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_TelefoneDaEmpresa3")})
            Assert.Empty(Configurar())
        Finally
            NAVEGANDO.NÓS_A_NOSA_CAIXA = Nothing
            NAVEGANDO.NÓS_A_MINHA_CAIXA = Nothing
            NAVEGANDO.NÓS_MOEDAS = Nothing
            NAVEGANDO.NÓS_SOMOS = Nothing
            Menata.Dispose()
        End Try
    End Sub

    ' The company form (F00Empresa1) offers the SAF-T accounting basis "F", invoicing, as its only choice.
    <Fact>
    Public Sub OSistemaContabilisticoEhALetraDoSaft()
        Assert.True(Torvalor.Validar.SistemaContabilisticoAGT("F"))
        Assert.False(Torvalor.Validar.SistemaContabilisticoAGT(""))
        Assert.False(Torvalor.Validar.SistemaContabilisticoAGT("Facturação"))
    End Sub

    ''' <summary>
    ''' The product form as the products menu opens it ("Novo", or a product's code to edit it): the
    ''' values typed, the tax and, for an exempt one, the reason whose text holds Motivo; then Salvar.
    ''' Returns the product's code, tax, reason and selling price as saved.
    ''' </summary>
    Private Shared Function Guardar(ByVal Codigo As String, ByVal Nome As String, ByVal Imposto As String, ByVal Motivo As String, ByVal Margem As String, Optional ByVal Stock As String = "") As Object()
        Using Ecra As New F02ProdutosPro
            Ecra.rodapeCodigoProduto.Text = Codigo
            Ecra.Show()
            If Codigo = "Novo" Then
                Ecra.textoDesignacao.Text = Nome
                Ecra.comboMicroCategoria.SelectedItem = "Geral"
                Ecra.comboUnidadeGrossista.SelectedItem = "Unidade"
                Ecra.comboMetodo.SelectedItem = "FIFO"
                Ecra.textoPrecoDeCompra1.Text = "1000"
                Ecra.textoStockInicial.Text = Stock
            End If
            Ecra.comboImposto.SelectedItem = Imposto
            ' A taxed product takes the default reason 'IVA' and its combo stays locked.
            Assert.Equal(Motivo IsNot Nothing, Ecra.comboMotivoIsencao.Enabled)
            If Motivo IsNot Nothing Then Ecra.comboMotivoIsencao.SelectedItem = Ecra.comboMotivoIsencao.Items.Cast(Of String)().First(Function(M) M.Contains(Motivo))
            Ecra.textoTaxa.Text = Margem
            SplitFormsTests.ClicarEFecharAviso(Ecra.botaoAdicionar)
        End Using
        Return SplitFormsTests.Consultar(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "SELECT CodigoProduto, CodigoDoImposto, CodigoMotivo, PrecoDeVenda FROM tb03Produtos WHERE Designacao = '" & Nome & "'")
    End Function

    ' A product at IVA 14 % with its opening stock and an exempt one (a medicine, M11) are saved and then
    ' edited with another margin; the stock card of the first, as the products menu opens it, shows its
    ' entry of 10.
    <Fact>
    Public Sub ProdutosComIva14EIsentoSaoGuardadosEditadosEComFichaDeStock()
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            ' The state's constants (the margin the form compares with), which the start also loads.
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            ' Today's diary, which the products menu asks for before it opens the form and the stock card lists by.
            Call New Lanrobex.Diario(St).ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date, False, "admin")
            Dim Arroz As Object() = Guardar("Novo", "Arroz 1kg", "IVA 14%", Nothing, "20", "10")
            Assert.Equal({"IMP01", "IVA", "1200"}, {Arroz(1), Arroz(2), CDbl(Arroz(3)).ToString()})
            Dim Remedio As Object() = Guardar("Novo", "Paracetamol", "Isento", "alínea b) do nº1 do artigo 12.º", "10")
            Assert.Equal({"IMP04", "M11", "1100"}, {Remedio(1), Remedio(2), CDbl(Remedio(3)).ToString()})

            Assert.Equal("1250", CDbl(Guardar(CStr(Arroz(0)), "Arroz 1kg", "IVA 14%", Nothing, "25")(3)).ToString())
            Remedio = Guardar(CStr(Remedio(0)), "Paracetamol", "Isento", "alínea b) do nº1 do artigo 12.º", "15")
            Assert.Equal({"M11", "1150"}, {Remedio(2), CDbl(Remedio(3)).ToString()})

            Using Ficha As New F02FichaDeStoqueOriginal
                Ficha.rodapeCodigoProduto.Text = CStr(Arroz(0))
                Ficha.Show()
                Assert.Contains("10", Ficha.tabela.Rows.Cast(Of DataGridViewRow)().Select(Function(L) CStr(L.Cells(3).Value)))
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Threading.Thread.CurrentThread.CurrentCulture)
        End Try
    End Sub

    ' The product form's prices: cost 1000 at a margin of 20 % with a discount of 10 % sells at 1080
    ' before tax; IVA 14 % is charged on that, 151,2, for 1231,2.
    <Fact>
    Public Sub OIvaDoProdutoEhCobradoSobreOPrecoComDesconto()
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            Using Ecra As New F02ProdutosPro
                Ecra.rodapeCodigoProduto.Text = "Novo"
                Ecra.Show()
                Ecra.comboImposto.SelectedItem = "IVA 14%"
                Ecra.textoPrecoDeCompra1.Text = "1000"
                Ecra.textoTaxa.Text = "20"
                Ecra.textoDesconto.Text = "10"
                Assert.Equal({"1080", "151,2", "1231,2"}, {Ecra.rodapePrecoComDescontoSemIva.Text, Ecra.rodapeIVA.Text, Ecra.rodapePrecoComDescontoComIva.Text})
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Threading.Thread.CurrentThread.CurrentCulture)
        End Try
    End Sub

    ' Both product forms (F02ProdutosPro, F02ProdutosPro17) take an opening stock typed before the
    ' category: the unit of the stock is offered, and no expiry date is asked while the category that
    ' says whether the product expires is not chosen.
    <Fact>
    Public Sub StockInicialAntesDaCategoriaEhAceite()
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            Using Ecra As New F02ProdutosPro
                Ecra.rodapeCodigoProduto.Text = "Novo"
                Ecra.Show()
                Ecra.comboUnidadeGrossista.SelectedItem = "Unidade"
                Ecra.textoStockInicial.Text = "10"
                Assert.Equal({True, False}, {Ecra.comboUnidadesDoEstoque.Visible, Ecra.textoDataExpiracao.Visible})
            End Using
            Using Ecra As New F02ProdutosPro17
                Ecra.rodapeCodigoProduto.Text = "Novo"
                Ecra.Show()
                Ecra.comboUnidadeGrossista.SelectedItem = "Unidade"
                Ecra.textoStockInicial.Text = "10"
                Assert.Equal({True, False}, {Ecra.comboUnidadesDoEstoque.Visible, Ecra.textoDataExpiracao.Visible})
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Threading.Thread.CurrentThread.CurrentCulture)
        End Try
    End Sub

    ' F02ProdutosPro17's footer keeps the barcode reader option, which its save stores with the
    ' product, apart from the maximum-limit option.
    <Fact>
    Public Sub ProdutoGuardaNoRodapeAOpcaoDoLeitorDeBarras()
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS = True
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo = False
            Using Ecra As New F02ProdutosPro17
                Ecra.rodapeCodigoProduto.Text = "Novo"
                Ecra.Show()
                Assert.Equal({"True", "False"}, {Ecra.rodapeUsarLeitor.Text, Ecra.rodapeUsarLimiteMaximo.Text})
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Threading.Thread.CurrentThread.CurrentCulture)
        End Try
    End Sub

    ' Every document type the program issues has the build year's series for its three origins, as the
    ' login gives a new year's series to all types, so the login finds them in order and each sale,
    ' order, pro-forma and receipt screen reads its series.
    <Fact>
    Public Sub CadaTipoDeDocumentoTemASerieDoAno()
        Dim St As String = Base()
        Assert.True(Lanrobex.Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(St))
        For Each Tipo As String In {"FT", "FR", "VD", "NC", "ND", "RC", "RE", "PP", "OR", "NE", "GR"}
            Assert.Equal(CStr(Now.Year), Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(St, Tipo))
        Next
        Assert.Equal(CStr(Now.Year), New Lanrobex.SerieDeDocumento(St).BUSCAR_NOME_DASERIE_PADRAO23("P"))
    End Sub

End Class
