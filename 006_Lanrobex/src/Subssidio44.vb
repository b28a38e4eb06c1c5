''' <summary>
''' Returns the ValorMinimo column of one subsidy category from tb02CategoriasDeSubssidio, using the
''' connection string given at construction.
''' </summary>
Public Class Subssidio44
    Public Property Numero As Integer
    Public Property Codigo_Categoria As String
    Public Property Codigo_Servico As String


    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    Public Function BUSCAR_LIMITE_DE_TRIBUTACAO_DESTE_SUBSSIDIO(ByVal IdCatSubssidio50 As String) _
    As Double
        Dim ConexaoBD As New System.Data.OleDb.OleDbConnection
        Dim Comandobd As New System.Data.OleDb.OleDbCommand
        ConexaoBD.ConnectionString = String_de_conexao_local
        ConexaoBD.Open()
        Try
        Dim Condicao As String = " WHERE CodigoCategoriaSubssidio = ?"
        Dim Comindo As String = "SELECT ValorMinimo FROM tb02CategoriasDeSubssidio" & Condicao & ""
        Comandobd.CommandText = Comindo
        Comandobd.CommandType = CommandType.Text
        Comandobd.Connection = ConexaoBD
        Comandobd.Parameters.AddWithValue("?", IdCatSubssidio50)
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = Comandobd.ExecuteReader
        ' Only the first matching row is read, and GetDouble requires the column to hold a Double;
        ' Finally closes the connection even when the read throws.
        leitor.Read()
        Dim Limite As Double
        Limite = leitor.GetDouble(0)
        leitor.Close()
        Return Limite
        Finally
            ConexaoBD.Close()
        End Try
    End Function
End Class
