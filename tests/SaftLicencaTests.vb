Imports System.IO
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Xml
Imports PelvoBex
Imports Xunit

' The SAF-T of a month with two FRs (its signatures and dates) and the registration of a module's
' serial, each through the screens that open them.
Public Class SaftLicencaTests
    Implements IDisposable

    Private ReadOnly Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS, Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        VendaFRTests.FecharCaixa(Gostos, Cultura)
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
    End Sub

    ' Painel 1 → Utilitários → Gestor de Ficheiro SAFT after two FRs: the screen shows each signature
    ' right, and the file it writes holds each FR's status and entry time as signed (yyyy-MM-ddTHH:mm:ss).
    <Fact>
    Public Sub OSaftDeDuasFRsTemAsDatasComoAssinadasEAsAssinaturasCertas()
        Dim Modelo As String = MODULOSAFT.Caminho_do_XML_Modelo, EmCriacao As String = MODULOSAFT.Caminho_do_Saft_em_Criacao
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim Estados As New List(Of String)
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11("PX2", "0", "300", #12/31/2099#, "05-01-2026", "05-01-2026", "", "admin", 10, 3000, 0, 0, "F1", "admin")
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4"
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias = 0
            VendaFRTests.Vender(St)
            ' The sale helper counts the stock down from 10 of each product.
            SplitFormsTests.Consultar(St, "UPDATE tb03LoteProdutos SET Existencia = 10")
            VendaFRTests.Vender(St)
            ' The screen checks with the public half of the key the sales were signed with.
            Using Rsa As New RSACryptoServiceProvider
                Rsa.FromXmlString(VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada)
                NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.Chave_publicaXML = Rsa.ToXmlString(False)
            End Using
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
            VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft = Pasta
            MODULOSAFT.Caminho_do_XML_Modelo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "005_PelvoBex", "src", "TorvalorStockxManager.xml")
            MODULOSAFT.Caminho_do_Saft_em_Criacao = Path.Combine(Pasta, "Saft.xml")
            Using Menata As New MenataJuntoAoAnfitriao, Painel As New FrmPainelDeControloM1
                DefinicoesPeloMenuTests.Conduzir(Of FrmMenuSaftMenu)(AddressOf Painel.itemSaft2.PerformClick,
                    Sub(Menu)
                        Dim Tabela As DataGridView = CType(Menu.Controls.Find("tabelaProdutos", True).Single(), DataGridView)
                        Estados.AddRange(Tabela.Rows.Cast(Of DataGridViewRow)().Select(Function(Linha) CStr(Linha.Cells(7).Value)))
                        CType(Menu.Controls.Find("botaoNovo", True).Single(), Button).PerformClick()
                    End Sub)
            End Using
            Assert.Equal({"Correcto", "Correcto"}, Estados)

            Dim Xml As New XmlDocument
            Xml.Load(Path.Combine(Pasta, "Saft" & RegistoDeSaft.LISTAR_TODOS_FICHEIROS_SAFT(Now.Year).Single().Codigo_Saft & ".xml"))
            Dim Nomes As New XmlNamespaceManager(Xml.NameTable)
            Nomes.AddNamespace("s", Xml.DocumentElement.NamespaceURI)
            Dim Datas As List(Of String) = Xml.SelectNodes("//s:Invoice/s:DocumentStatus/s:InvoiceStatusDate | //s:Invoice/s:SystemEntryDate", Nomes).Cast(Of XmlNode)().Select(Function(No) No.InnerText).ToList()
            Assert.Equal(4, Datas.Count)
            Assert.All(Datas, Sub(Data) Assert.Matches("^\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d$", Data))
        Finally
            MODULOSAFT.Caminho_do_XML_Modelo = Modelo
            MODULOSAFT.Caminho_do_Saft_em_Criacao = EmCriacao
        End Try
    End Sub

    ' The receipts of the SAF-T: of a receipt of 100 and an annulled one of 40, both are counted, but
    ' only the 100 goes into the total credit.
    <Fact>
    Public Sub UmReciboAnuladoNaoEntraNoTotalDoSaft()
        Dim EmCriacao As String = MODULOSAFT.Caminho_do_Saft_em_Criacao
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim Colunas As String = "INSERT INTO tb100Payments (AnoFiscal, CodigoPagamento, CodigoPagamentoAGT, PeridoContabilistico, IdentificacaoDaTransacao, DataRegistoDiario, CodigoTipoRecibo, " &
            "DescricaoDoRecibo, EstadoDoDocumento, FormasDePagamento, Username, DataHoraGravacao, CodigoCliente, LinhasDoDocumento, Totais, ValorDebitoAd, ValorCreditoAd, EstadoDoRecibo, " &
            "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio) VALUES "
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = Base(
            Colunas & "(2026, 'RX1', 'RC A/1', 12, 'T1', '2026-12-10 00:00:00', 'RC', 'Recibo', '', '', 'admin', '2026-12-10T10:00:00', '0', '', '', '0', '100', 'N', 'P', 'AOA', '1');" &
            Colunas & "(2026, 'RX2', 'RC A/2', 12, 'T2', '2026-12-10 00:00:00', 'RC', 'Recibo', '', '', 'admin', '2026-12-10T11:00:00', '0', '', '', '0', '40', 'A', 'P', 'AOA', '1');")}
        Try
            MODULOSAFT.Caminho_do_Saft_em_Criacao = Path.Combine(Pasta, "Saft.xml")
            File.WriteAllText(MODULOSAFT.Caminho_do_Saft_em_Criacao, "<AuditFile><Header/><MasterFiles/><SourceDocuments><SalesInvoices/><MovementOfGoods/><WorkingDocuments/><Payments/></SourceDocuments></AuditFile>")
            Assert.True(SaftPayment.ADICIONAR_TODOS(#12/1/2026#, #12/31/2026#))
            Dim Xml As New XmlDocument
            Xml.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)
            Assert.Equal("2", Xml.SelectSingleNode("//Payments/NumberOfEntries").InnerText)
            Assert.Equal("100.00", Xml.SelectSingleNode("//Payments/TotalCredit").InnerText)
        Finally
            MODULOSAFT.Caminho_do_Saft_em_Criacao = EmCriacao
        End Try
    End Sub

    ' The month's SAF-T exported again onto the file picked the first time (the save dialog has asked
    ' to replace it): the file is written anew with the record's current content, and nothing fails.
    <Fact>
    Public Sub OSaftExportadoDeNovoParaOMesmoFicheiroSubstituiOAnterior()
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim Destino As String = Path.Combine(Pasta, "Exportado.xml")
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.Pasta_do_Saft = Pasta}
        File.WriteAllText(Path.Combine(Pasta, "Saft001.xml"), "<AuditFile>1</AuditFile>")
        SplitFormsTests.FecharAvisosDurante(Sub() MODULOSAFT.EXPORTAR_SAFT("001", Destino, True))
        File.WriteAllText(Path.Combine(Pasta, "Saft001.xml"), "<AuditFile>2</AuditFile>")
        SplitFormsTests.FecharAvisosDurante(Sub() MODULOSAFT.EXPORTAR_SAFT("001", Destino, True))
        Assert.Equal("<AuditFile>2</AuditFile>", File.ReadAllText(Destino))
    End Sub

    ' Programador → Registo de módulos (F00MenuModulos) → Registar agora on the sales module: a made-up
    ' serial is refused with a message and the module's row stays in demonstration as it was.
    <Fact>
    Public Sub UmSerialInventadoEhRecusadoEOModuloFicaEmDemonstracao()
        Dim St As String = SplitFormsTests.Sessao()
        NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
        Dim Linha As String = "SELECT Serial, DataInstalacao, DataRegisto, DataUltimaActualizacao, EstadoDeActividade FROM tb00Registos WHERE CodigoDoModulo = 'VD'"
        Dim Antes As Object() = SplitFormsTests.Consultar(St, Linha)
        Dim Mensagens As List(Of String)
        Using Menata As New MenataJuntoAoAnfitriao, Painel As New frmMenuSoProgramador
            Mensagens = VendasPeloMenuTests.Conduzir(AddressOf Painel.itemRegistoDeModulos.PerformClick,
                Function(Janela)
                    If TypeOf Janela Is F00MenuModulos Then
                        Dim Modulos As F00MenuModulos = CType(Janela, F00MenuModulos)
                        Return VendasPeloMenuTests.Depois(Modulos, Sub()
                                                                      Modulos.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(L) CStr(L.Cells(1).Value) = "VD").Selected = True
                                                                      Modulos.botaoRegistar.PerformClick()
                                                                  End Sub)
                    End If
                    Return TypeOf Janela Is Torvalor.UniversalForms.FrmRegistoDeLicenca AndAlso VendasPeloMenuTests.Depois(Janela,
                        Sub()
                            Janela.Controls.Find("textoSerial", True).Single().Text = "ABCD-EFGH-IJKL-MNOP"
                            CType(Janela.Controls.Find("botaoRegistar", True).Single(), Button).PerformClick()
                        End Sub)
                End Function)
        End Using
        Assert.Equal({"Número de série inválido!"}, Mensagens)
        Assert.Equal("Demo", CStr(Antes(0)))
        Assert.Equal(Antes, SplitFormsTests.Consultar(St, Linha))
    End Sub

End Class
