' Builds the rows of a detailed sales report for a date range, one object per sale line, with this
' class acting both as the query runner and as the row type. The constructor keeps an OleDb
' connection string. BUSCAR_DE_UMA_ACTIVIDADE uses it to join sale lines to their sales,
' optionally filtered by username, and hands the same string to every row it creates. While
' reading, the method keeps running totals of sold, annulled and FT amounts plus the register's
' initial value, so each row carries the totals reached so far and the last row holds them for the
' whole result. Each row also gets company header, signature and operator data from shared
' application state, chosen by the usage mode.
Imports System.BitConverter
Imports System.Data.OleDb.OleDbException
Imports System.Math
Imports System.Drawing.Printing
Imports Torvalor
Imports Torvalor.UniversalForms
Imports PelvoBex.UTILIZADORES
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
Imports Lanrobex
''' <summary>
''' Instances returned by BUSCAR_DE_UMA_ACTIVIDADE are report rows: line data plus report-wide text
''' repeated on every row.
''' </summary>
Public Class VendaDoCaixaDetalhadissimoRELATORIO1
    Property NumeroOrdem As String
    Property CodigoVendaSige As String
    Property CodigoVendaAGT As String

    Property NomeDaEmpresa As String
    Property CodigoCliente As String
    Property NomeCliente As String
    Property EstadoDoDocumentoPT As String
    Property EstadoDoDocumentoAO As String
    Property EstaAnuladoEN As Boolean
    Property CodDeAnulamento As String
    Property DataHoraAbertura As String
    Property DataHoraFecho As String
    Property DataDaVenda As String
    Property PeriodoDoRelatorio As String
    Property NomeDeUsuario As String
    Property NomeDoUsuario As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property NomeDoUsuarioActual As String
    Property DataAssinatura As String
    Property NomeOperadorDaFactura As String
    Property NomeOperadorRelatorio As String
    Property CaminhoLogo1 As String
    Property FotoDados As String
    Property ActividadeDaEmpresa As String
    Property NIFDaEmpresa As String
    Property TelefoneEmpresa As String
    Property RodapePublicidadeJALNEVAN As String
    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String
    Property CabecalhoDoRelatorio As String
    Property AnoFiscal As Integer
    ''' <summary>
    ''' The GlobalValor properties hold amounts as text already formatted by
    ''' COLOCAR_NO_FORMATO_CLIENTE with "AOA" and 4, and are overwritten per row from the running
    ''' totals.
    ''' </summary>
    Property GlobalValorCaixa As String
    Property GlobalValorVenda As String
    Property GlobalValorVendaLiquida As String
    Property GlobalValorAnulado As String
    Property GlobalValorBanco As String
    Property GlobalValorCliente As String
    Property GlobalValorPago As String = 777
    Property GlobalValorInicial As String = 555
    Property GlobalValorFinal As String = 888
    Property CodigoModulo As String
    Property NomeModulo As String
    Property CorDoDocumento As String
    Property CodigoProduto As String
    Property NomeProduto As String
    Property Quantidade As String
    Property PrecoUnitarioProduto As String
    Property PrecoTotalProduto As String
    ''' <summary>
    ''' Unformatted line total kept next to its formatted text PrecoTotalProduto.
    ''' </summary>
    Property PrecoTotalProdutoDouble As Double


    ''' <summary>
    ''' Connection string shared by the query, the CaixaIndividual lookup and every row object the
    ''' loader creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    Function BUSCAR_DE_UMA_ACTIVIDADE(Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As List(Of VendaDoCaixaDetalhadissimoRELATORIO1)
        Dim COLUNAS1 As String
        Dim COLUNAS2 As String
        Dim COLUNAS3 As String
        Dim COLUNAS As String

        Dim ValorInicial As Double
        Dim CONTROLADOR_DE_VARIAVEIS As New Lanrobex.CaixaIndividual(String_de_conexao_local80)

        ' The initial value belongs to the register whose code is in NÓS_A_MINHA_CAIXA, whatever
        ' the dates or username; it only feeds GlobalValorInicial and GlobalValorFinal.
        ValorInicial = CONTROLADOR_DE_VARIAVEIS.buscar_valor_inicial_desta_caixa(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual)

        Dim Username_do_Utilizador_logado = Username50

        Dim conex As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        Dim CONDICOES As String
        Dim ORDENACOES As String

        conex.ConnectionString = String_de_conexao_local80
        conex.Open()


        If UCase(Username50) = "TODOS" Then

            ' The dates are turned into text with the current culture and parsed back by CDATE
            ' inside the query; only the username is sent as a parameter.
            CONDICOES = "V.CodigoVenda = " &
       "D.CodigoVenda AND CDATE(V.DataRegistoDiario) BETWEEN " &
       "CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else

            CONDICOES = "V.CodigoVenda = " &
       "D.CodigoVenda AND CDATE(V.DataRegistoDiario) BETWEEN " &
        "CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND V.Username = ?"
            ' OleDb binds parameters by position, so the name is ignored and this value fills the
            ' single "?" in CONDICOES.
            cmd.Parameters.AddWithValue("@Username", Username50)
        End If

        ORDENACOES = " ORDER BY V.CodigoDoDocumentoNoSaft ASC"

        ' COLUNAS1 and COLUNAS2 end with a comma so that plain concatenation gives one valid
        ' column list.
        COLUNAS1 = "D.CodigoProduto, D.PrecoUnitario, D.Quantidade, D.CMV, D.DesignacaoDoProduto, D.ValorDesconto, D.NomeUnidadeProduto,"
        COLUNAS2 = "V.CodigoCliente, V.NomeCliente, V.ValorVenda, V.DataRegistoDiario, V.UsuarioMesmo, V.ValorCliente, V.ValorCaixa, V.ValorBanco, V.DescontoComercial,"
        COLUNAS3 = "V.DescontoFinanceiro, V.ImpostoDeConsumo, V.EstadoDoDocumento, V.CodigoDoDocumentoNoSaft, V.CaeNata, V.Username, V.EstadoDoDocumento, V.TipoDeEmissao"
        COLUNAS = COLUNAS1 & COLUNAS2 & COLUNAS3

        ' The comma join with the CodigoVenda condition is an inner join, so a sale with no detail
        ' lines yields no row and a sale with several lines yields one row per line.
        Dim STR As String = "SELECT " & COLUNAS & " FROM tb03DetalheVendaMercadorias AS D, tb03VendasMercadoria AS V WHERE " & CONDICOES & ""
        cmd.CommandText = STR
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        Dim indice = cmd.ExecuteReader


        Dim Lista_de_sequencias = New List(Of VendaDoCaixaDetalhadissimoRELATORIO1)()
        Dim Contador = 0
        Dim acumulador As Double = 0.0

        Dim acumulado_anulado As Double = 0
        Dim acumulado_Pago As Double = 0

        While indice.Read()

            Contador += 1

            Dim VENDAPRO As New VendaDoCaixaDetalhadissimoRELATORIO1(String_de_conexao_local80)

            ' Contador starts at 1 for the first row and is passed with length 3 to build the
            ' order number.
            VENDAPRO.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)


            VENDAPRO.CodigoProduto = indice("CodigoProduto").ToString

            VENDAPRO.NomeProduto = indice("DesignacaoDoProduto").ToString

            VENDAPRO.Quantidade = indice("Quantidade").ToString


            VENDAPRO.PrecoUnitarioProduto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(indice("PrecoUnitario").ToString), False, "AOA", 4)


            ' Example: PrecoUnitario 2.5 and Quantidade 4 give 10, which is then formatted into
            ' PrecoTotalProduto.
            VENDAPRO.PrecoTotalProdutoDouble = indice("PrecoUnitario") * indice("Quantidade")

            VENDAPRO.PrecoTotalProduto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(VENDAPRO.PrecoTotalProdutoDouble, False, "AOA", 4)

            VENDAPRO.CodigoVendaAGT = indice("CodigoDoDocumentoNoSaft").ToString
            Dim DataSelc As Date = indice("DataRegistoDiario")
            VENDAPRO.NomeCliente = indice("NomeCliente").ToString
            VENDAPRO.NomeOperadorDaFactura = indice("Username").ToString

            Dim EstadoDocCOR = indice("EstadoDoDocumento").ToString


            Dim TipoDeEmissao = indice("TipoDeEmissao").ToString
            ' These are sale-level columns, so they repeat on every line of the same sale; a null
            ' in any of them makes the Double conversion throw.
            Dim ValorVenda As Double = indice("ValorVenda")
            Dim Imposto As Double = indice("ImpostoDeConsumo")
            Dim DescontoComercial As Double = indice("DescontoComercial")
            Dim DescontoFinanceiro As Double = indice("DescontoFinanceiro")
            Dim DESCONTOS As Double = DescontoComercial + DescontoFinanceiro


            ' Example: ValorVenda 1000, ImpostoDeConsumo 140, DescontoComercial 50 and
            ' DescontoFinanceiro 90 give 1000.
            Dim ValorTOTAL As Double = ValorVenda + Imposto - DESCONTOS
            VENDAPRO.NomeOperadorRelatorio = Username_do_Utilizador_logado
            VENDAPRO.NomeDeUsuario = EU2.USER_NAME
            VENDAPRO.CorDoDocumento = "Black"

            ' Adds once per joined row, so a sale with three lines adds its total three times.
            acumulador = acumulador + ValorTOTAL

            ' State "A" marks the row red and counts it as annulled; any other state counts toward
            ' acumulado_Pago only when TipoDeEmissao is "FT".
            If EstadoDocCOR = "A" Then
                acumulado_anulado = acumulado_anulado + ValorTOTAL

                VENDAPRO.CorDoDocumento = "Red"
            Else
                If TipoDeEmissao = "FT" Then
                    acumulado_Pago = acumulado_Pago + ValorTOTAL
                End If

                VENDAPRO.CorDoDocumento = "Black"
            End If
            ' Example over three rows with totals 100 (FT), 50 (state A) and 30 (other type):
            ' acumulador 180, annulled 50, paid 100, VALOR_LIQUIDO1 130, VALOR_LIQUIDO2 30; with
            ' an initial value of 20 the final value is 50.
            Dim VALOR_LIQUIDO1 As Double = acumulador - acumulado_anulado
            Dim VALOR_LIQUIDO2 As Double = VALOR_LIQUIDO1 - acumulado_Pago


            Dim VALOR_LIQUIDO As Double = VALOR_LIQUIDO2
            Dim ValorTOTAL_mais_o_Valor_Inicial As Double = VALOR_LIQUIDO + ValorInicial

            Dim CabecalhoFact = "NUMERAÇÃO: " & Contador & vbNewLine
            Dim Fatura1 = "Valor da venda: " & ValorTOTAL & vbNewLine & "Estado: " & EstadoDocCOR & vbNewLine & "FACTURA: " & VENDAPRO.CodigoVendaAGT & vbNewLine
            Dim Fatura2 = "Valor da acumulado: " & acumulador
            ' Opens a modal box for every row showing its number, total, state and document code
            ' plus the running total; the loop continues only after it is closed.
            MessageBox.Show(CabecalhoFact & vbNewLine & Fatura1 & vbNewLine & Fatura2)

            VENDAPRO.GlobalValorVenda = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_LIQUIDO1, False, "AOA", 4)




            ' Annulled total so far; GlobalValorVenda above holds the total minus annulled.
            VENDAPRO.GlobalValorAnulado = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(acumulado_anulado, False, "AOA", 4)

            VENDAPRO.GlobalValorVendaLiquida = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_LIQUIDO, False, "AOA", 4)

            VENDAPRO.GlobalValorCaixa = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl("777"), False, "AOA", 4)

            VENDAPRO.GlobalValorBanco = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl("777"), False, "AOA", 4)

            ' Despite the names, GlobalValorCliente receives the FT total and GlobalValorPago
            ' receives the net after removing both annulled and FT amounts.
            VENDAPRO.GlobalValorCliente = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(acumulado_Pago, False, "AOA", 4)

            VENDAPRO.GlobalValorPago = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_LIQUIDO2, False, "AOA", 4)

            VENDAPRO.GlobalValorInicial = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorInicial, False, "AOA", 4)

            VENDAPRO.GlobalValorFinal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTOTAL_mais_o_Valor_Inicial, False, "AOA", 4)

            ' The sale date comes from DataRegistoDiario, the same column the date range filters
            ' on.
            VENDAPRO.DataDaVenda = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataSelc)


            Dim OBJECTO_MODULO_DETALHES_VENDAS = New Lanrobex.VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, VENDAPRO.CodigoVendaSige)

            Dim IvaTot1 = OBJECTO_MODULO_DETALHES_VENDAS.Valor_Total_do_IVA


            Dim ModoDeuso = ""
            Dim ContrNIF = ""
            Dim EmailEmpresa = ""
            Dim EnderecoDaEmpresa = ""

            Dim NomeDaEmpresa = ""
            Dim NomeDaFotoLogo = ""
            Dim NomeDaFotoFundo = ""
            Dim ContatosTelefonicos = ""
            Dim Informacao_bancaria = ""

            ' In "FORMAÇÃO" mode, compared case-insensitively, the contact data, logos and bank
            ' text come from Lanrobex.programador and the startup folder; otherwise from the
            ' company in NÓS_SOMOS and its photo folder.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                ModoDeuso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                ContrNIF = Lanrobex.programador.NIF_Desenvolvedor
                EmailEmpresa = Lanrobex.programador.Correio_Electronico
                ContatosTelefonicos = Lanrobex.programador.Cont_Telefonicos
                EnderecoDaEmpresa = Lanrobex.programador.Endereco

                NomeDaEmpresa = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                NomeDaFotoLogo = Application.StartupPath & "/Logonata.png"
                NomeDaFotoFundo = Application.StartupPath & "/Logonata.png"
                Informacao_bancaria = Lanrobex.programador.Informacao_bancaria

            Else

                ModoDeuso = ""
                ContrNIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                ContatosTelefonicos = NAVEGANDO.NÓS_SOMOS.Telefones
                EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede


                NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                NomeDaFotoLogo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                NomeDaFotoFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                Dim CONTROLONTA = New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The instance created on the line above is replaced by the shared DE_BANCOS
                ' object, so the bank text comes from that shared state.
                CONTROLONTA = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                Informacao_bancaria = CONTROLONTA.DadosDasContas
            End If

            VENDAPRO.LegendaModoDeUso = ModoDeuso

            VENDAPRO.NIFDaEmpresa = ContrNIF
            VENDAPRO.EmailDaEmpresa = EmailEmpresa
            VENDAPRO.DadoTelefonico = ContatosTelefonicos
            VENDAPRO.EnderecoDaEmpresa = EnderecoDaEmpresa

            ' The header is built from the mode-dependent values before NIFDaEmpresa is reassigned
            ' further down, so in "FORMAÇÃO" mode the header and the property can show different
            ' NIFs.
            Dim CABECALHO_NIF As String = "NIF: " & VENDAPRO.NIFDaEmpresa & vbNewLine
            Dim CABECALHO_ENDERECOdaEmpresa As String = "ENDEREÇO: " & VENDAPRO.EnderecoDaEmpresa & vbNewLine
            Dim CABECALHO_EMAIL As String = "EMAIL: " & VENDAPRO.EmailDaEmpresa & vbNewLine
            Dim CABECALHO_TELEFONE As String = "TELEFONE: " & VENDAPRO.DadoTelefonico
            ' Uppercases all four parts together; only the telephone part has no trailing line
            ' break.
            VENDAPRO.CabecalhoDoRelatorio = UCase(CABECALHO_NIF & CABECALHO_ENDERECOdaEmpresa & CABECALHO_EMAIL & CABECALHO_TELEFONE)

            VENDAPRO.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            VENDAPRO.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")



            ' Company name, logo path and photo path come from the company settings in every mode,
            ' unlike the header fields.
            VENDAPRO.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)


            VENDAPRO.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo


            VENDAPRO.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Equal dates print as a single date; otherwise as "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                VENDAPRO.PeriodoDoRelatorio = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Inicio50)
            Else
                VENDAPRO.PeriodoDoRelatorio =
                    Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Inicio50) & " - " &
                    Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data_Fim50)
            End If

            Dim Nome_ditado1 As String
            ' The full name is looked up for the logged-in username in EU2, not for the filtered
            ' Username50, and then shortened by Abreviar with 22.
            Nome_ditado1 = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, VENDAPRO.NomeDeUsuario)

            Dim NOME_de_Utilizador As String = Torvalor.Textos.Abreviar(Nome_ditado1, 22)


            VENDAPRO.NomeDoUsuario = NOME_de_Utilizador

            VENDAPRO.NomeDoUsuarioActual = EU2.NOME_COMPLETO
            VENDAPRO.NomeDoResponsavel = VENDAPRO.NomeDoUsuario

            ' Overwrites the NIF set from the mode branch with the company's own value.
            VENDAPRO.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            VENDAPRO.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            VENDAPRO.TituloDoRelatorio = "HISTÓRICO DE VENDAS"

            VENDAPRO.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            Dim VARIA = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)


            Dim MES = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Builds "CITY, AOS dd DE <month> DE yyyy" from the current date, with the day passed
            ' with length 2 and the month name looked up from its number.
            VENDAPRO.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & VARIA & " DE " & MES & " DE " & Now.Year




            Lista_de_sequencias.Add(VENDAPRO)
        End While

        ' All rows have been read by now, so the list no longer depends on the connection.
        conex.Close()

        Return Lista_de_sequencias
    End Function
End Class
