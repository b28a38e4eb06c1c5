Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports PelvoBex
Imports Xunit

' 005's forms whose class lies in several partial files (A.vb, A.Venda.vb …), driven as a user drives them under Xvfb,
' against a copy of the jalnevan database the build makes (Databases.targets).
Public Class SplitFormsTests

    ''' <summary>
    ''' A copy of the built jalnevan with the rows the first run makes (default payment form,
    ''' currency and the company's activity, the VAT taxes and their default reason) and a laundry category, made
    ''' the database of the session (VARIAVEIS_DE_CONEXAO.dalbenia) with its preferences loaded
    ''' (NAVEGANDO.NÓS_GOSTAMOS), as the start leaves them; returns its connection string.
    ''' </summary>
    Friend Shared Function Sessao() As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        Using Ligacao As New SqliteConnection("Data Source=" & Caminho)
            Ligacao.Open()
            Using Comando As New SqliteCommand(
                "INSERT INTO tb100FormasDePgmto (Numeracao, CodigoForma, Designacao, EhPadrao, VamosUsar, Conta, TaxaDesconto) VALUES (1, 'NU', 'Numerário', 1, 1, '', 0);" &
                "INSERT INTO tb100Moedas (Numeracao, CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao) VALUES (1, 'AOA', 'Kwanza', '1', 1, 1);", Ligacao)
                Comando.ExecuteNonQuery()
            End Using
        End Using
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        ' The company's activity, which the company data names; the first-run screens make it.
        Call New Lanrobex.ActividadesEconomicas(St).ADICIONAR("47190", "Comércio a retalho")
        Call New Lanrobex.ProcuradorDePreferencias(St).ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CAE", "47190")
        ' Preferencias' own constructor also reads MenataSystem beside Application.StartupPath (the
        ' test host's folder here), so the session takes the groups these screens read.
        Dim Gostos As Lanrobex.Preferencias = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        Gostos.DE_FACTURAS = New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS()
        Gostos.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Gostos.DE_EMPRESA2 = New Lanrobex.ConstantesDaEmpresaParte2(St).BUSCAR_TODAS_CONSTANTES()
        Gostos.DE_EXPOSICAO = New Lanrobex.ConstantesExpostas(St).BUSCAR_VARIAVEIS_DE_ECRA()
        NAVEGANDO.NÓS_GOSTAMOS = Gostos
        Call New Torvalor.UniversalForms.ProdutoMicroCategoria22(St).ADICIONAR("Lavagem", "Sem Comentário", False, "0")
        Return St
    End Function

    ''' <summary>Runs the SQL on the copy; returns the first row it reads, if any.</summary>
    Friend Shared Function Consultar(ByVal St As String, ByVal Sql As String) As Object()
        Using Ligacao As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Ligacao.Open()
            Using Leitor As SqliteDataReader = New SqliteCommand(Sql, Ligacao).ExecuteReader()
                If Not Leitor.Read() Then Return Nothing
                Dim Valores(Leitor.FieldCount - 1) As Object
                Leitor.GetValues(Valores)
                Return Valores
            End Using
        End Using
    End Function

    ''' <summary>Clicks a button whose handler ends in a message box, and closes the box when it shows.</summary>
    Friend Shared Sub ClicarEFecharAviso(ByVal Botao As Button)
        FecharAvisosDurante(AddressOf Botao.PerformClick)
    End Sub

    ''' <summary>Runs the job, closing every modal window (message box or dialog) it opens.</summary>
    Friend Shared Sub FecharAvisosDurante(ByVal Trabalho As Action)
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Janela.Modal Then Janela.Close()
                                         Next
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
    End Sub

    <Fact>
    Public Sub ServicoDeLavandariaEhRegistadoEEditado()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The program runs in the user's Portuguese culture (its constants hold dates as "31-12-2026").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        Try
            LavarCamisa(Sessao())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    Private Shared Sub LavarCamisa(ByVal St As String)
        Using Ecra As New F02ProdutosServocado
            Ecra.rodapeCodigoProduto.Text = "Novo"
            Ecra.Show()
            Ecra.textoDesignacao.Text = "Lavar camisa"
            ' Each field typed validates the screen: the save stays off and names the first one missing.
            Assert.False(Ecra.botaoAdicionar.Enabled)
            Assert.Equal("Por favor, informe a categoria!", Ecra.LegendaValidacao.Text)
            Ecra.comboMicroCategoria.SelectedIndex = Ecra.comboMicroCategoria.Items.IndexOf("Lavagem")
            Ecra.comboImposto.SelectedIndex = Ecra.comboImposto.Items.IndexOf("IVA 14%")
            Assert.Equal("IVA", Ecra.rodapeCidgoMotivo.Text)
            Ecra.textoPrecoDeCompra1.Text = "1500"
            Ecra.textoTempoDeGarantia.Text = "0"
            Assert.True(Ecra.botaoAdicionar.Enabled, Ecra.LegendaValidacao.Text)
            ClicarEFecharAviso(Ecra.botaoAdicionar)
        End Using
        Dim Linha As Object() = Consultar(St, "SELECT CodigoProduto, PrecoFixoDeCompra, NomeDaCategoria, NomeDoImposto, CodigoMotivo FROM tb03Produtos WHERE Designacao = 'Lavar camisa'")
        Assert.Equal({1500.0, "Lavagem", "IVA 14%", "IVA"}, {CDbl(Linha(1)), Linha(2), Linha(3), Linha(4)})
        Dim Codigo As String = CStr(Linha(0))

        ' Opened with its code, the screen shows the service (the product lookups read it with its
        ' unit, the build's UNI01); the new price is saved on it and the unit stays.
        Consultar(St, "UPDATE tb03Produtos SET CodigoUnidadeProduto = 'UNI01', QuantidadeGrossista = 1 WHERE CodigoProduto = '" & Codigo & "'")
        Using Ecra As New F02ProdutosServocado
            Ecra.rodapeCodigoProduto.Text = Codigo
            Ecra.Show()
            Assert.Equal("Lavar camisa", Ecra.textoDesignacao.Text)
            Ecra.textoPrecoDeCompra1.Text = "2000"
            ClicarEFecharAviso(Ecra.botaoAdicionar)
        End Using
        Linha = Consultar(St, "SELECT PrecoFixoDeCompra, CodigoUnidadeProduto FROM tb03Produtos WHERE CodigoProduto = '" & Codigo & "'")
        Assert.Equal({2000.0, "UNI01"}, {CDbl(Linha(0)), Linha(1)})
    End Sub

End Class
