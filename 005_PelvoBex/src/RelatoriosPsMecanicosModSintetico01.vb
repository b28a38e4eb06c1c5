' Builds a per-operator summary of service sales over a date range, where each object of the class
' serves as one report row. The method lists the distinct operator usernames of confirmed
' documents in the sales table, or in its proforma variant, and asks a separate lookup for each
' operator's totals. It then fills the amounts, a 1% stamp duty, the company header and the
' signature line into the row. The connection is opened before the Try block and closed in its
' Finally, which also runs after the Return.
Imports System.Data.OleDb
Imports Torvalor
Imports Torvalor.UniversalForms

''' <summary>
''' Instances serve both as the report producer and as the rows, and every row is built with the
''' same connection string as its producer.
''' </summary>
Public Class RelatoriosPsMecanicosModSintetico01
    Property Numero As String
    Property CodigoVendaServico As String
    Property CodigoCliente As String
    Property Nome_Cliente As String
    Property DataPrestacaoServico As String
    Property Periodo As String
    Property Username As String
    Property NomeEmpresa As String
    Property NomeDoOperador As String
    Property NomeDoFuncionario As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property DataAssinatura As String

    Property ValorDaVendaSemIva As Double
    Property ImpostoDeConsumo As Double
    Property ValorDaVendaComIva As Double
    Property DescontoDaVenda As Double
    Property ValorLiquido As Double
    Property ValorPagoNaCaixa As Double
    Property ValorPagoNoBanco As Double
    Property ValorApagarAPrazo As Double
    Property ValorJaPago As Double
    Property ImpostoDeSelo As Double
    Property CaminhoLogo1 As String
    Property Foto As String

    Property DesMatricula As String
    Property DesCor As String
    Property DesMarca As String
    Property DesModelo As String
    Property CodigoViatura As String
    Property DesAvaria As String
    Property CabecalhoDoRelatorio As String
    Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Used only to open the OleDb connection, and handed unchanged to each row object that is
    ''' created.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one row for each distinct operator found, numbered in reader order, or an empty list
    ''' when no document matches.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal UsuarioMesmo50 As String, ByVal Eh_Proforma50 As Boolean) As List(Of RelatoriosPsMecanicosModSintetico01)

        Dim Tabela As String = "tb011VendasServicos"
        ' The proforma flag changes both the table read here and the lookup class used for the
        ' totals inside the loop.
        If Eh_Proforma50 = True Then
            Tabela = Tabela & Sufixo_para_proforma
        End If
        Dim CAMPO_CONC2 As String
        Dim Todos_os_campos As String

        'preparar a conexao
        Dim conn78 = New OleDbConnection()
        Dim cmd78 = New OleDbCommand()
        conn78.ConnectionString = String_de_conexao_local80
        ' Open is called before Try, so if it throws, the Finally block is not entered and the
        ' exception propagates directly.
        conn78.Open()
        Try
        Dim condicao_final As String = ""

        If UsuarioMesmo50 = "Todos" Then
            ' The dates are concatenated as their default string form and parsed back by CDATE
            ' inside the SQL.
            condicao_final = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            condicao_final = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') and UsuarioMesmo = ?"
            cmd78.Parameters.AddWithValue("@UsuarioMesmo", UsuarioMesmo50)
        End If



        CAMPO_CONC2 = "UsuarioMesmo"


        ' DISTINCT on the operator column yields each operator once, however many qualifying
        ' documents they have. Only documents that are confirmed and whose state is not 'A' are
        ' counted.
        Todos_os_campos = "SELECT distinct " & CAMPO_CONC2 & " FROM " & Tabela & " WHERE Confirmada = True and EstadoDoDocumento <> 'A' and " & condicao_final & ""

        cmd78.CommandText = Todos_os_campos
        cmd78.CommandType = CommandType.Text
        cmd78.Connection = conn78
        Dim leitor63 As OleDbDataReader
        leitor63 = cmd78.ExecuteReader
        Dim ValorTotalSemIvaDaVendaServicosGeral As Double = 0
        Dim ValorTotalDescontoDaVendaServicosGeral As Double = 0
        Dim ValorTotalComIvaDaVendaServicosGeral As Double = 0
        Dim ListaDeVendas = New List(Of RelatoriosPsMecanicosModSintetico01)
        Dim UsuarioGeral = New Utilizador
        Dim i As Integer = 0
        Do While leitor63.Read
            Dim Quadro As New RelatoriosPsMecanicosModSintetico01(String_de_conexao_local80)
            i += 1
            Quadro.Numero = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            'Buscar por username
            Quadro.Username = leitor63.GetString(0)
            Dim V43 = New Lanrobex.VendaServicosMecanicoDoUsuarioREAL(dalbenia.String_de_Conexao)
            ' Declared as Object so that the property reads below are late-bound and work with the
            ' result of either lookup class, provided both expose members with those names.
            Dim VendaDoProduto1 As Object
            VendaDoProduto1 = New Lanrobex.VendaServicosMecanicoDoUsuarioREAL(dalbenia.String_de_Conexao)
            ' The totals come from a separate lookup by username and the same dates, not from this
            ' reader, in the table the operators were listed from.
            If Eh_Proforma50 = True Then
                VendaDoProduto1 = New Lanrobex.VendaServicosMecanicoDoUsuarioPROF(dalbenia.String_de_Conexao).BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50, Data_Fim50, Quadro.Username)
            Else
                VendaDoProduto1 = V43.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50, Data_Fim50, Quadro.Username)
            End If

            Quadro.NomeDoFuncionario = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, Quadro.Username)

            Quadro.ValorDaVendaSemIva = VendaDoProduto1.Valor_da_Venda_sem_IVA
            Quadro.ImpostoDeConsumo = VendaDoProduto1.Valor_do_IVA
            Quadro.ValorDaVendaComIva = VendaDoProduto1.Valor_da_Venda_com_IVA
            Quadro.DescontoDaVenda = VendaDoProduto1.Valor_do_Desconto
            Quadro.ValorLiquido = VendaDoProduto1.Valor_Liquido
            ' Stamp duty is derived here rather than read from the lookup: a net value of 50000
            ' gives 500.
            Quadro.ImpostoDeSelo = Quadro.ValorLiquido * 0.01
            Quadro.ValorApagarAPrazo = VendaDoProduto1.Valor_a_pagar_a_Prazo1
            Quadro.ValorPagoNaCaixa = VendaDoProduto1.Valor_pago_na_Caxa1
            Quadro.ValorPagoNoBanco = VendaDoProduto1.Valor_Pago_no_Banco1
            ' Counts only the cash and bank amounts, so the term amount is left out: cash 30000
            ' plus bank 20000 gives 50000.
            Quadro.ValorJaPago = Quadro.ValorPagoNaCaixa + Quadro.ValorPagoNoBanco

            ' The logo, footer and header fields below are identical for every row and are
            ' recomputed on each pass.
            Quadro.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            Quadro.Foto = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Quadro.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            Dim Carcterisca_NIF As String = "NIF: " & NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Carcterisca_Endereco As String = "ENDEREÇO: " & NÓS_SOMOS.Endereco & vbNewLine
            Dim Carcterisca_Email As String = "EMAIL: " & NÓS_SOMOS.Email & vbNewLine
            Dim Carcterisca_Telefone As String = "TELEFONE: " & NÓS_SOMOS.Telefones
            Quadro.CabecalhoDoRelatorio = Carcterisca_NIF & Carcterisca_Endereco & Carcterisca_Email & Carcterisca_Telefone

            ' Uses the same name lookup as the employee name above, so the responsible person, the
            ' operator and the employee all show the same full name.
            Quadro.NomeDoResponsavel = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, Quadro.Username)
            Quadro.NomeDoOperador = Quadro.NomeDoResponsavel
            Quadro.NomeEmpresa = NÓS_SOMOS.Designacao
            Quadro.TituloDoRelatorio = "RELATÓRIO PERIÓDICO DE P. DE SERVÍÇOS"
            Quadro.Periodo = Data_Inicio50 & " - " & Data_Fim50

            ' The signature date comes from the current clock, not from the report range, with the
            ' day padded to two characters.
            Dim Dia As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesDcorrente As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Quadro.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & MesDcorrente & " DE " & Now.Year

            ListaDeVendas.Add(Quadro)
        Loop

        ' The Finally block closes the connection after this Return.
        Return ListaDeVendas
        Finally
            conn78.Close()
        End Try
    End Function
End Class
