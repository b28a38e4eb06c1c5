' Manages break categories in tb02CategoriasDeIntervalo over OleDb, with each method opening its
' own connection from the string given to the constructor. A new category gets its number from
' Buscas.BUSCAR_NOVA_NUMERACAO and a code built from that number. Deletion only sets the Excluido
' flag, so lookups by code or by name still find deleted rows, while the two listing methods skip
' them. LISTAR reads only codes and then loads each category through BUSCAR_UMA_CATEGORIA.
Imports System.Data.OleDb
Imports Torvalor
Public Class CategoriaIntervalo
#Region "ATRIBUTOS"
    Public Property NumeroOrdem As Integer
    Public Property Codigo As String
    Public Property Designacao As String
    Public Property TempoMinimo As Integer
    ''' <summary>
    ''' Held as Double although TempoMinimo is Integer, and read from the database as Double.
    ''' </summary>
    Public Property TempoMaximo As Double
    Public Property EhDescontavel As Boolean
    ''' <summary>
    ''' Kept private and passed on to every category instance this class creates.
    ''' </summary>
    Private Property String_de_conexao_local As String
#End Region

#Region "CONSTRUTOR"
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub
#End Region

    ''' <summary>
    ''' Returns a new instance filled from the first matching row; NumeroOrdem is never set here and
    ''' stays 0. If no row matches, Read returns False and the following GetString throws, but the
    ''' Finally still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA(ByVal Codigo_Cat_Subssidio50 As String) As CategoriaIntervalo
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        ''''''''''''''''''''''''''''''''''''''
        Dim Filds As String
        Filds = "CodigoCategoriaIntervalo, Designacao, TempoMinimo, TempoMaximo, EhDescontavel"
        ''''''''''''''''''''''''''''''''''''''
        cmd.CommandText = "SELECT " & Filds & " FROM tb02CategoriasDeIntervalo WHERE CodigoCategoriaIntervalo = ?"
        ' A Nothing code is sent as an empty string rather than as a null parameter.
        cmd.Parameters.AddWithValue("@Codigo", If(Codigo_Cat_Subssidio50, String.Empty))
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        Dim MyRetorno As New CategoriaIntervalo(String_de_conexao_local)
        Try
            dr.Read()
            MyRetorno.Codigo = dr.GetString(0)
            MyRetorno.Designacao = dr.GetString(1)
            ' These conversions throw if the column holds DBNull.
            MyRetorno.TempoMinimo = CType(dr(2), Integer)
            MyRetorno.TempoMaximo = CType(dr(3), Double)
            MyRetorno.EhDescontavel = CType(dr(4), Boolean)
        Finally
            cn.Close()
        End Try
        Return MyRetorno
    End Function
    ''' <summary>
    ''' Inserts a new, non-deleted category and returns its generated code; for example, number 12
    ''' gives "CINT012".
    ''' </summary>
    Public Function ADICIONAR11(ByVal Designacao50 As String, ByVal Minimo50 As Integer, ByVal Maximo50 As Integer, ByVal Desconta50 As Boolean) As String
        'OBTER DO NUMERADOR NOVOS NUMEROS
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local, "tb02CategoriasDeIntervalo", "Numeracao")
        Dim CodigoCategoria As String = "CINT0" & CType(Numeracao, String)
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds As String
        Filds = "Numeracao, CodigoCategoriaIntervalo, Designacao, TempoMinimo, TempoMaximo, EhDescontavel, Excluido"
        ' Only the designation is a bound parameter, filling the single ?; the numbers and the
        ' Boolean are written into the SQL text as True or False. For example, this gives "12,
        ' 'CINT012', ?, 5,30, True, False".
        Dim Valor1 As String = "" & Numeracao & ", " & "'" & CodigoCategoria & "', ?, " & Minimo50 & ","
        Dim Valor2 As String = "" & Maximo50 & ", " & Desconta50 & ", "
        Dim Valor3 As String = "" & "False" & ""
        Dim Valor123 As String = Valor1 & Valor2 & Valor3
        Dim Valor As String = Valor123 & ""
        Dim ConsultaSQL As String = "INSERT INTO tb02CategoriasDeIntervalo (" & Filds & ") VALUES (" & Valor & ")"
        cmd.CommandText = ConsultaSQL : cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@Designacao", If(Designacao50, String.Empty))
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        cn.Close()
        Return CodigoCategoria
    End Function

    ''' <summary>
    ''' Returns True only when exactly one row changed, so an unknown code returns False, and so
    ''' does a code shared by several rows.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Id50 As String, ByVal Designacao50 As String, ByVal Minimo50 As Integer, ByVal Maximo50 As Integer,
                               ByVal Desconta50 As Boolean) As Boolean
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Valor1 As String = "Designacao = ?, TempoMinimo = " & Minimo50 & ","
        Dim Valor2 As String = "TempoMaximo = " & Maximo50 & ", "
        Dim Valor3 As String = "EhDescontavel = " & Desconta50 & ""
        Dim Valor4 As String = ""
        Dim Valor123 As String = Valor1 & Valor2 & Valor3 & Valor4
        Dim Valor As String = Valor123 & ""
        Dim ConsultaSQL As String = "UPDATE tb02CategoriasDeIntervalo SET " & Valor & " WHERE CodigoCategoriaIntervalo = ?"
        cmd.CommandText = ConsultaSQL : cmd.CommandType = CommandType.Text : cmd.Connection = cn
        ' The designation must be added before the code, to match the order of the two ?
        ' placeholders in the UPDATE.
        cmd.Parameters.AddWithValue("@Designacao", If(Designacao50, String.Empty))
        cmd.Parameters.AddWithValue("@Codigo", If(Id50, String.Empty))
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        ' For an UPDATE, RecordsAffected on the reader carries the number of changed rows.
        Dim NumLinhas As Integer = dr.RecordsAffected
        cn.Close()
        If NumLinhas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' A soft delete that sets Excluido to True and leaves the row in place; it returns True only
    ''' when exactly one row was flagged.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo50 As String) As Boolean
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim ConsultaSQL As String
        ConsultaSQL = "UPDATE tb02CategoriasDeIntervalo SET Excluido = True WHERE CodigoCategoriaIntervalo = ?"
        cmd.CommandText = ConsultaSQL : cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@Codigo", If(Codigo50, String.Empty))
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        Dim NumLinhas As Integer = dr.RecordsAffected
        cn.Close()
        If NumLinhas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function LISTAR() As List(Of CategoriaIntervalo)
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds1 As String
        Filds1 = "CodigoCategoriaIntervalo"
        ' Skips deleted categories, those with EhPadrao set, and the code 'CINT00', ordered by
        ' Designacao.
        cmd.CommandText = "SELECT " & Filds1 & " FROM tb02CategoriasDeIntervalo where EhPadrao = False AND Excluido = False AND CodigoCategoriaIntervalo <> 'CINT00' order BY Designacao"
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        Dim Lista As New List(Of CategoriaIntervalo)
        ' Each code triggers a BUSCAR_UMA_CATEGORIA call, which opens its own second connection
        ' while this reader stays open.
        While dr.Read()
            Dim MACODIGO As String = dr.GetString(0)
            Dim MyCat As New CategoriaIntervalo(Me.String_de_conexao_local)
            MyCat = Me.BUSCAR_UMA_CATEGORIA(MACODIGO)
            Lista.Add(MyCat)
        End While
        cn.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Unlike LISTAR, this includes EhPadrao categories and 'CINT00', and filters only on Excluido;
    ''' it returns an empty list when nothing matches.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_TODAS_CATEGORIAS() As List(Of String)
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        cmd.CommandText = "SELECT Designacao FROM tb02CategoriasDeIntervalo where Excluido = False order BY Designacao"
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim Dr As OleDbDataReader = cmd.ExecuteReader()
        Dim Lista As New List(Of String)
        While Dr.Read()
            Dim Designacao As String = Dr.GetString(0)
            Lista.Add(Designacao)
        End While
        cn.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Matches the designation exactly, including deleted rows. With duplicate names and no ORDER
    ''' BY, the code returned is from whichever row the database gives first, and it throws when no
    ''' row matches.
    ''' </summary>
    Public Function BUSCAR_CODIGO_POR_NOME(ByVal Desiganacao50 As String) As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds As String
        Filds = "CodigoCategoriaIntervalo"
        Dim CodigoCategoria As String
        cmd.CommandText = "SELECT " & Filds & " FROM tb02CategoriasDeIntervalo WHERE Designacao = ?"
        cmd.Parameters.AddWithValue("@Designacao", If(Desiganacao50, String.Empty))
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        Try
            dr.Read()
            CodigoCategoria = dr.GetString(0)
        Finally
            cn.Close()
        End Try
        Return CodigoCategoria
    End Function
    ''' <summary>
    ''' Returns the designation for a code, deleted or not, and throws when the code does not exist.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_SUBSSIDIO(ByVal Codigo50 As String) As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds As String
        Filds = "Designacao"
        Dim Designacao As String
        cmd.CommandText = "SELECT " & Filds & " FROM tb02CategoriasDeIntervalo WHERE CodigoCategoriaIntervalo = ?"
        cmd.Parameters.AddWithValue("@Codigo", If(Codigo50, String.Empty))
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader()
        Try
            dr.Read()
            Designacao = dr.GetString(0)
        Finally
            cn.Close()
        End Try
        Return Designacao
    End Function
End Class
