''' <summary>
''' Computes the amount payable on one pro-forma service sale from three independent sources: a
''' per-row sum over the used-materials detail table, a per-row sum over the services-performed
''' detail table, and the single labour value on the sale's header row. TOTALIZAR_TUDO1 calls the
''' three lookups in turn and packs their results into a ServicoTOTALIZADOR. Each lookup opens and
''' closes its own OleDb connection, built from the connection string given to the constructor. The
''' methods share no other state.
''' </summary>
Public Class VendaServicoPRODUTIZADOPROF
    Public Property ValorPecas As Double
    Public Property ValorServicos As Double
    Public Property ValorMaoDeObra As Double
    Public Property Total_a_pagar As Double
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Makes three separate database round trips with the same sale code. A code with no matching
    ''' rows yields 0 from each lookup, so the result is an all-zero ServicoTOTALIZADOR rather than
    ''' an error. An exception from any lookup propagates, and no object is returned.
    ''' </summary>
    Public Function TOTALIZAR_TUDO1(ByVal Codigo_da_Venda_Proforma50 As String) As ServicoTOTALIZADOR
        Dim TTT As ServicoTOTALIZADOR
        Dim pecas As Double = Me.TOTALIZAR_PECAS(Codigo_da_Venda_Proforma50)
        Dim servicos As Double = Me.TOTALIZAR_SERVICOS(Codigo_da_Venda_Proforma50)
        Dim mao As Double = Me.BUSCA_VALOR_da_mao_de_obra1(Codigo_da_Venda_Proforma50)
        Dim TOTAL_a_pagar_ As Double = 0.0

        TTT = New ServicoTOTALIZADOR
        TTT.ValorPecas = pecas
        TTT.ValorServicos = servicos
        TTT.ValorMaoDeObra = mao

        ' The subtracted term stays 0.0, so the total is the plain sum: parts 270 + services 90 +
        ' labour 40 gives 400.
        TTT.Total_a_pagar = TTT.ValorPecas + TTT.ValorServicos + TTT.ValorMaoDeObra - TOTAL_a_pagar_


        Return TTT
    End Function

    Public Function BUSCA_VALOR_da_mao_de_obra1(ByVal Codigo_Venda_Proforma50 As String) As Double
        Dim CONECTOON As OleDb.OleDbConnection
        Dim COMANDO As OleDb.OleDbCommand
        Dim QUERY As String
        Dim reder As OleDb.OleDbDataReader

        Dim VALOR_M As Double

        CONECTOON = New OleDb.OleDbConnection
        COMANDO = New OleDb.OleDbCommand

        CONECTOON.ConnectionString = Me.String_de_conexao_local80
        CONECTOON.Open()
        QUERY = "SELECT MaoDeObra FROM tb011VendasServicosProf WHERE CodigoVendaServico = ?"
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECTOON
        ' OleDb binds parameters by position, not by name, so this single value fills the one ?
        ' placeholder in the query.
        COMANDO.Parameters.AddWithValue("?", Codigo_Venda_Proforma50)

        reder = COMANDO.ExecuteReader
        ' Only the first matching row is used. With no row or a DBNull labour value,
        ' the labour value is 0.
        If reder.Read() AndAlso Not reder.IsDBNull(0) Then
            VALOR_M = reder.GetDouble(0)
        End If
        CONECTOON.Close()

        Return VALOR_M
    End Function

    ''' <summary>
    ''' Sums the unit price less the unit discount, times the quantity, over every material row of
    ''' the sale. With no rows the result is 0.
    ''' </summary>
    Public Function TOTALIZAR_PECAS(ByVal Codigo_da_Venda50 As String) As Double
        Dim CONECTOON As OleDb.OleDbConnection
        Dim COMANDO As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim QUERY As String
        Dim MATRIZ1 As String
        Dim CLAUS As String
        Dim TOTAL_DE_VENDA_Peca As Double = 0.0
        Dim Quantidade_bruta_ As Integer
        Dim PU As Double
        Dim Valor_Totaol_i As Double
        Dim Preco_de_venda As Double
        Dim Valor_desconto_i As Double

        CONECTOON = New OleDb.OleDbConnection
        COMANDO = New OleDb.OleDbCommand

        CONECTOON.ConnectionString = Me.String_de_conexao_local80
        CONECTOON.Open()
        MATRIZ1 = "PrecoUnitario, Quantidade, DescontoUnitario"
        CLAUS = " WHERE CodigoVendaServico = ?"
        QUERY = "SELECT " & MATRIZ1 & " FROM tb011DetalheMateriaisUsadosProF" & CLAUS & ""
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECTOON
        COMANDO.Parameters.AddWithValue("?", Codigo_da_Venda50)

        READER = COMANDO.ExecuteReader
        TOTAL_DE_VENDA_Peca = 0.0
        Try

        Do While READER.Read
            Preco_de_venda = READER.GetDouble(0)
            ' The typed getters expect a double price, a 32-bit integer quantity and a double
            ' discount. A DBNull or a different column type throws, and the Finally below still
            ' closes the connection.
            Quantidade_bruta_ = READER.GetInt32(1)
            PU = READER.GetDouble(2)
            Valor_desconto_i = Preco_de_venda - PU
            ' Example: PrecoUnitario 100, DescontoUnitario 10 and Quantidade 3 give (100 - 10) * 3
            ' = 270 added to the total.
            Valor_Totaol_i = Valor_desconto_i * Quantidade_bruta_
            TOTAL_DE_VENDA_Peca = TOTAL_DE_VENDA_Peca + Valor_Totaol_i
        Loop
        Finally
            CONECTOON.Close()
        End Try

        Return TOTAL_DE_VENDA_Peca
    End Function
    ''' <summary>
    ''' Sums the sale's services row by row as (PrecoUnitario - DescontoComercial) * Quantidade.
    ''' TaxaDoImpostoDeConsumo does not enter that sum.
    ''' </summary>
    Public Function TOTALIZAR_SERVICOS(ByVal Codigo_da_Venda50 As String) As Double
        Dim CONECTOON As OleDb.OleDbConnection
        Dim COMANDO As OleDb.OleDbCommand
        Dim READER As OleDb.OleDbDataReader
        Dim QUERY As String
        Dim MATRIZ1 As String
        Dim CLAUS As String
        Dim TOTAL_DE_VENDA_servico As Double = 0.0
        Dim Quantidade_bruta_ As Integer
        Dim Valor_Totaol_i As Double
        Dim Preco_de_venda As Double
        Dim Valor_desconto_i As Double
        Dim Valor_desconto As Double
        Dim Valor_Serco_Bruto_item As Double
        Dim Iva_taxa As Double

        CONECTOON = New OleDb.OleDbConnection
        COMANDO = New OleDb.OleDbCommand

        CONECTOON.ConnectionString = Me.String_de_conexao_local80
        CONECTOON.Open()
        MATRIZ1 = "PrecoUnitario, Quantidade, TaxaDoImpostoDeConsumo, DescontoComercial"
        CLAUS = " WHERE CodigoVendaServico = ?"
        QUERY = "SELECT " & MATRIZ1 & " FROM tb011DetalheServicosRealizadosProF" & CLAUS & ""
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECTOON
        COMANDO.Parameters.AddWithValue("?", Codigo_da_Venda50)

        READER = COMANDO.ExecuteReader
        TOTAL_DE_VENDA_servico = 0.0
        Try
        Do While READER.Read
            Preco_de_venda = READER.GetDouble(0)
            Quantidade_bruta_ = READER.GetInt32(1)
            Iva_taxa = READER.GetDouble(2)
            Valor_desconto = READER.GetDouble(3)
            Valor_Serco_Bruto_item = Valor_desconto * Quantidade_bruta_
            Valor_desconto_i = Preco_de_venda - Valor_desconto
            Valor_Totaol_i = Valor_desconto_i + (Valor_desconto_i * (Iva_taxa / 100))
            ' Example: PrecoUnitario 50, DescontoComercial 5 and Quantidade 2 give (50 - 5) * 2 =
            ' 90 added to the total.
            Valor_desconto_i = Valor_desconto_i * Quantidade_bruta_
            TOTAL_DE_VENDA_servico = TOTAL_DE_VENDA_servico + Valor_desconto_i
        Loop
        Finally
            CONECTOON.Close()
        End Try

        Return TOTAL_DE_VENDA_servico
    End Function
End Class

''' <summary>
''' Plain result holder filled by TOTALIZAR_TUDO1. Total_a_pagar is the sum of the other three
''' values at the moment the holder is built, and it is not recomputed if they change later.
''' </summary>
Public Class ServicoTOTALIZADOR

    Public Property ValorPecas As Double
    Public Property ValorServicos As Double
    Public Property ValorMaoDeObra As Double
    Public Property Total_a_pagar As Double
End Class
