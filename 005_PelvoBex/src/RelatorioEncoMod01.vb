''' <summary>
''' Builds the rows of a sales-history report from tb03Encomendas in an Access database. An instance
''' holds only a connection string. LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO opens its own
''' connection and filters orders by date range and optionally by user. For each order it creates a
''' new instance that carries the sale figures, the computed taxes, a running total and company
''' header data read from shared globals. The consumption tax comes from a separate lookup for each
''' sale, and the reader and connection are closed in Finally even when reading fails.
''' </summary>
Public Class RelatorioEncoMod01

    Public Property Numero As String
    Public Property Codigo_Venda As String
    Public Property NomeEmpresa As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property Valor_Total_da_Venda As Double
    Public Property Valor_Pago_na_Caixa As Double
    Public Property Valor_Pago_no_Banco As Double
    Public Property Valor_a_pagar_a_Prazo As Double
    Public Property Valor_Desconto As Double
    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeConsumoAPrazo As Double
    Public Property ImpostoDeConsumoLiquido As Double
    Public Property ImpostoIndustrial As Double
    Public Property ImpostoDeSelo As Double
    Public Property ImpostoDeSeloApazo As Double
    Public Property ImpostoDeSeloLiquido As Double
    Public Property ValorDaVendaSemImposto As Double
    Public Property ValorTotalPagoPeloCliente As Double
    Public Property ValorTotalJaLiquidado As Double
    Public Property DATA As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double
    Public Property TOTAL_GERAL_JA_LIQUIDADO As Double
    Public Property TOTAL_GERAL_ED_KILAPI As Double
    Public Property CaminhoLogo1 As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property FotoDados As String


    ''' <summary>
    ''' Each row object receives the same string, so any row can itself run a listing.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50


    End Sub

    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As List(Of RelatorioEncoMod01)


        Dim minhaconexao As New OleDb.OleDbConnection
        Dim meucomando As New OleDb.OleDbCommand


        minhaconexao.ConnectionString = String_de_conexao_local80

        Dim Leitor As OleDb.OleDbDataReader = Nothing
        Try

        minhaconexao.Open()

        Dim outrocomando As String

        Dim StMaster2 As String

        If Username50 = "Todos" Then

            ' OleDb binds the ? placeholders by position and ignores the names given in
            ' AddWithValue, so the parameters must be added in this order. BETWEEN includes both
            ' ends.
            StMaster2 = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"

        Else

            StMaster2 = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) AND Username = ?"


        End If

        ' The reader indexes 0 to 10 used below depend on this exact column order.
        Dim XXX1 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"

        Dim XXX2 As String = "Username, ValorCaixa, ValorBanco, ValorCliente, DescontoComercial, DescontoFinanceiro"

        Dim Tema As String = XXX1 + XXX2

        outrocomando = "SELECT " + Tema + " FROM tb03Encomendas WHERE " + StMaster2 + ""

        meucomando.CommandText = outrocomando
        meucomando.CommandType = CommandType.Text

        ' The dates travel as strings and CDATE parses them back inside Access, so both sides rely
        ' on the same regional date format.
        meucomando.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        meucomando.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        If Username50 <> "Todos" Then
            meucomando.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        meucomando.Connection = minhaconexao

        Leitor = meucomando.ExecuteReader
        Dim MinhaListagem1 As New List(Of RelatorioEncoMod01)

        Dim TOTAL_GERAL As Double = 0
        Dim TOTAL_GERAL_ED_KILAPI As Double = 0
        Dim TOTAL_GERAL_JALIQUIDADO As Double = 0

        Dim CONTADORRR As Integer = 0

        While Leitor.Read

            ' Row numbering starts at 1, in query order.
            CONTADORRR = CONTADORRR + 1

            Dim RRS As New RelatorioEncoMod01(String_de_conexao_local80)
            RRS.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTADORRR, 3)

            ' GetString and GetDouble throw on a null column, so a single null value aborts the
            ' whole listing. Finally still closes the connection.
            RRS.Codigo_Venda = Leitor.GetString(0)

            Dim StrCodigoCliente As String = Leitor.GetString(1)
            Dim StrNomeCliente As String = Leitor.GetString(2)

            RRS.Codigo_Cliente = StrCodigoCliente


            RRS.Valor_Total_da_Venda = Leitor.GetDouble(3)


            ' The DateTime is turned into text with the current culture because DATA is a String.
            RRS.DATA = Leitor.GetDateTime(4)

            RRS.Username = Leitor.GetString(5)
            RRS.Valor_Pago_na_Caixa = Leitor.GetDouble(6)
            RRS.Valor_Pago_no_Banco = Leitor.GetDouble(7)
            RRS.Valor_a_pagar_a_Prazo = Leitor.GetDouble(8)
            RRS.Valor_Desconto = Leitor.GetDouble(9)
            Dim Descondo_Financeiro_por_encomenda As Double = Leitor.GetDouble(10)

            Dim DESCONTO_COMERCIAL As Double

            DESCONTO_COMERCIAL = 0

            ' The running total means each row holds the sum up to and including itself. With
            ' sales of 100 and 50, the rows get 100 and 150, and only the last row holds the full
            ' total.
            TOTAL_GERAL = TOTAL_GERAL + RRS.Valor_Total_da_Venda

            ' The rates are percentages. With a total of 1000, a discount of 50 and a stamp rate
            ' of 1, the client pays 950 and the stamp tax is 9.5.
            RRS.ValorTotalPagoPeloCliente = RRS.Valor_Total_da_Venda - RRS.Valor_Desconto

            ' DESCONTO_COMERCIAL is 0 here, so this value equals the sale total.
            RRS.ValorDaVendaSemImposto = RRS.Valor_Total_da_Venda - DESCONTO_COMERCIAL
            RRS.ValorTotalJaLiquidado = RRS.Valor_Pago_no_Banco + RRS.Valor_Pago_na_Caixa

            'ImpostoDeSelo
            RRS.ImpostoDeSelo = RRS.ValorTotalPagoPeloCliente * NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100
            RRS.ImpostoDeSeloApazo = RRS.Valor_a_pagar_a_Prazo * NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100
            RRS.ImpostoDeSeloLiquido = RRS.ValorTotalJaLiquidado * NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100

            ' The industrial tax is charged only on the amount already settled in cash and at the
            ' bank.
            RRS.ImpostoIndustrial = RRS.ValorTotalJaLiquidado * NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A2_Imposto_Industrial / 100


            ' Runs an extra lookup per sale using Dalbenia's connection, not this instance's.
            Dim XRRS2 As New Lanrobex.EncomendaDetalhesCalcula(Dalbenia.String_de_Conexao, RRS.Codigo_Venda)

            'ImpostoDeConsumo
            Dim valor_do_imposto_de_consumo As Double = XRRS2.Valor_Total_do_IVA


            ' Only the total consumption tax is filled in, and the credit and settled variants
            ' stay 0.
            RRS.ImpostoDeConsumo = valor_do_imposto_de_consumo
            RRS.ImpostoDeConsumoAPrazo = 0
            RRS.ImpostoDeConsumoLiquido = 0


            RRS.TOTAL_GERAL = TOTAL_GERAL
            RRS.TOTAL_GERAL_JA_LIQUIDADO = 777
            RRS.TOTAL_GERAL_ED_KILAPI = 888
            RRS.Nome_Cliente = StrNomeCliente

            RRS.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)

            RRS.CaminhoLogo1 = Dalbenia.Caminho_completo_da_foto_do_Logotipo
            RRS.FotoDados = Dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' A one-day range shows a single date, and any other range shows "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                RRS.Periodo = Data_Inicio50
            Else
                RRS.Periodo = Data_Inicio50 & " - " & Data_Fim50
            End If


            RRS.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            RRS.Nome_Funcionario_Atendente = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"

            RRS.NOME_DO_RESPONSAVEL = UCase(NÓS_SOMOS.Gerente)
            RRS.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            RRS.TelefoneEmpresa = NÓS_SOMOS.Telefones
            RRS.TITULO_DO_RELATORIO = "HISTÓRICO DE VENDAS"
            RRS.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa

            Dim Dia01 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes01 As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The signature date comes from the clock at the time each row is built, not from the
            ' report period.
            RRS.DATA_ASSINATURA = UCase(NÓS_SOMOS.Provincia) & ", AOS " & Dia01 & " DE " & Mes01 & " DE " & Now.Year

            MinhaListagem1.Add(RRS)

        End While
        Return MinhaListagem1

        Finally
            ' Leitor stays Nothing if Open or ExecuteReader threw, so it is checked before
            ' closing. The reader is closed before the connection.
            If Leitor IsNot Nothing Then Leitor.Close()
            minhaconexao.Close()
        End Try
    End Function


End Class
