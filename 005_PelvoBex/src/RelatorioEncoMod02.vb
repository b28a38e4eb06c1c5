' Builds a per-user sales report for a date range. The query lists each distinct username with
' orders in tb03Encomendas between the two dates, optionally for a single user. For each username,
' a Lanrobex.EncomendaDoUsuario lookup supplies that user's sale, discount, credit, cash and bank
' totals for the same period. Each user becomes one RelatorioEncoMod02 row that holds its own
' figures plus report-wide header data: company, title, period, logo path and signature line.
' After the loop, the final grand total is copied onto every row.
Imports Lanrobex
Public Class RelatorioEncoMod02
    Property Numero As String
    Property Codigo_Venda As String
    Property Valor_Total_da_Venda As Double
    Property Valor_Pago_na_Caixa As Double
    Property Valor_Pago_no_Banco As Double
    Property Valor_a_pagar_a_Prazo As Double
    Property ImpostoDeConsumo As Double
    Property ImpostoDeSelo As Double
    Property DescontoDaVenda As Double
    Property ValorTotalPagoPeloCliente As Double
    Property DATA As String
    Property Periodo As String
    Property Username As String
    Property NomeEmpresa As String
    Property Nome_Funcionario_Atendente As String
    Property TITULO_DO_RELATORIO As String
    Property NOME_DO_RESPONSAVEL As String
    Property DATA_ASSINATURA As String
    Property TOTAL_GERAL As Double
    Property TOTAL_GERAL_PAGO_JA As Double
    Property TOTAL_GERAL_EM_DIVIDA As Double
    Property ValorTotalJaLiquidado As Double
    Property TaxaImpostoDeConsumo As Double
    Property TaxaImpostoDeSelo As Double

    Property RodapePublicidadeJALNEVAN As String
    Property ApelidoDoImpostoDeConsumo As String
    Property FotoDados As String

    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Keeps the connection string for the query, and passes it on to every row object the report
    ''' creates.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA(Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As List(Of RelatorioEncoMod02)

        Dim Expressao_para_filtrar_por_username60 As String
        Dim Campo60 As String = "Username"
        Dim sql60 As String
        Dim cn60 As New OleDb.OleDbConnection
        Dim cmd60 As New OleDb.OleDbCommand
        Dim dr60 As OleDb.OleDbDataReader = Nothing
        cn60.ConnectionString = String_de_conexao_local80
        Try
        cn60.Open()

        If Username50 = "Todos" Then
            Expressao_para_filtrar_por_username60 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            Expressao_para_filtrar_por_username60 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') and Username = ?"
            ' OleDb binds parameters by position, so this value fills the single ? in the filter.
            ' A Nothing username is sent as an empty string.
            cmd60.Parameters.AddWithValue("?", If(Username50, ""))
        End If

        ' DISTINCT on Username gives one reader row, and therefore one report row, per user with
        ' orders in the range.
        sql60 = "SELECT distinct " & Campo60 & " FROM tb03Encomendas WHERE " & Expressao_para_filtrar_por_username60 & ""
        cmd60.CommandText = sql60
        cmd60.CommandType = CommandType.Text
        cmd60.Connection = cn60
        dr60 = cmd60.ExecuteReader()

        Dim TOTAL_GERAL60 As Double = 0
        Dim TOTAL_GERAL_PAGO_JA70 As Double = 0
        Dim TOTAL_GERAL_EM_DIVIDA70 As Double = 0
        Dim ValorTotalJaLiquidado70 As Double = 0
        ' Per-user totals come from this instance, built with the shared dalbenia connection
        ' string rather than the one given to the constructor.
        Dim encos = New Lanrobex.EncomendaDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista_juntao70 As New List(Of RelatorioEncoMod02)
        Dim variavel As Integer = 0
        While dr60.Read = True
            Dim Cliente_Individual70 As New RelatorioEncoMod02(String_de_conexao_local80)
            variavel += 1
            ' Numero is the 1-based position of the user in reader order, converted with a length
            ' of 2.
            Cliente_Individual70.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(variavel, 2)
            Cliente_Individual70.Username = dr60.GetString(0)

            Dim encotudo_do_cliente70 As New Lanrobex.EncomendaDoUsuario(String_de_conexao_local80)
            ' The freshly built object is replaced by the lookup result, so only the returned
            ' totals are used.
            encotudo_do_cliente70 = encos.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50, Data_Fim50, Cliente_Individual70.Username)

            Cliente_Individual70.Valor_Total_da_Venda = encotudo_do_cliente70.TOTAL_VENDA
            Cliente_Individual70.DescontoDaVenda = encotudo_do_cliente70.TOTAL_DESCONTO
            ' Net value is sale minus discount; a sale of 10000 with a 500 discount gives 9500.
            Cliente_Individual70.ValorTotalPagoPeloCliente = Cliente_Individual70.Valor_Total_da_Venda - Cliente_Individual70.DescontoDaVenda
            Cliente_Individual70.Valor_a_pagar_a_Prazo = encotudo_do_cliente70.TOTAL_CLIENTE
            Cliente_Individual70.Valor_Pago_na_Caixa = encotudo_do_cliente70.TOTAL_CAIXA
            Cliente_Individual70.Valor_Pago_no_Banco = encotudo_do_cliente70.TOTAL_BANCO
            ' Amount already settled is cash plus bank. The credit amount stays separate in
            ' Valor_a_pagar_a_Prazo.
            Cliente_Individual70.ValorTotalJaLiquidado = Cliente_Individual70.Valor_Pago_na_Caixa + Cliente_Individual70.Valor_Pago_no_Banco
            Cliente_Individual70.ImpostoDeConsumo = 0
            ' Stamp tax is computed here as 1% of the net value, so 9500 gives 95.
            Cliente_Individual70.ImpostoDeSelo = Cliente_Individual70.ValorTotalPagoPeloCliente * 0.01
            Cliente_Individual70.TaxaImpostoDeConsumo = 1
            Cliente_Individual70.TaxaImpostoDeSelo = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo
            Cliente_Individual70.ApelidoDoImpostoDeConsumo = "---"
            ' At this point TOTAL_GERAL is cumulative. With net values 9500 then 3000, the rows
            ' would hold 9500 and 12500 until the loop below runs.
            TOTAL_GERAL60 += Cliente_Individual70.ValorTotalPagoPeloCliente
            Cliente_Individual70.TOTAL_GERAL = TOTAL_GERAL60
            Cliente_Individual70.TOTAL_GERAL_PAGO_JA = 8888
            Cliente_Individual70.TOTAL_GERAL_EM_DIVIDA = 8888

            Cliente_Individual70.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE


            Cliente_Individual70.NOME_DO_RESPONSAVEL = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Cliente_Individual70.Nome_Funcionario_Atendente = Cliente_Individual70.NOME_DO_RESPONSAVEL
            Cliente_Individual70.NomeEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            Cliente_Individual70.TITULO_DO_RELATORIO = "RELATÓRIO PERIÓDICO DE VENDAS"

            ' A single-day range shows one date; otherwise the period reads "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                Cliente_Individual70.Periodo = Data_Inicio50
            Else
                Cliente_Individual70.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If
            Cliente_Individual70.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo" & ".png"

            ' The signature line uses today's date, not the report dates. It takes the form
            ' "PROVINCE, AOS dd DE month DE year".
            Dim DiaAtual As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesAtual As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Cliente_Individual70.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DiaAtual & " DE " & MesAtual & " DE " & Now.Year
            Lista_juntao70.Add(Cliente_Individual70)
        End While
        ' Every row receives the final sum, so in the example both rows show 12500.
        For Each Item70 As RelatorioEncoMod02 In Lista_juntao70
            Item70.TOTAL_GERAL = TOTAL_GERAL60
        Next

        Return Lista_juntao70
        Finally
            If dr60 IsNot Nothing Then dr60.Close()
            cn60.Close()
        End Try
    End Function

End Class
