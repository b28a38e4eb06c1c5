''' <summary>
''' Records which stock lot, quantity and purchase price supply an order line by inserting one row
''' into tb03DetalheLoteadoDoItemDeVenda. The instance only keeps the connection string, and the
''' insert neither reads nor writes the public properties.
''' </summary>
Public Class ItemDetalheCompletoENCO
    Public Property Numeracao As Integer
    Public Property Codigo_Item As String
    Public Property Codigo_Lote As String
    Public Property Preco_Compra As Double
    Public Property Quantidade As Integer
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Each call opens its own connection, inserts a single row built from the arguments and closes
    ''' the connection. A Nothing item or lot code is stored as an empty string.
    ''' </summary>
    Public Sub ADICIONAR_UM_ITEM(ByVal Codigo_Item_Venda50 As String, ByVal Codigo_Lote50 As String, ByVal Quantidade50 As Integer, ByVal Preco50 As Double)

        Dim SQL_Campos60 As String
        Dim SQL60 As String
        Dim ligacao0 As New OleDb.OleDbConnection
        Dim comando0 As New OleDb.OleDbCommand

        ligacao0.ConnectionString = String_de_conexao_local80
        ligacao0.Open()

        SQL_Campos60 = "CodigoItemVenda, CodigoLote, Quantidade, PrecoCompra"
        Dim SQL_Valores62 As String
        SQL_Valores62 = "?, ?, ?, ?"
        SQL60 = "INSERT INTO tb03DetalheLoteadoDoItemDeVenda (" + SQL_Campos60 + ") VALUES (" + SQL_Valores62 + ")"

        comando0.CommandText = SQL60
        comando0.CommandType = CommandType.Text
        comando0.Connection = ligacao0
        ' The four positional parameters must stay in the same order as the field list above.
        comando0.Parameters.AddWithValue("?", If(Codigo_Item_Venda50, ""))
        comando0.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        comando0.Parameters.AddWithValue("?", Quantidade50)
        ' The price is passed as its CStr text, so the provider converts it to the column type.
        comando0.Parameters.AddWithValue("?", CStr(Preco50))
        Dim leitor As OleDb.OleDbDataReader
        leitor = comando0.ExecuteReader
        ligacao0.Close()

    End Sub

End Class
