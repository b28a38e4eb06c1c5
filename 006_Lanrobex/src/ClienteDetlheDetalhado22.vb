' Builds a purchase summary for one customer from the sales table tb03VendasMercadoria: first and
' last sale dates, number of sales rows, total sold, days since the last purchase and an average
' number of sales per month. BUSCAR_UM_TIMPO_DE_CLIENTE drives the work. It replaces the stored
' connection string and then calls the four query methods in turn. Each query opens its own OLE DB
' connection, filters on CodigoCliente and reads the first row. The derived fields are computed
' only after all four queries have returned.
Imports System.Data.OleDb
Imports Torvalor
Public Class ClienteDetlheDetalhado22
    Property Data_Ultima_Compra As DateTime
    Property Data_primeira_Compra As DateTime
    Property Total_facturado As Double
    Property Frquencia_de_compra As Integer
    Property Tempo_sem_comprar As Integer
    Property Numero_de_Facturas As Double

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' The connection string is replaced by String_de_conexao_local50 first, so the two dates,
    ''' the invoice count and the total are all read from that database.
    ''' </summary>
    Public Function BUSCAR_UM_TIMPO_DE_CLIENTE(ByVal String_de_conexao_local50 As String, ByVal IdCliente50 As String) As ClienteDetlheDetalhado22
        String_de_conexao_local80 = String_de_conexao_local50
        ' The queries below run on this instance, not on _newobject_, so they use the connection
        ' string assigned just above.
        Dim _newobject_ As New ClienteDetlheDetalhado22(String_de_conexao_local80)
        _newobject_.Data_Ultima_Compra = BUSCAR_DATA_DA_ULTIMA_VENDA(IdCliente50)
        _newobject_.Data_primeira_Compra = BUSCAR_DATA_DA_PRIMEIRA_VENDA(IdCliente50)
        '------------------------------------------------
        _newobject_.Numero_de_Facturas = BUSCAR_NUMERO_DE_FACTURAS(IdCliente50)
        _newobject_.Total_facturado = BUSCAR_TOTAL_DE_FACTURADO(IdCliente50)
        '---
        _newobject_.Tempo_sem_comprar = Now.Date.Subtract(_newobject_.Data_Ultima_Compra).Days
        Dim _DIAS_ As Integer
        ' This counts the days between the first and the last sale, and is 0 when the customer has
        ' only one sale date.
        _DIAS_ = _newobject_.Data_Ultima_Compra.Subtract(_newobject_.Data_primeira_Compra).Days()
        Dim _Meses_ As Integer
        ' Dividing with / gives a Double, and assigning it to an Integer rounds half to even. For
        ' example, 45 days gives 1.5, which becomes 2 months, and 75 days gives 2.5, which also
        ' becomes 2.
        _Meses_ = _DIAS_ / 30
        ' Spans under 15 days round to 0 months. Raising that to 1 avoids dividing by zero in the
        ' next step.
        If _Meses_ < 1 Then _Meses_ = 1
        Dim _frequencia_ As Integer
        ' For example, 10 invoices over 90 days gives 3 months, and 10 / 3 = 3.33 is stored as 3.
        _frequencia_ = _newobject_.Numero_de_Facturas / _Meses_
        _newobject_.Frquencia_de_compra = _frequencia_
        '---
        Return _newobject_
    End Function
    ''' <summary>
    ''' Sorting the customer's sales by date, newest first, makes the first row the last sale.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_ULTIMA_VENDA(ByVal IdCliente50 As String) As DateTime
        '**************************************
        ' retorna a data da ultima venda
        '**************************************
        '--------------------CABECALHO---------------------- 
        'Componente | Entrada | Objectivo
        'BUSCAR_DATA_DA_ULTIMA_VENDA | IdCliente50 String  | buscar a data da ultima compra deste cliente
        '-------------------------------------------------- 
        Using _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _CONDICAO_STR_ As String = " WHERE " & "CodigoCliente" & " = ?"
        Dim _Reader_ As OleDbDataReader
        Dim _ordem_ As String = " ORDER BY DataRegistoDiario DESC"
        _PARAMETRO_PESQ_ = "SELECT DataRegistoDiario FROM tb03VendasMercadoria" & _CONDICAO_STR_ & "" & _ordem_ & ""

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(IdCliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader
        Dim _Data_ As DateTime
        _Reader_.Read()
        ' GetString requires the column to hold text, which CDate then parses using the current
        ' culture. A customer with no sales gives no row, so this line throws.
        _Data_ = CDate(_Reader_.GetString(0))
        ' Leaving the Using block also disposes the connection, even if a line above throws.
        _GetLocal_Connection_.Close()

        Return _Data_
        End Using
    End Function
    ''' <summary>
    ''' Sorting the same rows oldest first makes the first row the first sale. It fails the same way
    ''' when the customer has no sales.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_PRIMEIRA_VENDA(ByVal IdCliente50 As String) As DateTime
        '**************************************
        ' retorna a data da primeira venda
        '**************************************
        '--------------------CABECALHO---------------------- 
        'Componente | Entrada | Objectivo
        'BUSCAR_DATA_DA_PRIMEIRA_VENDA | IdCliente50 String  | buscar a data da primeira compra deste cliente
        '-------------------------------------------------- 
        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _CONDICAO_STR_ As String = " WHERE " & "CodigoCliente" & " = ?"
        Dim _ordem_ As String = " ORDER BY DataRegistoDiario ASC"
        Dim _Reader_ As OleDbDataReader
        _PARAMETRO_PESQ_ = "SELECT DataRegistoDiario FROM tb03VendasMercadoria" & _CONDICAO_STR_ & "" & _ordem_ & ""

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(IdCliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader
        Dim _Data_ As DateTime
        _Reader_.Read()
        _Data_ = CDate(_Reader_.GetString(0))
        _GetLocal_Connection_.Close()

        Return _Data_
    End Function

    ''' <summary>
    ''' Counts the customer's rows in the sales table, and each row is counted as one invoice.
    ''' </summary>
    Public Function BUSCAR_NUMERO_DE_FACTURAS(ByVal IdCliente50 As String) As Integer
        '*-----------------CABECALHO ---------------------------------'
        'BUSCAR_NUMERO_DE_FACTURAS | IdCliente50 STRING |  CALCULAR  O TOTAL DE FACTURAS  EMITIDAS PELO CLIENTE
        '*---------------------------------------------------
        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _CONDICAO_STR_ As String = " WHERE " & "CodigoCliente" & " = ?"

        _PARAMETRO_PESQ_ = "SELECT COUNT(CodigoCliente) FROM tb03VendasMercadoria" & _CONDICAO_STR_ & ""

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(IdCliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        Dim _Reader_ As OleDbDataReader
        _Reader_ = _Command_.ExecuteReader
        _Reader_.Read()
        Dim _NUMERO_ As Integer
        ' GetValue with CInt accepts whatever numeric type the provider returns for COUNT.
        _NUMERO_ = CInt(_Reader_.GetValue(0))
        _GetLocal_Connection_.Close()

        Return _NUMERO_

    End Function
    ''' <summary>
    ''' Adds up ValorVenda over all of the customer's rows in the sales table.
    ''' </summary>
    Public Function BUSCAR_TOTAL_DE_FACTURADO(ByVal IdCliente50 As String) As Double
        '**************************************
        ' retorna o valor total comprado pelo cliente
        '**************************************
        '*_____________________________________________
        ' Cabecalho 
        'BUSCAR_TOTAL_DE_FACTURADO RETORNA O total comprado pelo cliente | IdCliente50   |  SOMMA DO Valor das Vendas realizadas por este cliente
        '-----------------------------------------------------
        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _CONDICAO_STR_ As String = " WHERE " & "CodigoCliente" & " = ?"

        _PARAMETRO_PESQ_ = "SELECT SUM(ValorVenda) FROM tb03VendasMercadoria" & _CONDICAO_STR_ & ""

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(IdCliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        Dim _Reader_ As OleDbDataReader
        _Reader_ = _Command_.ExecuteReader
        Dim _TOTAL_ As Double
        _Reader_.Read()
        ' With no sales, SUM returns NULL, which is read as 0.
        _TOTAL_ = If(_Reader_.IsDBNull(0), 0.0, CDbl(_Reader_.GetValue(0)))
        _GetLocal_Connection_.Close()

        Return _TOTAL_
    End Function

End Class
