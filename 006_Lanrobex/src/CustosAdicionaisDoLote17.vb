' Stores and reads the extra costs of a lot in the table tb03OutrosCustosDeUmLote through OleDb,
' binding every value to a positional ? placeholder. One class serves both as the row record (its
' public properties) and as the object that runs the queries. The connection string given to the
' constructor is the only state the methods share, and each query method opens and closes its own
' connection. The total-cost method first runs the existence count and only sums the lot's rows
' when that count finds at least one.
Imports System.Data.OleDb
Public Class CustosAdicionaisDoLote17
    Public Property Numeracao As Integer
    Public Property Codigo_Lote As String
    Public Property CodigoCustoDoLote As String
    Public Property Codigo_de_contas As String
    Public Property Numero_da_factura As String
    Public Property Comentario As String
    Public Property Designacao As String
    Public Property Preco_Unitario As Double
    ''' <summary>
    ''' Not a table column and not written by ADICIONAR; only LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA
    ''' fills it, from unit price, quantity and discount.
    ''' </summary>
    Public Property Preco_Total As Double
    Public Property Desconto As Double
    Public Property Quantidade As Integer
    ''' <summary>
    ''' Set once by the constructor and copied into every instance built by the listing, so those
    ''' instances can run the same queries against the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function ADICIONAR(ByVal Codigo_Lote50 As String, ByVal Designacao50 As String, ByVal PU50 As Double, ByVal Quantidade50 As Integer, ByVal Desconto50 As Double,
                              ByVal Codigo_de_contas50 As String, ByVal Numero_Factura50 As String, ByVal Comentario50 As String) As Boolean
        ' The value from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO becomes the row's Numeracao, and
        ' its text form becomes the cost code that EXCLUIR_ITEM later deletes by.
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03OutrosCustosDeUmLote", "Numeracao")
        Dim CodigoCustoDoLote As String = CStr(Numeracao)
        Dim String_de_consulta_principal As String
        Dim String_de_consulta_principal_campos_1 As String
        Dim String_de_consulta_principal_campos_2 As String
        Dim String_de_consulta_principal_campos_3 As String
        Dim String_de_consulta_principal_valores_1 As String
        Dim String_de_consulta_principal_valores_2 As String
        Dim String_de_consulta_principal_valores_3 As String
        Dim String_de_consulta_principal_valores_total As String
        Dim Conexao_bdd As OleDbConnection
        Dim Comando_de_Consulta As OleDbCommand
        Dim DR As OleDbDataReader
        Conexao_bdd = New OleDbConnection
        Comando_de_Consulta = New OleDbCommand
        Conexao_bdd.ConnectionString = String_de_conexao_local80

        Conexao_bdd.Open()

        ' The column list has ten entries and the three placeholder pieces add up to ten (5 + 3 +
        ' 2); adding a column means extending both lists and the parameters in the same position.
        String_de_consulta_principal_campos_1 = "Numeracao, CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        String_de_consulta_principal_campos_2 = "NumeroDaFacturaDeCompra, Comentario"

        String_de_consulta_principal_campos_3 = String_de_consulta_principal_campos_1 + String_de_consulta_principal_campos_2

        String_de_consulta_principal_valores_1 = "?, ?, ?, ?, ?,"
        String_de_consulta_principal_valores_2 = "?, ?, ?,"
        String_de_consulta_principal_valores_3 = "?, ?"

        String_de_consulta_principal_valores_total = String_de_consulta_principal_valores_1 + String_de_consulta_principal_valores_2 + String_de_consulta_principal_valores_3

        String_de_consulta_principal = "INSERT INTO tb03OutrosCustosDeUmLote (" + String_de_consulta_principal_campos_3 + ") VALUES (" + String_de_consulta_principal_valores_total + ")"

        Comando_de_Consulta.CommandText = String_de_consulta_principal
        Comando_de_Consulta.CommandType = CommandType.Text
        Comando_de_Consulta.Connection = Conexao_bdd
        ' OleDb binds ? placeholders by the order the parameters are added and ignores these
        ' names, so this order must match the column list exactly.
        Comando_de_Consulta.Parameters.AddWithValue("@Numeracao", Numeracao)
        ' If(x, "") turns a Nothing argument into an empty string, so a missing text value is
        ' stored as "" instead of leaving the parameter without a value.
        Comando_de_Consulta.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        Comando_de_Consulta.Parameters.AddWithValue("@CodigoCustoDoLote", CodigoCustoDoLote)
        Comando_de_Consulta.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comando_de_Consulta.Parameters.AddWithValue("@PrecoUnitario", PU50)
        Comando_de_Consulta.Parameters.AddWithValue("@Quantidade", Quantidade50)
        Comando_de_Consulta.Parameters.AddWithValue("@Desconto", Desconto50)
        Comando_de_Consulta.Parameters.AddWithValue("@CodigoDeContas", If(Codigo_de_contas50, ""))
        Comando_de_Consulta.Parameters.AddWithValue("@NumeroDaFacturaDeCompra", If(Numero_Factura50, ""))
        Comando_de_Consulta.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))

        ' The INSERT runs through ExecuteReader; the reader is not read, and any database error is
        ' thrown to the caller before the return below.
        DR = Comando_de_Consulta.ExecuteReader

        Conexao_bdd.Close()
        ' The result is True whenever the method gets this far, so a False is never produced by
        ' the insert.
        Return True
    End Function
    Public Function INICIALIZAR_ESTOQUE(ByVal Codigo_Produto50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As String

    End Function
    Public Function EXCLUIR_ITEM(ByVal Codigo_Custo50 As String) As Boolean
        Dim Conexao_com_a_BD As New OleDbConnection
        Dim _Comando_deConsulta As New OleDbCommand
        Dim String_de_Consulta_Principal As String
        Dim _LINHAS_LEITAS As Integer
        Dim DR As OleDbDataReader
        Conexao_com_a_BD.ConnectionString = String_de_conexao_local80
        Conexao_com_a_BD.Open()
        ' Every row whose CodigoCustoDoLote matches is removed, not only the first.
        String_de_Consulta_Principal = "DELETE FROM tb03OutrosCustosDeUmLote WHERE CodigoCustoDoLote = ?"
        _Comando_deConsulta.CommandText = String_de_Consulta_Principal
        _Comando_deConsulta.CommandType = CommandType.Text
        _Comando_deConsulta.Connection = Conexao_com_a_BD
        _Comando_deConsulta.Parameters.AddWithValue("@CodigoCustoDoLote", If(Codigo_Custo50, ""))
        DR = _Comando_deConsulta.ExecuteReader
        ' RecordsAffected gives the number of deleted rows for a DELETE run through a reader; a
        ' code that matches nothing yields 0 and the method returns False.
        _LINHAS_LEITAS = DR.RecordsAffected
        Conexao_com_a_BD.Close()
        If _LINHAS_LEITAS >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_Lote50 As String) As List(Of CustosAdicionaisDoLote17)
        Dim Conexao_com_a_BD As New OleDbConnection
        Dim _Comando_deConsulta As New OleDbCommand
        Dim String_de_Consulta_Principal As String
        Dim String_de_consulta_principal_campos_1 As String
        Dim String_de_consulta_principal_campos_2 As String
        Dim String_de_consulta_principal_campos_3 As String
        Dim String_de_consulta_principal_clausula As String
        Dim DR As OleDbDataReader
        Dim I As Integer
        Dim _CustosAdicionaisCadastrados As List(Of CustosAdicionaisDoLote17)
        Dim _InstanciaDeCusto As CustosAdicionaisDoLote17
        Conexao_com_a_BD.ConnectionString = String_de_conexao_local80
        Conexao_com_a_BD.Open()
        ' Numeracao is not selected, so the column order here fixes the DR(0) to DR(8) indexes
        ' used in the loop below.
        String_de_consulta_principal_campos_1 = "CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        String_de_consulta_principal_campos_2 = "NumeroDaFacturaDeCompra, Comentario"
        String_de_consulta_principal_campos_3 = String_de_consulta_principal_campos_1 + String_de_consulta_principal_campos_2
        String_de_consulta_principal_clausula = " WHERE CodigoLote = ?"
        String_de_Consulta_Principal = "SELECT " & String_de_consulta_principal_campos_3 & " FROM tb03OutrosCustosDeUmLote" & String_de_consulta_principal_clausula & ""
        _Comando_deConsulta.CommandText = String_de_Consulta_Principal
        _Comando_deConsulta.CommandType = CommandType.Text
        _Comando_deConsulta.Connection = Conexao_com_a_BD
        _Comando_deConsulta.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        DR = _Comando_deConsulta.ExecuteReader
        _CustosAdicionaisCadastrados = New List(Of CustosAdicionaisDoLote17)
        I = 0
        While DR.Read
            ' Each row gets a new instance carrying the same connection string, so callers can run
            ' further queries from any item in the list.
            _InstanciaDeCusto = New CustosAdicionaisDoLote17(String_de_conexao_local80)
            ' Numeracao here is the row's position in the reader's output, not the stored value:
            ' three matching rows get 0, 1 and 2.
            _InstanciaDeCusto.Numeracao = I
            ' These assignments convert the reader's Object values implicitly, which the code
            ' relies on Option Strict being off to compile.
            _InstanciaDeCusto.Codigo_Lote = DR(0)
            _InstanciaDeCusto.CodigoCustoDoLote = DR(1)
            _InstanciaDeCusto.Designacao = DR(2)
            _InstanciaDeCusto.Preco_Unitario = DR(3)
            _InstanciaDeCusto.Quantidade = DR(4)
            _InstanciaDeCusto.Desconto = DR(5)
            _InstanciaDeCusto.Codigo_de_contas = DR(6)
            _InstanciaDeCusto.Numero_da_factura = DR(7)
            _InstanciaDeCusto.Comentario = DR(8)
            ' Desconto is an amount per line, as in BUSCAR_CUSTO_ADICIONAL_TOTAL: 12.5 * 4 - 5 = 45.
            _InstanciaDeCusto.Preco_Total = (_InstanciaDeCusto.Preco_Unitario * _InstanciaDeCusto.Quantidade) - _InstanciaDeCusto.Desconto
            _CustosAdicionaisCadastrados.Add(_InstanciaDeCusto)
            I += 1
        End While
        Conexao_com_a_BD.Close()
        Return _CustosAdicionaisCadastrados
    End Function
    Public Function BUSCAR_CUSTO_ADICIONAL_TOTAL(ByVal Codigo_Lote50 As String) As Double
        ' The Boolean result is stored in a Double, and VB converts True to -1 and False to 0,
        ' which is why the check below compares with -1.
        Dim Custo_Acrescentado50 As Double = (EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(Codigo_Lote50))
        Dim Custo_de_transporte_de_Lote_especifico As Double
        Dim Quantidade_para_o_calculo As Double
        Dim Preco_Unitario_para_o_Calculo As Double

        ' Only a lot that has at least one cost row reaches the query; any other lot returns 0
        ' without opening a second connection.
        If Custo_Acrescentado50 = -1 Then
            Dim Conexao_com_a_BD As New OleDbConnection
            Dim _Comando_deConsulta As New OleDbCommand
            Dim String_de_Consulta_Principal As String
            Dim String_de_consulta_principal_campos_1 As String
            Dim String_de_consulta_principal_clausula As String
            Dim DR As OleDbDataReader
            Dim _ACValores As List(Of CustosAdicionaisDoLote17)
            Dim Temporario As Double
            Dim Temp_Desconto As Double
            Conexao_com_a_BD.ConnectionString = String_de_conexao_local80
            Conexao_com_a_BD.Open()
            String_de_consulta_principal_campos_1 = "PrecoUnitario, Quantidade, Desconto"
            String_de_consulta_principal_clausula = " where CodigoLote = ?"
            String_de_Consulta_Principal = "SELECT " & String_de_consulta_principal_campos_1 & " FROM tb03OutrosCustosDeUmLote" & String_de_consulta_principal_clausula & ""
            _Comando_deConsulta.CommandText = String_de_Consulta_Principal
            _Comando_deConsulta.CommandType = CommandType.Text
            _Comando_deConsulta.Connection = Conexao_com_a_BD
            _Comando_deConsulta.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))

            DR = _Comando_deConsulta.ExecuteReader
            _ACValores = New List(Of CustosAdicionaisDoLote17)
            ' The sum starts at zero for each call, so nothing carries over from earlier calls on
            ' the same instance.
            Custo_de_transporte_de_Lote_especifico = 0
            While DR.Read
                ' DR(0) is PrecoUnitario and DR(1) is Quantidade per the select list; the variable
                ' names are crossed, but the product below is the same either way.
                Quantidade_para_o_calculo = DR(0)
                Preco_Unitario_para_o_Calculo = DR(1)
                Temp_Desconto = DR(2)
                ' Adding the negated discount is a subtraction: rows (12.5, 4, 5) and (3, 2, 0)
                ' give 45 and 6, so the lot total is 51.
                Temporario = ((Quantidade_para_o_calculo * Preco_Unitario_para_o_Calculo) + -Temp_Desconto)
                Custo_de_transporte_de_Lote_especifico = Custo_de_transporte_de_Lote_especifico + Temporario
            End While
            Conexao_com_a_BD.Close()
            Return Custo_de_transporte_de_Lote_especifico
        Else
            ' Reached when the count found no rows, so a lot with no costs and an empty code both
            ' give 0.
            Return 0
        End If
    End Function
    Public Function EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(ByVal Codigo_Lote50 As String) As Boolean
        Dim Conexao_com_a_BD As New OleDbConnection
        Dim _Comando_deConsulta As New OleDbCommand
        Dim String_de_Consulta_Principal As String
        Dim String_de_consulta_principal_clausula As String
        Dim DR As OleDbDataReader
        Dim _ResultadoDaExistencia As Integer
        Conexao_com_a_BD.ConnectionString = String_de_conexao_local80
        Conexao_com_a_BD.Open()
        String_de_consulta_principal_clausula = " WHERE CodigoLote = ?"

        ' count always returns exactly one row, even when no row matches, so the single Read below
        ' always has a value to take.
        String_de_Consulta_Principal = "SELECT count(CodigoLote) FROM tb03OutrosCustosDeUmLote" & String_de_consulta_principal_clausula & ""
        _Comando_deConsulta.CommandText = String_de_Consulta_Principal
        _Comando_deConsulta.CommandType = CommandType.Text
        _Comando_deConsulta.Connection = Conexao_com_a_BD
        _Comando_deConsulta.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, ""))
        DR = _Comando_deConsulta.ExecuteReader
        DR.Read()
        _ResultadoDaExistencia = DR(0)
        Conexao_com_a_BD.Close()
        ' Any count of 1 or more is True; a lot with three cost rows and a lot with one both
        ' return True.
        If _ResultadoDaExistencia > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
