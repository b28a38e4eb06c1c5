''' <summary>
''' Builds one report row for each billing document that is returned for a date range, user and cash
''' register. Each raw document becomes display values: status and colour, formatted amounts, stamp
''' duty, net value and the company header. LISTAR_VENDAS walks the documents in the order the list
''' supplies them, numbering rows from 1. It keeps running totals per document type across the whole
''' loop, so each row carries totals up to and including its own document, and the last row holds
''' the figures for the full period. The connection string given to the constructor is only handed
''' on to the row objects, while the database lookups inside the loop use the shared connection
''' settings.
''' </summary>
Public Class FacturacaoDetalhadoRELATORIO
    Public Property NumeroOrdem As String
    Public Property CodigoVendaSige As String
    Public Property CodigoVendaAGT As String
    Public Property DataVenda As String
    Public Property DataHoraVenda As String
    Public Property EstadoDoDocumentoPT As String
    Public Property EstadoDoDocumentoAO As String
    Public Property EstaAnuladoEN As Boolean
    Public Property CodDeAnulamento As String
    Public Property NomeDaEmpresa As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property TaxaImpostoSelo As Double
    Public Property TaxaImpostoSeloTexto As Double
    Public Property ImpostoSelo As Double
    Public Property ImpostoSeloTexto As String
    Public Property InfoCertificadoAGT As String
    Public Property LegendaModoDeUso As String
    Public Property CabecalhoDoRelatorio As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property PeriodoDoRelatorio As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoUsuario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property NomeDoUsuarioActual As String
    Public Property DataAssinatura As String
    Public Property AnoFiscal As Integer
    Public Property DataHoraAbertura As String
    Public Property DataHoraFecho As String
    Public Property NomeModulo As String
    Public Property CodigoTipoDocumento As String
    Public Property NomeTipoDocumento As String
    Public Property CodigoModuloOrigem As String
    Public Property NomeModuloOrigem As String
    Public Property CodigoModulo As String
    ''' <summary>
    ''' Set only by the constructor; in this code it is only read to construct each row object.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property ValorBanco As Double
    Public Property ValorCaixa As Double
    Public Property ValorBancoTexto As String
    Public Property ValorCaixaTexto As String
    Public Property ValorEmDinheiro As Double
    Public Property ValorEmDinheiroTexto As String
    Public Property ValorCliente As Double
    Public Property ValorClienteTexto As String
    Public Property DescontoComercial As Double
    Public Property DescontoComercialTexto As String
    Public Property DescontoFinanceiro As Double
    Public Property DescontoFinanceiroTexto As String
    Public Property ValorDebitado As Double
    Public Property ValorDebitadoTexto As String
    Public Property ValorCreditado As Double
    Public Property ValorCreditadoTexto As String
    Public Property ValorDaVendaSemIVA As Double
    Public Property ValorDoIva As Double
    Public Property ValorDoIvaTexto As String
    Public Property ValorDaVendaComIva As Double
    Public Property ValorDaVendaComIVATexto As String
    Public Property ValorLiquido As Double
    Public Property ValorLiquidoTexto As String
    ''' <summary>
    ''' Formatted running totals copied onto every row; they are cumulative up to that row, not
    ''' totals for the row's own document.
    ''' </summary>
    Public Property GlobalValorTodosDocumentos As String
    Public Property GlobalValorProformas As String
    Public Property GlobalValorFacturas As String
    Public Property GlobalValorFacturasRecibo As String
    Public Property GlobalValorRecibos As String
    Public Property GlobalValorNotasDeCredito As String
    Public Property GlobalValorNotasDeEncomendas As String
    Public Property GlobalValorFacturadoReal As String
    Public Property GrupoOrigem As String
    Public Property GrupoModulo As String
    Public Property GrupoTipoDocumento As String
    ''' <summary>
    ''' Holds the colour name "Black" or "Red" for the row's text, decided from the annulled status,
    ''' the document type and the colour flag.
    ''' </summary>
    Public Property CorDoEstado As String


    ''' <summary>
    ''' The connection string is stored as given; nothing checks it for empty or null.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    
    ''' <summary>
    ''' The dates, username and register id only filter the document query. When MundoColorido50 is
    ''' False, every row's colour is forced to black.
    ''' </summary>
    Public Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String, ByVal IdCaixaIndividual50 As String, ByVal MundoColorido50 As Boolean) As List(Of FacturacaoDetalhadoRELATORIO)
        Dim Lista_global As New List(Of FacturacaoDetalhadoRELATORIO)

        Dim i As Integer = 0
        Dim Lista As New List(Of ListaDocumentoFacturacao)
        ' Every document returned here yields exactly one row, even when its type code is
        ' unrecognised.
        Lista = ListaDocumentoFacturacao.LISTAR_TODOS_DOCUMENTOS(Data_Inicio50, Data_Fim50, Username50, IdCaixaIndividual50)

        ' These accumulators are declared outside the loop, so they keep growing from row to row
        ' and are never reset.
        Dim GlobalValorTodosDocumentos As Double = 0
        Dim GlobalValorProformas As Double = 0
        Dim GlobalValorFacturas As Double = 0
        Dim GlobalValorFacturasRecibo As Double = 0
        Dim GlobalValorRecibos As Double = 0
        Dim GlobalValorNotasDeCredito As Double = 0
        Dim GlobalValorNotasDeEncomendas As Double = 0
        Dim GlobalValorFacturadoReal As Double = 0

        For Each item In Lista
            i += 1
            Dim s As New FacturacaoDetalhadoRELATORIO(String_de_conexao_local80)
            ' Row number i counts from 1 and is converted to text with a length of 3 before it is
            ' stored.
            s.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
            s.CodigoVendaSige = item.CodigoDocumentoSige
            s.CodigoCliente = item.CodigoCliente
            s.NomeCliente = item.NomeDoCliente
            ' The raw document value is treated as the amount before VAT and before the commercial
            ' discount; see the calculation below.
            s.ValorDaVendaSemIVA = item.ValorDoDocumento
            s.DataVenda = CStr(item.DataHoraEmissao)
            s.DataHoraVenda = CStr(item.DataHoraEmissao)
            s.NomeDeUsuario = item.UsernameEmissor
            s.ValorCliente = item.ValorPagoPrazo
            s.ValorCaixa = item.ValorPagoNaCaixa
            s.ValorBanco = item.ValorPagoNoBanco
            s.ValorDebitado = item.ValorDoDebito
            s.ValorCreditado = item.ValorDoCredito
            s.DescontoComercial = item.DescontoComercial
            s.DescontoFinanceiro = item.DescontoFinanceiro
            s.ValorDoIva = item.ImpostoDeConsumo
            s.CodigoTipoDocumento = item.CodigoTipo

            Dim ValorDosDescontos As Double = s.DescontoComercial + s.DescontoFinanceiro

            s.EstadoDoDocumentoPT = item.EstadoDoDocumento
            s.CodigoVendaAGT = item.CodigoDocumentoAGT
            s.CodigoModulo = item.CodigoModulo

            ' A document counts as annulled when its status is "A", compared after upper-casing,
            ' so "a" also matches.
            s.EstaAnuladoEN = ((UCase(s.EstadoDoDocumentoPT) = "A"))
            s.CorDoEstado = "Black"

            ' Annulled documents have their credit, cash and bank amounts zeroed before
            ' formatting, so the texts show zero, and the row turns red.
            If s.EstaAnuladoEN = True Then
                s.ValorCliente = 0
                s.ValorCaixa = 0
                s.ValorBanco = 0
                s.EstadoDoDocumentoAO = "Anulado"

                s.CorDoEstado = "Red"

                ' Debit and credit are also zeroed for annulled documents, so their formatted
                ' values show zero too.
                If s.EstaAnuladoEN = True Then
                    s.ValorDebitado = 0
                    s.ValorCreditado = 0

                End If

            Else

                s.EstadoDoDocumentoAO = "Normal"

                ' A credit note ("NC") is shown in red even when it is not annulled.
                If s.CodigoTipoDocumento = "NC" Then
                    s.CorDoEstado = "Red"

                Else
                    s.CorDoEstado = "Black"
                End If

            End If


            ' Runs after the status logic, so with colour turned off no row keeps red.
            If MundoColorido50 = False Then
                s.CorDoEstado = "Black"
            End If

            s.NomeModulo = s.CodigoModulo

            ' Every amount text uses the same call, passing False, the "AOA" currency code and 4.
            s.ValorClienteTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorCliente, False, "AOA", 4)
            s.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorCaixa, False, "AOA", 4)
            s.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorBanco, False, "AOA", 4)
            s.ValorDebitadoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorDebitado, False, "AOA", 4)


            s.NomeTipoDocumento = item.NomeTipo


            Dim ValorEmDinheiro As Double = s.ValorCaixa + s.ValorBanco + s.ValorCliente
            Dim ValorEmDinheiroPagoNaCaixaEBanco As Double = s.ValorCaixa + s.ValorBanco

            Dim ValorDaVendaSemIVA As Double

            ' Worked example: with a document value of 1000, a commercial discount of 100 and VAT
            ' of 126, the value with VAT is 900 + 126 = 1026.
            ValorDaVendaSemIVA = s.ValorDaVendaSemIVA - s.DescontoComercial

            s.ValorDaVendaComIva = ValorDaVendaSemIVA + s.ValorDoIva


            ' The stamp duty rate is read from shared state and used as a percentage.
            s.TaxaImpostoSelo = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo
            s.TaxaImpostoSeloTexto = s.TaxaImpostoSelo

            ' Stamp duty is charged on the value with VAT, before the financial discount: at a
            ' rate of 1, 1026 gives 10.26. It is then forced to zero for annulled documents.
            s.ImpostoSelo = s.ValorDaVendaComIva * (s.TaxaImpostoSelo / 100)
            If s.EstaAnuladoEN = True Then
                s.ImpostoSelo = 0
            End If
            s.ImpostoSeloTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ImpostoSelo, False, "AOA", 4)

            ' Only cash and bank payments count here, not the amount on credit, and both are
            ' already zero for annulled documents.
            s.ValorEmDinheiro = s.ValorCaixa + s.ValorBanco


            ' Continuing the example, a financial discount of 50 gives a net value of 1026 - 50 =
            ' 976.
            s.ValorLiquido = s.ValorDaVendaComIva - s.DescontoFinanceiro
            s.ValorLiquidoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorLiquido, False, "AOA", 4)
            s.ValorDaVendaComIVATexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(s.ValorDaVendaComIva, False, "AOA", 4)



            ' Creates a detail calculator for this document's Sige code on the shared connection
            ' and reads its total VAT, which means one lookup for every row.
            Dim CALCULARESUMO As Lanrobex.VendasDetalhesCalcula = New Lanrobex.VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, s.CodigoVendaSige)
            Dim ValorTotalDoIVA As Double = CALCULARESUMO.Valor_Total_do_IVA


            ' Only documents that are not annulled add to the totals. This check compares against
            ' "A" exactly, unlike the upper-cased check above.
            If s.EstadoDoDocumentoPT <> "A" Then
                ' Proformas ("PP" and "OR"), invoices ("FT"), invoice-receipts ("FR") and receipts
                ' ("RE" and "RC") each add the document value minus both discounts to their own
                ' total.
                If s.CodigoTipoDocumento = "PP" Or s.CodigoTipoDocumento = "OR" Then
                    GlobalValorProformas += item.ValorDoDocumento - item.DescontoComercial - item.DescontoFinanceiro
                ElseIf s.CodigoTipoDocumento = "FT" Then
                    GlobalValorFacturas += item.ValorDoDocumento - item.DescontoComercial - item.DescontoFinanceiro
                ElseIf s.CodigoTipoDocumento = "FR" Then
                    GlobalValorFacturasRecibo += item.ValorDoDocumento - item.DescontoComercial - item.DescontoFinanceiro

                ElseIf s.CodigoTipoDocumento = "NE" Then

                    ' Order notes use the total amount paid, not the document value, before the
                    ' discounts are subtracted.
                    GlobalValorNotasDeEncomendas += item.ValorPagoTotal - item.DescontoComercial - item.DescontoFinanceiro

                ElseIf s.CodigoTipoDocumento = "NC" Then

                    ' Credit notes add their credit amount with no discount adjustment. The client
                    ' name is then suffixed with the origin document's code in brackets.
                    GlobalValorNotasDeCredito += item.ValorDoCredito

                    s.NomeCliente = s.NomeCliente & " [" & item.DocumentoOrigemAGT & "]"

                ElseIf s.CodigoTipoDocumento = "RE" Or s.CodigoTipoDocumento = "RC" Then
                    GlobalValorRecibos += item.ValorDoDocumento - item.DescontoComercial - item.DescontoFinanceiro
                Else
                    ' An unrecognised type shows a blocking message for each such document. The
                    ' row is still added but affects no total.
                    MessageBox.Show("Tipo de documento inválido: " & s.CodigoTipoDocumento)
                End If
            End If

            ' Real invoiced value is invoice-receipts + order notes + receipts - credit notes, so
            ' proformas and plain invoices are excluded: 500 + 200 + 300 - 100 = 900.
            GlobalValorFacturadoReal = GlobalValorFacturasRecibo + GlobalValorNotasDeEncomendas + GlobalValorRecibos - GlobalValorNotasDeCredito

            ' These formatted copies capture the running totals at this point in the loop.
            s.GlobalValorProformas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorProformas, False, "AOA", 4)
            s.GlobalValorFacturas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorFacturas, False, "AOA", 4)
            s.GlobalValorFacturasRecibo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorFacturasRecibo, False, "AOA", 4)
            s.GlobalValorNotasDeEncomendas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorNotasDeEncomendas, False, "AOA", 4)
            s.GlobalValorNotasDeCredito = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorNotasDeCredito, False, "AOA", 4)
            s.GlobalValorRecibos = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorRecibos, False, "AOA", 4)
            s.GlobalValorFacturadoReal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalValorFacturadoReal, False, "AOA", 4)


            Dim CabecalhoDoRelatorioNIF, CabecalhoDoRelatorioEndereco, CabecalhoDoRelatorioEmail, CabecalhoDoRelatorioTelefone As String
            Dim EmailDaEmpresa As String = ""
            Dim EnderecoDaEmpresa As String = ""
            Dim NIFDaEmpresa As String = ""
            Dim TelefoneDaEmpresa As String = ""
            Dim NomeDaEmpresa As String = ""
            Dim CaminhoLogo As String = ""
            Dim CaminhoFundo As String = ""
            Dim InforBancaria As String = ""
            Dim LegendaModoDeUso As String = ""

            ' Training mode is detected by the upper-cased mode text equalling "FORMAÇÃO". In that
            ' mode the header uses the developer's details and the usage caption instead of the
            ' company's own.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                LegendaModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso

                NIFDaEmpresa = Lanrobex.programador.NIF_Desenvolvedor
                EmailDaEmpresa = Lanrobex.programador.Correio_Electronico
                TelefoneDaEmpresa = Lanrobex.programador.Cont_Telefonicos
                EnderecoDaEmpresa = Lanrobex.programador.Endereco
                NomeDaEmpresa = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                CaminhoLogo = Application.StartupPath & "/Logonata.png"
                CaminhoFundo = Application.StartupPath & "/Logonata.png"
                InforBancaria = Lanrobex.programador.Informacao_bancaria
            Else
                LegendaModoDeUso = ""

                NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
                EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
                NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                CaminhoLogo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CaminhoFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"


                ' In normal mode the bank object is replaced by the one held in shared state, and
                ' its account data becomes the bank text.
                Dim DadosBancarios As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

                DadosBancarios = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS

                InforBancaria = CStr(DadosBancarios.DadosDasContas)


            End If

            ' Only the caption, NIF, email, phone and address chosen above are copied onto the
            ' row.
            s.LegendaModoDeUso = LegendaModoDeUso
            s.NIFDaEmpresa = NIFDaEmpresa
            s.EmailDaEmpresa = EmailDaEmpresa
            s.DadoTelefonico = TelefoneDaEmpresa
            s.EnderecoDaEmpresa = EnderecoDaEmpresa


            ' The header is four labelled lines joined with new lines, and the whole block is
            ' upper-cased afterwards.
            CabecalhoDoRelatorioNIF = "NIF: " & s.NIFDaEmpresa & vbNewLine
            CabecalhoDoRelatorioEndereco = "ENDEREÇO: " & s.EnderecoDaEmpresa & vbNewLine
            CabecalhoDoRelatorioEmail = "EMAIL: " & s.EmailDaEmpresa & vbNewLine
            CabecalhoDoRelatorioTelefone = "TELEFONE: " & s.DadoTelefonico


            s.CabecalhoDoRelatorio = UCase(CabecalhoDoRelatorioNIF & CabecalhoDoRelatorioEndereco & CabecalhoDoRelatorioEmail & CabecalhoDoRelatorioTelefone)


            ' The footer and certificate texts are built the same way for every row, with an empty
            ' string passed for the certificate.
            s.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            s.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ' The company name always comes from the company's own data, even in training mode.
            s.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            s.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            s.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' A single-day report shows one date; otherwise the period shows as "start - end".
            If Data_Inicio50 = Data_Fim50 Then

                s.PeriodoDoRelatorio = CStr(Data_Inicio50)
            Else
                s.PeriodoDoRelatorio = CStr(Data_Inicio50) & " - " & CStr(Data_Fim50)
            End If

            Dim NomeDoUsuarioResultado As String
            ' Looks up the emitting user's full name by username on the shared connection, then
            ' shortens it with a limit of 22.
            NomeDoUsuarioResultado = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, s.NomeDeUsuario)
            Dim NomeDoUsuarioTruncated As String = Torvalor.Textos.Abreviar(NomeDoUsuarioResultado, 22)
            s.NomeDoUsuario = NomeDoUsuarioTruncated


            ' NomeDoUsuarioActual is taken from EU2.NOME_COMPLETO, while the responsible name
            ' repeats the emitting user's shortened name.
            s.NomeDoUsuarioActual = EU2.NOME_COMPLETO
            s.NomeDoResponsavel = s.NomeDoUsuario
            ' This runs after the header text is built, so the header keeps whichever NIF was
            ' chosen above, while this property always holds the company's own NIF.
            s.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            s.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            s.TituloDoRelatorio = "HISTÓRICO DE VENDAS"
            s.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            Dim DiaEmTexto, MesEmTexto As String

            DiaEmTexto = CStr(Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2))
            MesEmTexto = CStr(Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month))
            ' The signature line is the upper-cased city, the day as two characters, the month
            ' name looked up from its number, and the year, all taken from the current clock.
            s.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaEmTexto & " DE " & MesEmTexto & " DE " & Now.Year


            'Novo Relatório: (Começa)
            s.GrupoOrigem = "xxxxxxxxxxxxxxxx"
            ' The grouping keys are the upper-cased module and type names. GrupoOrigem has the
            ' same fixed text on every row, so grouping by origin puts every row in one group.
            s.GrupoModulo = UCase(item.NomeModulo)
            s.GrupoTipoDocumento = UCase(item.NomeTipo)
            'Novo Relatório: (Termina)

            Lista_global.Add(s)

        Next

        ' The rows come back in the document list's order, and an empty document list yields an
        ' empty list.
        Return Lista_global
    End Function

End Class
