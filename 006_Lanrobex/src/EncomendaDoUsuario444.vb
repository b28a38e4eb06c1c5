''' <summary>
''' Sums sales rows from tb03Encomendas whose DataRegistoDiario falls in a date range, optionally
''' for one user, and derives net sale figures from those sums. The constructor only stores the
''' connection string. BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO opens its own connection,
''' accumulates each column over the rows read, and returns a new instance holding the totals,
''' leaving the calling instance unchanged. The derived figures build on each other: gross, minus
''' commercial discount, plus IVA, minus financial discount and advance.
''' </summary>
Public Class EncomendaDoUsuario444
    Public Property TOTAL_BANCO As Double
    Public Property TOTAL_CAIXA As Double
    Public Property TOTAL_CLIENTE As Double
    Public Property TOTAL_VENDA_BRUTO As Double
    Public Property TOTAL_VENDA_DESCONTADO As Double
    Public Property TOTAL_VENDA_COM_IVA As Double
    Public Property TOTAL_VENDA_LIQUIDO As Double
    Public Property TOTAL_DESCONTO As Double
    Public Property DESCONTO_COM As Double
    Public Property DESCONTO_FIN As Double
    Public Property VALOR_IVA As Double
    Public Property VALOR_ADIANTADO As Double

    ''' <summary>
    ''' Kept so the function can open its connection and hand the same string to the instance it
    ''' returns.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    Public Function BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50 As Date, _
                                                     Data_Fim50 As Date, _
                                                     Username50 As String) As EncomendaDoUsuario444
        Dim OleDbConnection1p As New OleDb.OleDbConnection
        Dim OleDbCommand1p As New OleDb.OleDbCommand

        OleDbConnection1p.ConnectionString = String_de_conexao_local80
        OleDbConnection1p.Open()
        Try

        '-- Fazer seleção das encomendas.
        ' Isto pode dar tambem o mesmo numero varias vezes.

        ' OBS:: a Mesma Encomenda pode tirar varios produtos ao mesmo tempo. Ou seja na mesma tira-se varios produtos
        ' Numa so encomenda, sendo que : O valor total é dada de gerado da soma dos produtos aentre eles no que resultou para uma so encomenda

        ' primeira parte , juntar as duas strings para formar a instrução SQL
        Dim Instrucao_Sql_p1 As String = ""

        '--- Carregar campos existentes em DetalheEncomendas
        Dim Instrucao_Sql_p2 As String = "ValorVenda, ValorTributaval, ValorCliente, ValorCaixa," + " ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo," + "ValorAdiantado"

        Dim Instrucao_Sql_3 As String = Instrucao_Sql_p1 + Instrucao_Sql_p2

        Dim strTempP1 As String

        If Username50 = "Todos" Then
            ' Each Date is turned into text by VB's conversion for the current culture, then
            ' parsed again by CDATE inside the query, so both conversions must read the same
            ' format.
            strTempP1 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" &
            Data_Inicio50 & "') AND CDATE('" &
            Data_Fim50 & "')"
        Else
            strTempP1 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" &
            Data_Inicio50 & "') AND CDATE('" &
            Data_Fim50 & "') AND UsuarioMesmo = ?"
            OleDbCommand1p.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        End If


        '-----
        Dim instrucao_sql As String = "SELECT " + Instrucao_Sql_3 + " FROM tb03Encomendas WHERE " + strTempP1 + ""

        OleDbCommand1p.CommandText = instrucao_sql
        OleDbCommand1p.CommandType = CommandType.Text
        OleDbCommand1p.Connection = OleDbConnection1p

        Dim myReader As OleDb.OleDbDataReader
        myReader = OleDbCommand1p.ExecuteReader


        ' These locals share names with the class properties and shadow them, so the sums below
        ' never touch Me.
        Dim TOTAL_CAIXA, TOTAL_CLIENTE, TOTAL_BANCO, los_total_valores_da_venda, DESCONTO_COM, DESCONTO_FIN, VALOR_IVA, VALOR_ADIANTADO As Double

        TOTAL_CAIXA = 0 : TOTAL_CLIENTE = 0 : TOTAL_BANCO = 0 : DESCONTO_COM = 0 : DESCONTO_FIN = 0 : VALOR_ADIANTADO = 0 : VALOR_IVA = 0 : los_total_valores_da_venda = 0

        ' The result is a fresh instance with the same connection string, and only its properties
        ' are filled.
        Dim Encomenda30 As New EncomendaDoUsuario444(String_de_conexao_local80)

        Dim i As Integer = 0

        Do While myReader.Read()

            Dim ValorOriginal, ValorTributaval, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, ValorAdiantado As Double


            ' Columns are read by ordinal in SELECT order, from 0 for ValorVenda to 8 for
            ' ValorAdiantado. GetDouble throws if a value is null or not a Double.
            ValorOriginal = myReader.GetDouble(0)
            ValorTributaval = myReader.GetDouble(1)
            ValorCliente = myReader.GetDouble(2)
            ValorCaixa = myReader.GetDouble(3)
            ValorBanco = myReader.GetDouble(4)
            DescontoComercial = myReader.GetDouble(5)
            DescontoFinanceiro = myReader.GetDouble(6)
            ImpostoDeConsumo = myReader.GetDouble(7)
            ValorAdiantado = myReader.GetDouble(8)


            ' If no rows match, every total stays 0.
            los_total_valores_da_venda = los_total_valores_da_venda + ValorOriginal
            TOTAL_CLIENTE = TOTAL_CLIENTE + ValorCliente
            TOTAL_CAIXA = TOTAL_CAIXA + ValorCaixa
            TOTAL_BANCO = TOTAL_BANCO + ValorBanco

            DESCONTO_COM = DESCONTO_COM + DescontoComercial
            DESCONTO_FIN = DESCONTO_FIN + DescontoFinanceiro

            VALOR_ADIANTADO = VALOR_ADIANTADO + ValorAdiantado
            VALOR_IVA = VALOR_IVA + ImpostoDeConsumo

        Loop

        Encomenda30.TOTAL_CLIENTE = TOTAL_CLIENTE
        Encomenda30.TOTAL_CAIXA = TOTAL_CAIXA
        Encomenda30.TOTAL_BANCO = TOTAL_BANCO

        Encomenda30.DESCONTO_COM = DESCONTO_COM
        Encomenda30.DESCONTO_FIN = DESCONTO_FIN
        Encomenda30.VALOR_ADIANTADO = VALOR_ADIANTADO
        Encomenda30.VALOR_IVA = VALOR_IVA



        ' TOTAL_DESCONTO is reported separately. The steps below subtract the two discounts at
        ' different stages.
        Encomenda30.TOTAL_DESCONTO = Encomenda30.DESCONTO_COM + Encomenda30.DESCONTO_FIN

        Encomenda30.TOTAL_VENDA_BRUTO = los_total_valores_da_venda


        ' Example: gross 1000 with commercial discount 50 gives 950 discounted. Adding IVA 95
        ' gives 1045 with IVA.
        Encomenda30.TOTAL_VENDA_DESCONTADO = Encomenda30.TOTAL_VENDA_BRUTO - Encomenda30.DESCONTO_COM


        Encomenda30.TOTAL_VENDA_COM_IVA = Encomenda30.TOTAL_VENDA_DESCONTADO + Encomenda30.VALOR_IVA


        ' Continuing the example, 1045 minus financial discount 20 and advance 100 gives 925 net.
        Encomenda30.TOTAL_VENDA_LIQUIDO = Encomenda30.TOTAL_VENDA_COM_IVA - Encomenda30.DESCONTO_FIN - Encomenda30.VALOR_ADIANTADO

        OleDbConnection1p.Close()
        Return Encomenda30
        Finally
            ' Runs even if the query or a read throws, so the connection is closed on every path.
            ' Closing an already closed connection has no effect.
            OleDbConnection1p.Close()
        End Try
    End Function
End Class
