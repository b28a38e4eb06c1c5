' Lists sales from tb03VendasMercadoriaProf as VerVendasGerenteProF rows for a date range,
' optionally limited to one username; the second method also filters by a client name fragment.
' Each method opens a connection from the string stored by the constructor inside Using blocks,
' which dispose the connection, command and reader. It binds positional ? parameters and maps nine
' columns by ordinal. Rows are numbered in read order and given a net value. Desconto is never
' filled from the query, so it stays 0 and the net value equals the sale value rounded to two
' decimals.
Imports Torvalor

Public Class VerVendasGerenteProF
    ''' <summary>
    ''' Stores the connection string for the list methods, which also hand it to every row object
    ''' they build.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Property Nº As String
    Public Property Id_Venda As String
    Public Property Valor_Venda As Double
    Public Property Desconto As Double
    Public Property Valor_Liquido As Double
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Foi_Anulada As Boolean
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Returns every sale, with no row cap, whose DataRegistoDiario lies between the two dates
    ''' inclusive, restricted to Username50 unless Mostrar_de_Todos_Usuarios50 is true.
    ''' </summary>
    Public Function LISTAR_VENDAS(Data_Inicio50 As Date, Data_Fim50 As Date, Mostrar_de_Todos_Usuarios50 As Boolean, ByVal Username50 As String) As List(Of VerVendasGerenteProF)
        ' Using disposes the connection, command and reader even when the query or a getter
        ' throws, so no Finally is needed here.
        Using Cdb_Ligacao_BD As New OleDb.OleDbConnection
        Using Cdb_SqlCommand As New OleDb.OleDbCommand
        Cdb_Ligacao_BD.ConnectionString = String_de_conexao_local80
        Cdb_Ligacao_BD.Open()
        Dim Campos_a_Listar As String
        ' The ordinals 0 to 8 read below follow this list, so reordering columns means updating
        ' each GetX index.
        Campos_a_Listar = "V.CodigoVenda, V.CodigoCliente, V.NomeCliente, V.ValorVenda, V.DataRegistoDiario, V.Username, V.Hora, V.Minuto, V.Anulada"
        Dim Cdb_Filtro As String
        Cdb_Filtro = ""
        '###############################################################
        Dim Filtro_por_Utilizador = " and V.Username = ?"
        ' The empty clause pairs with the skipped user parameter below, so placeholders and bound
        ' values stay equal in number.
        If Mostrar_de_Todos_Usuarios50 = True Then Filtro_por_Utilizador = ""
        '###############################################################
        Cdb_Filtro = " where " & _
                     "CDATE(V.DataRegistoDiario) " & _
                     "BETWEEN CDATE(?) " & _
                     "AND CDATE(?)" & Filtro_por_Utilizador
        Dim SQL_Listagem_Vendas As String
        SQL_Listagem_Vendas = "SELECT " & _
                              Campos_a_Listar & _
                              " FROM tb03VendasMercadoriaProf as V" & _
                              Cdb_Filtro & ""

        Cdb_SqlCommand.CommandText = SQL_Listagem_Vendas
        Cdb_SqlCommand.CommandType = CommandType.Text
        Cdb_SqlCommand.Connection = Cdb_Ligacao_BD
        ' Binding is positional: start date, end date, then the user only when filtering. Dates
        ' are sent as culture-formatted text for CDATE to parse.
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Fim50))
        ' Nothing becomes an empty string, which matches only rows with an empty Username.
        If Mostrar_de_Todos_Usuarios50 = False Then Cdb_SqlCommand.Parameters.AddWithValue("?", If(Username50, ""))
        Using Cdb_Leitor As OleDb.OleDbDataReader = Cdb_SqlCommand.ExecuteReader
        Dim Valor_total As Double = 0
        Dim Lista_de_vendas As New List(Of VerVendasGerenteProF)
        Dim Contador_Auxiliar As Integer = 0
        While (Cdb_Leitor.Read())
            Dim Item_da_Lista_de_Vendas As New VerVendasGerenteProF(String_de_conexao_local80)
            Contador_Auxiliar += 1
            Item_da_Lista_de_Vendas.Nº = _
                Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador_Auxiliar, 2)
            ' A NULL in any of the columns read here makes its typed getter throw, and the Using
            ' blocks then dispose everything.
            Item_da_Lista_de_Vendas.Id_Venda = Cdb_Leitor.GetString(0)
            Item_da_Lista_de_Vendas.Id_do_Cliente = Cdb_Leitor.GetString(1)
            Item_da_Lista_de_Vendas.None_do_Cliente = Cdb_Leitor.GetString(2)
            Item_da_Lista_de_Vendas.Valor_Venda = Cdb_Leitor.GetDouble(3)
            Item_da_Lista_de_Vendas.Data_da_Venda = Cdb_Leitor.GetDateTime(4)
            Dim Vendedor = Cdb_Leitor.GetString(5)
            Item_da_Lista_de_Vendas.Hora = Cdb_Leitor.GetInt32(6)
            Item_da_Lista_de_Vendas.Minuto = Cdb_Leitor.GetInt32(7)
            Item_da_Lista_de_Vendas.Foi_Anulada = Cdb_Leitor.GetBoolean(8)
            ' Desconto was never set on this new object, so it is 0. A Valor_Venda of 250.456
            ' yields "250.46" and then 250.46 after conversion back to Double.
            Dim CalculoValorLiquido1 As Double = Item_da_Lista_de_Vendas.Valor_Venda - Item_da_Lista_de_Vendas.Desconto
            Item_da_Lista_de_Vendas.Valor_Liquido = Format(CalculoValorLiquido1, "###,##.00")
            Item_da_Lista_de_Vendas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Lista_de_vendas.Add(Item_da_Lista_de_Vendas)
        End While
        ' The list is complete before closing. Returning then leaves the Using blocks, which
        ' dispose the reader, command and connection.
        Cdb_Ligacao_BD.Close()
        Return Lista_de_vendas
        End Using
        End Using
        End Using
    End Function
    ''' <summary>
    ''' Works like LISTAR_VENDAS plus a client-name substring filter. Placeholders are bound as
    ''' start date, end date, name, then user.
    ''' </summary>
    Public Function LISTAR_VENDAS_Por_Apelido_do_Cliente(Data_Inicio50 As Date, Data_Fim50 As Date,
                                                         Nome_Cliente50 As String, Mostrar_de_Todos_Usuarios50 As Boolean,
                                                         ByVal Username50 As String) As List(Of VerVendasGerenteProF)
        '###############################################################
        Dim Filtro_por_Utilizador = " and Username = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then Filtro_por_Utilizador = ""
        '###############################################################

        Using Cdb_Ligacao_BD As New OleDb.OleDbConnection
        Using Cdb_SqlCommand As New OleDb.OleDbCommand
        Cdb_Ligacao_BD.ConnectionString = String_de_conexao_local80
        Cdb_Ligacao_BD.Open()
        Dim Campos_a_Listar As String
        Campos_a_Listar = "V.CodigoVenda, V.CodigoCliente, V.NomeCliente, V.ValorVenda, V.DataRegistoDiario, V.Username, V.Hora, V.Minuto, V.Anulada"
        Dim Cdb_Filtro As String
        Cdb_Filtro = " where V.NomeCliente Like '%" & Nome_Cliente50 & "%'"
        ' The query concatenates '%' & ? & '%' itself, so an empty or Nothing name becomes '%%'
        ' and matches every non-null NomeCliente.
        Cdb_Filtro = " where " & _
                     "CDATE(V.DataRegistoDiario) " & _
                     "BETWEEN CDATE(?) " & _
                     "AND CDATE(?) and V.NomeCliente Like '%' & ? & '%'" & Filtro_por_Utilizador
        Dim SQL_Listagem_Vendas As String
        SQL_Listagem_Vendas = "SELECT " & _
                              Campos_a_Listar & _
                              " FROM tb03VendasMercadoriaProf as V" & _
                              Cdb_Filtro & ""

        Cdb_SqlCommand.CommandText = SQL_Listagem_Vendas
        Cdb_SqlCommand.CommandType = CommandType.Text
        Cdb_SqlCommand.Connection = Cdb_Ligacao_BD
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Fim50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", If(Nome_Cliente50, ""))
        If Mostrar_de_Todos_Usuarios50 = False Then Cdb_SqlCommand.Parameters.AddWithValue("?", If(Username50, ""))
        Using Cdb_Leitor As OleDb.OleDbDataReader = Cdb_SqlCommand.ExecuteReader
        Dim Valor_total As Double = 0
        Dim Lista_de_vendas As New List(Of VerVendasGerenteProF)
        Dim Contador_Auxiliar As Integer = 0
        While (Cdb_Leitor.Read())
            Dim Item_da_Lista_de_Vendas As New VerVendasGerenteProF(String_de_conexao_local80)
            Contador_Auxiliar += 1
            Item_da_Lista_de_Vendas.Nº = _
                Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador_Auxiliar, 2)
            Item_da_Lista_de_Vendas.Id_Venda = Cdb_Leitor.GetString(0)
            Item_da_Lista_de_Vendas.Id_do_Cliente = Cdb_Leitor.GetString(1)
            Item_da_Lista_de_Vendas.None_do_Cliente = Cdb_Leitor.GetString(2)
            Item_da_Lista_de_Vendas.Valor_Venda = Cdb_Leitor.GetDouble(3)
            Item_da_Lista_de_Vendas.Data_da_Venda = Cdb_Leitor.GetDateTime(4)
            Dim Vendedor01 = Cdb_Leitor.GetString(5)
            Item_da_Lista_de_Vendas.Hora = Cdb_Leitor.GetInt32(6)
            Item_da_Lista_de_Vendas.Minuto = Cdb_Leitor.GetInt32(7)
            Item_da_Lista_de_Vendas.Foi_Anulada = Cdb_Leitor.GetBoolean(8)
            ' The net value is again the sale value rounded to two decimals, since Desconto stays
            ' 0.
            Dim CalculoValorLiquido1 As Double = Item_da_Lista_de_Vendas.Valor_Venda - Item_da_Lista_de_Vendas.Desconto
            Item_da_Lista_de_Vendas.Valor_Liquido = Format(CalculoValorLiquido1, "###,##.00")
            Item_da_Lista_de_Vendas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxx"
            Lista_de_vendas.Add(Item_da_Lista_de_Vendas)
        End While
        Cdb_Ligacao_BD.Close()
        Return Lista_de_vendas
        End Using
        End Using
        End Using
    End Function
End Class
