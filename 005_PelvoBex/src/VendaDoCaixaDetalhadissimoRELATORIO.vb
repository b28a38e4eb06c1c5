' Builds the rows of a detailed sales history report for a cash register. Each row is one product
' line of one sale and carries that sale's data, the running totals up to that sale, and the
' company header data. The report method queries the sales table for a date range and, optionally,
' one user. For each sale it fetches the product lines through VendaDoCaixaDetalhadissimo and
' creates a new instance per line, filled with the shared values. Totals accumulate in document
' order, so the last row holds the figures for the whole period.
Imports Torvalor
Imports Torvalor.Soldevan
Imports Torvalor.Converter
Imports Torvalor.Textos
Imports Torvalor.UniversalForms
Imports Lanrobex
Imports PelvoBex.VARIAVEIS_DE_CONEXAO

Public Class VendaDoCaixaDetalhadissimoRELATORIO

Public Property NumeroOrdem As String
Public Property CodigoVendaSige As String
Public Property CodigoVendaAGT As String
Public Property NomeDaEmpresa As String
Public Property CodigoCliente As String
Public Property NomeCliente As String

Public Property EstadoDoDocumentoPT As String
Public Property EstadoDoDocumentoAO As String
Public Property EstaAnuladoEN As Boolean
Public Property CodDeAnulamento As String

Public Property DataHoraAbertura As String
Public Property DataHoraFecho As String
Public Property DataDaVenda As String
Public Property PeriodoDoRelatorio As String
Public Property NomeDeUsuario As String
Public Property NomeDoUsuario As String
Public Property TituloDoRelatorio As String

Public Property NomeDoResponsavel As String
Public Property NomeDoUsuarioActual As String
Public Property DataAssinatura As String
Public Property NomeOperadorDaFactura As String
Public Property NomeOperadorRelatorio As String

Public Property CaminhoLogo1 As String
Public Property FotoDados As String
Public Property ActividadeDaEmpresa As String
Public Property NIFDaEmpresa As String
Public Property TelefoneEmpresa As String
Public Property RodapePublicidadeJALNEVAN As String
Public Property EnderecoDaEmpresa As String
Public Property DadoTelefonico As String
Public Property EmailDaEmpresa As String
Public Property InfoCertificadoAGT As String
Public Property LegendaModoDeUso As String
Public Property CabecalhoDoRelatorio As String

Public Property AnoFiscal As Integer

Public Property GlobalValorCaixa As String
Public Property GlobalValorVenda As String
Public Property GlobalValorVendaLiquida As String
Public Property GlobalValorAnulado As String
Public Property GlobalValorBanco As String
Public Property GlobalValorCliente As String
''' <summary>
''' These defaults are replaced on every row that BUSCAR_DE_UMA_ACTIVIDADE builds, so they only show
''' on instances created elsewhere.
''' </summary>
Public Property GlobalValorPago As String = 777
Public Property GlobalValorInicial As String = 555
Public Property GlobalValorFinal As String = 888

Public Property CodigoModulo As String
Public Property NomeModulo As String
Public Property CorDoDocumento As String

Public Property CodigoProduto As String
Public Property NomeProduto As String
Public Property Quantidade As String
Public Property PrecoUnitarioProduto As String

Public Property PrecoTotalProduto As String
''' <summary>
''' Keeps the numeric line total next to PrecoTotalProduto, which is the same value formatted as AOA
''' text for display.
''' </summary>
Public Property PrecoTotalProdutoDouble As Double

''' <summary>
''' Holds the connection string given to the constructor. It is used for the sales query, the cash
''' register lookup and the product line lookup.
''' </summary>
Private Property String_de_conexao_local80 As String

''' <summary>
''' The connection string is only stored here. No connection is opened until the report method runs.
''' </summary>
Public Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub



      Public Function BUSCAR_DE_UMA_ACTIVIDADE(Data_Inicio50 As DateTime, Data_Fim50 As DateTime, Username50 As String) As List(Of VendaDoCaixaDetalhadissimoRELATORIO)

        Dim Valor_inicial_desta_caixa As Double = 0
        ' The opening balance of the cash register is looked up only for a single-day report. It
        ' uses the register code found for this user on that date. For a date range it stays 0, so
        ' GlobalValorInicial shows zero and GlobalValorFinal equals GlobalValorPago.
        If Data_Inicio50 = Data_Fim50 Then
            Dim CaixaINF As New CaixaIndividual(String_de_conexao_local80)
            Dim COD As String = CaixaINF.BUSCAR_CODIGO_CAIXA_POR_DATA(Username50, Data_Inicio50)
            Valor_inicial_desta_caixa = CaixaINF.buscar_valor_inicial_desta_caixa(COD)
        End If

        Dim Nome_do_Utilizador_que_estar_a_Recuperar As String = Username50

        Dim DbConn1 As New OleDb.OleDbConnection
        Dim DbCmd1 As New OleDb.OleDbCommand


        DbConn1.ConnectionString = String_de_conexao_local80
        DbConn1.Open()
        Try


        Dim SQLConstruirCriterio As String
        If UCase(Username50) = "TODOS" Then
            SQLConstruirCriterio = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
        Else
            SQLConstruirCriterio = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) AND Username = ?"
        End If

        Dim SQLOrdenacaoDestaBusca As String = " ORDER BY CodigoDoDocumentoNoSaft ASC"

        Dim LinhaDeColunasParaTbBarraDoProjecto01 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda,"
        Dim LinhaDeColunasParaTbBarraDoProjecto02 As String = "DataRegistoDiario, UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        Dim LinhaDeColunasParaTbBarraDoProjecto03 As String = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata, Username, EstadoDoDocumento, TipoDeEmissao"
        Dim LinhaDeColunasParaTbBarraDoProjecto As String = LinhaDeColunasParaTbBarraDoProjecto01 & LinhaDeColunasParaTbBarraDoProjecto02 & LinhaDeColunasParaTbBarraDoProjecto03

        Dim strSql1 As String = "SELECT " & LinhaDeColunasParaTbBarraDoProjecto & " FROM tb03VendasMercadoria WHERE " & SQLConstruirCriterio & SQLOrdenacaoDestaBusca

        DbCmd1.CommandText = strSql1
        DbCmd1.CommandType = CommandType.Text
        DbCmd1.Connection = DbConn1
        ' OleDb binds "?" placeholders by position, not by name. These parameters must therefore
        ' be added in the same order as the placeholders: start date, end date, then user. The
        ' dates are sent as text and converted back by CDATE inside the query.
        DbCmd1.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        DbCmd1.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        If UCase(Username50) <> "TODOS" Then
            DbCmd1.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        Dim ReaderSpaces1 As OleDb.OleDbDataReader
        ReaderSpaces1 = DbCmd1.ExecuteReader()


        '=========================================================
        'Crair a lista de actividade
        '=========================================================
        Dim ListaActividade01 As New List(Of VendaDoCaixaDetalhadissimoRELATORIO)
        ' Counts sales, not product lines. Every line of the same sale gets the same NumeroOrdem.
        Dim Contador01 As Integer = 0

        'Controlar expressao para cada teste
        Dim ValorTotalLiquido As Double
        ' These running totals are never reset inside the loop. Each row therefore shows
        ' cumulative values up to and including its own sale.
        Dim ValorTotalAnulado As Double
        Dim Acumulado_EmCliente As Double
        Dim ValorTotalSemIva As Double = 0
        Dim AcumuladoDoJa As Double = 0
        Dim sb As String

        Dim Descricao01 As String
        Dim Descricao02 As String
        Dim Descricao03 As String

        '==================================================================================================
        Dim CorDoDocumento As String
        ' Sales come in ascending CodigoDoDocumentoNoSaft order, and the running totals follow
        ' that order.
        While ReaderSpaces1.Read = True

            Contador01 += 1
            Dim CodigoDeVenda As String = ReaderSpaces1.Item("CodigoVenda").ToString
            Dim FACTURA As String = ReaderSpaces1.Item("CodigoDoDocumentoNoSaft").ToString
            Dim NomeCliente As String = ReaderSpaces1.Item("NomeCliente").ToString
            Dim OperadorDaFactura As String = ReaderSpaces1.Item("Username").ToString

            Dim DATA_DO_DIARIO As DateTime = CDate(ReaderSpaces1.Item("DataRegistoDiario"))
            Dim ESTADO As String = ReaderSpaces1.Item("EstadoDoDocumento").ToString
            Dim TipoDeEmissao As String = ReaderSpaces1.Item("TipoDeEmissao").ToString

            ' These columns are converted implicitly to Double. A null value in any of them makes
            ' the conversion throw. That ends the method through the Finally block, and no list is
            ' returned.
            Dim ValorDaVenda As Double = ReaderSpaces1.Item("ValorVenda")
            Dim ImpostoDeConsumo As Double = ReaderSpaces1.Item("ImpostoDeConsumo")
            Dim DescontoComercial As Double = ReaderSpaces1.Item("DescontoComercial")
            Dim DescontoFinanceiro As Double = ReaderSpaces1.Item("DescontoFinanceiro")


            Dim ValorDoDesconto As Double = DescontoComercial + DescontoFinanceiro

            ' Example: a sale of 1000 with 140 tax, 50 commercial discount and 10 financial
            ' discount gives 1000 + 140 - 60 = 1080.
            Dim ValorDaVenda2 As Double = ValorDaVenda + ImpostoDeConsumo - ValorDoDesconto

            CorDoDocumento = "Black"


            ValorTotalSemIva += ValorDaVenda2

            ' An annulled document ("A") counts only as annulled and is coloured red, even when
            ' its type is "FT". Only documents that are not annulled and have type "FT" go into
            ' AcumuladoDoJa. Every other document is counted only in the gross total.
            If ESTADO = "A" Then
                ValorTotalAnulado = ValorTotalAnulado + ValorDaVenda2
                CorDoDocumento = "Red"
            ElseIf TipoDeEmissao = "FT" Then
                AcumuladoDoJa = AcumuladoDoJa + ValorDaVenda2
                CorDoDocumento = "Black"
            End If


            ' Example: an FT sale of 1000, an annulled sale of 500, and a non-FT sale of 300. The
            ' gross total is 1800 and the annulled total is 500, which gives a net of 1300.
            ' AcumuladoDoJa is 1000, so Acumulado_EmCliente is 300.
            ValorTotalLiquido = ValorTotalSemIva - ValorTotalAnulado


            Acumulado_EmCliente = ValorTotalLiquido - AcumuladoDoJa


            '===============================================================================
            Dim ValorTotalLiquido2 As Double = ValorTotalLiquido
            ' The final balance is the non-FT net amount plus the register's opening value. In the
            ' example above, with an opening value of 200, this is 300 + 200 = 500.
            Dim VALOR_INICIAL_MAIS_TUDO As Double = Acumulado_EmCliente + Valor_inicial_desta_caixa
            Descricao01 = "NUMERAÇÃO: " & Contador01 & vbCrLf
            Descricao02 = "Valor da venda: " & ValorDaVenda2 & vbCrLf & "Estado: " & ESTADO & vbCrLf & "FACTURA: " & FACTURA & vbCrLf
            Descricao03 = "Valor da acumulado: " & ValorTotalSemIva
            sb = Descricao01 & vbCrLf & Descricao02 & vbCrLf & Descricao03


            Dim ListaDeVendasDetalhes01 As New List(Of VendaDoCaixaDetalhadissimo)
            ' Product lines are read per sale using its CodigoVenda. A sale with no lines adds no
            ' rows, but it still changes the totals and the counter.
            ListaDeVendasDetalhes01 = VendaDoCaixaDetalhadissimo.BUSCAR_DE_UMA_ACTIVIDADE(String_de_conexao_local80, CodigoDeVenda)


            For Each VendasDetalhes As VendaDoCaixaDetalhadissimo In ListaDeVendasDetalhes01

                Dim VendasDetalhesINF As New VendaDoCaixaDetalhadissimoRELATORIO(String_de_conexao_local80)
                ' The sale counter is passed with a length of 3 to build the order number shown on
                ' each row.
                VendasDetalhesINF.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador01, 3)

                VendasDetalhesINF.NomeOperadorRelatorio = Nome_do_Utilizador_que_estar_a_Recuperar
                VendasDetalhesINF.NomeCliente = NomeCliente

                VendasDetalhesINF.NomeDeUsuario = USER_NAME
                VendasDetalhesINF.CorDoDocumento = CorDoDocumento

                VendasDetalhesINF.CodigoVendaAGT = FACTURA

                VendasDetalhesINF.NomeOperadorDaFactura = OperadorDaFactura

                ' GlobalValorVenda and GlobalValorVendaLiquida both come from the same net total.
                ' It is taken after annulled documents are subtracted.
                VendasDetalhesINF.GlobalValorVenda = COLOCAR_NO_FORMATO_CLIENTE(ValorTotalLiquido, False, "AOA", 4)

                VendasDetalhesINF.GlobalValorAnulado = COLOCAR_NO_FORMATO_CLIENTE(ValorTotalAnulado, False, "AOA", 4)
                VendasDetalhesINF.GlobalValorVendaLiquida = COLOCAR_NO_FORMATO_CLIENTE(ValorTotalLiquido2, False, "AOA", 4)
                VendasDetalhesINF.GlobalValorCaixa = COLOCAR_NO_FORMATO_CLIENTE("777", False, "AOA", 4)
                VendasDetalhesINF.GlobalValorBanco = COLOCAR_NO_FORMATO_CLIENTE("777", False, "AOA", 4)

                ' GlobalValorCliente holds the FT total. GlobalValorPago holds the net amount
                ' outside FT documents. Both are cumulative up to this sale.
                VendasDetalhesINF.GlobalValorCliente = COLOCAR_NO_FORMATO_CLIENTE(AcumuladoDoJa, False, "AOA", 4)
                VendasDetalhesINF.GlobalValorPago = COLOCAR_NO_FORMATO_CLIENTE(Acumulado_EmCliente, False, "AOA", 4)
                VendasDetalhesINF.GlobalValorInicial = COLOCAR_NO_FORMATO_CLIENTE(Valor_inicial_desta_caixa, False, "AOA", 4)
                VendasDetalhesINF.GlobalValorFinal = COLOCAR_NO_FORMATO_CLIENTE(VALOR_INICIAL_MAIS_TUDO, False, "AOA", 4)
                VendasDetalhesINF.DataDaVenda = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DATA_DO_DIARIO)

                Dim VendasDetalhesCalcula01 As New VendasDetalhesCalcula(dalbenia.String_de_Conexao, VendasDetalhesINF.CodigoVendaSige)

                Dim ValorDoIva As Double = VendasDetalhesCalcula01.Valor_Total_do_IVA
                '=============================================================================================


                VendasDetalhesINF.CodigoProduto = VendasDetalhes.CodigoProduto
                VendasDetalhesINF.NomeProduto = VendasDetalhes.NomeProduto
                VendasDetalhesINF.Quantidade = VendasDetalhes.Quantidade
                VendasDetalhesINF.PrecoUnitarioProduto = VendasDetalhes.PrecoUnitarioProduto
                VendasDetalhesINF.PrecoTotalProdutoDouble = VendasDetalhes.PrecoTotalProdutoDouble
                VendasDetalhesINF.PrecoTotalProduto = COLOCAR_NO_FORMATO_CLIENTE(VendasDetalhesINF.PrecoTotalProdutoDouble, False, "AOA", 4)


                Dim CaminhoDaLogo As String = ""
                Dim CaminhoDaFundo As String = ""
                Dim LEGENDA_MODO_DEUSO As String = ""
                Dim NIFDaEmpresa As String = ""
                Dim NomeDaEmpresa As String = ""
                Dim EnderecoDaEmpresa As String = ""
                Dim TelefoneEmpresa As String = ""
                Dim EmailDaEmpresa As String = ""
                Dim DadosBancariosDaEmpresa As String = ""

                ' In "FORMAÇÃO" mode the header uses the developer's details and a mode legend.
                ' Otherwise it uses the company's registered details and its bank account data.
                If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    LEGENDA_MODO_DEUSO = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                    NIFDaEmpresa = programador.NIF_Desenvolvedor
                    EmailDaEmpresa = programador.Correio_Electronico
                    TelefoneEmpresa = programador.Cont_Telefonicos
                    EnderecoDaEmpresa = programador.Endereco
                    NomeDaEmpresa = UCase(programador.Nome_da_empresa_produtora)
                    CaminhoDaLogo = Application.StartupPath + "/Logonata.png"
                    CaminhoDaFundo = Application.StartupPath + "/Logonata.png"
                    DadosBancariosDaEmpresa = programador.Informacao_bancaria
                Else

                    LEGENDA_MODO_DEUSO = ""
                    NIFDaEmpresa = NÓS_SOMOS.Contribuinte
                    EmailDaEmpresa = NÓS_SOMOS.Email
                    TelefoneEmpresa = NÓS_SOMOS.Telefones
                    EnderecoDaEmpresa = NÓS_SOMOS.Sede
                    NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)

                    CaminhoDaLogo = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                    CaminhoDaFundo = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"

                    '===================================================================================================
                    Dim ContaBancariaINF As New ContaBancariaINF(dalbenia.String_de_Conexao)

                    ContaBancariaINF = NÓS_GOSTAMOS.DE_BANCOS
                    '=================================================
                    DadosBancariosDaEmpresa = ContaBancariaINF.DadosDasContas
                End If

                VendasDetalhesINF.LegendaModoDeUso = LEGENDA_MODO_DEUSO
                VendasDetalhesINF.NIFDaEmpresa = NIFDaEmpresa
                VendasDetalhesINF.EmailDaEmpresa = EmailDaEmpresa
                VendasDetalhesINF.DadoTelefonico = TelefoneEmpresa
                VendasDetalhesINF.EnderecoDaEmpresa = EnderecoDaEmpresa

                Dim TextoCabecalho As String
                Dim NIF01 As String = "NIF: " & VendasDetalhesINF.NIFDaEmpresa & vbCrLf
                Dim Texto01 As String = "ENDEREÇO: " & VendasDetalhesINF.EnderecoDaEmpresa & vbCrLf
                Dim Texto02 As String = "EMAIL: " & VendasDetalhesINF.EmailDaEmpresa & vbCrLf
                Dim Texto03 As String = "TELEFONE: " & VendasDetalhesINF.DadoTelefonico

                ' The header text is built here from the mode-dependent values. Later assignments
                ' overwrite NIFDaEmpresa and TelefoneEmpresa with the company's own data. In
                ' training mode, the header and those two properties can therefore show different
                ' details.
                TextoCabecalho = UCase(NIF01 & Texto01 & Texto02 & Texto03)

                VendasDetalhesINF.CabecalhoDoRelatorio = TextoCabecalho

                VendasDetalhesINF.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN
                VendasDetalhesINF.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

                ' The company name comes from the company record in both modes. The mode-dependent
                ' name chosen above is not used for the row.
                VendasDetalhesINF.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
                VendasDetalhesINF.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
                VendasDetalhesINF.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

                ' A single-day report shows one date. A range shows "start - end", with both dates
                ' in dd-mm-yyyy format.
                If Data_Inicio50 = Data_Fim50 Then
                    VendasDetalhesINF.PeriodoDoRelatorio = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Inicio50)
                Else
                    VendasDetalhesINF.PeriodoDoRelatorio = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Inicio50) & " - " & FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Fim50)
                End If

                ' The name shown is the full name of the logged-in user, abbreviated to 22
                ' characters. It is not the operator of the invoice or the user passed to the
                ' report. NomeDoResponsavel repeats that abbreviated name.
                Dim NomeTodo As String = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, VendasDetalhesINF.NomeDeUsuario)
                Dim NomeAbreviado As String = Abreviar(NomeTodo, 22)

                VendasDetalhesINF.NomeDoUsuario = NomeAbreviado
                VendasDetalhesINF.NomeDoUsuarioActual = NOME_COMPLETO
                VendasDetalhesINF.NomeDoResponsavel = VendasDetalhesINF.NomeDoUsuario
                VendasDetalhesINF.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
                VendasDetalhesINF.TelefoneEmpresa = NÓS_SOMOS.Telefones
                VendasDetalhesINF.TituloDoRelatorio = "HISTÓRICO DE VENDAS"

                VendasDetalhesINF.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa

                ' The signature line uses the current date when the report is built, not the sale
                ' date. It has the form "CITY, AOS dd DE month DE yyyy", with the day padded to
                ' two digits.
                Dim DiaDaAssinatura As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesDaassinatura As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
                VendasDetalhesINF.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DiaDaAssinatura & " DE " & MesDaassinatura & " DE " & Now.Year

                ' Each product line becomes its own row. Rows of the same sale share every
                ' sale-level and total field and differ only in the product fields.
                ListaActividade01.Add(VendasDetalhesINF)

            Next

        End While

        ' The Finally block still runs after this Return, so the connection is closed before the
        ' caller receives the list.
        Return ListaActividade01
        Finally
            ' The connection is closed after all sales and their product lines have been read, or when reading fails.
            DbConn1.Close()
        End Try
    End Function




End Class
