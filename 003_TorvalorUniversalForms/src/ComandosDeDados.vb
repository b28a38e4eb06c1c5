Imports System.Data.OleDb

''' <summary>
''' The OleDb steps the data classes of this part share: open a connection with the caller's
''' string, bind the values to the ? markers in their order (Nothing goes as ""), run, close.
''' </summary>
Friend Module ComandosDeDados

    Private Function CRIAR_COMANDO(ByVal Conexao50 As OleDbConnection, ByVal Sql50 As String, ByVal Valores50() As Object) As OleDbCommand
        Dim Comando As New OleDbCommand(Sql50, Conexao50)
        For Each Valor As Object In Valores50
            Comando.Parameters.AddWithValue("?", If(Valor, ""))
        Next
        Return Comando
    End Function

    ''' <summary>
    ''' Every row read, each as its values in the order of the SELECT.
    ''' </summary>
    Friend Function LER_LINHAS(ByVal StringDeConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50() As Object) As List(Of Object())
        Dim Linhas As New List(Of Object())
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Leitor As OleDbDataReader = CRIAR_COMANDO(Conexao, Sql50, Valores50).ExecuteReader()
            While Leitor.Read()
                Dim Linha(Leitor.FieldCount - 1) As Object
                Leitor.GetValues(Linha)
                Linhas.Add(Linha)
            End While
        End Using
        Return Linhas
    End Function

    ''' <summary>
    ''' The first column of the first row, or Nothing when no row (or a null) comes back.
    ''' </summary>
    Friend Function LER_VALOR(ByVal StringDeConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50() As Object) As Object
        Dim Linhas As List(Of Object()) = LER_LINHAS(StringDeConexao50, Sql50, Valores50)
        If Linhas.Count = 0 OrElse IsDBNull(Linhas(0)(0)) Then Return Nothing
        Return Linhas(0)(0)
    End Function

    ''' <summary>
    ''' Runs an INSERT, UPDATE or DELETE and returns the number of rows it changed.
    ''' </summary>
    Friend Function EXECUTAR(ByVal StringDeConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50() As Object) As Integer
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Return CRIAR_COMANDO(Conexao, Sql50, Valores50).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The first column of every row, as text (a null gives "").
    ''' </summary>
    Friend Function LER_NOMES(ByVal StringDeConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50() As Object) As List(Of String)
        Return LER_LINHAS(StringDeConexao50, Sql50, Valores50).Select(Function(Linha) If(IsDBNull(Linha(0)), "", CStr(Linha(0)))).ToList()
    End Function

End Module
