' Lists the lots of one product that still have stock, reading each lot's code, name, unit cost
' plus additional cost, dates and quantities from an OLE DB database. Each row becomes a new
' LoteExpiracao carrying the same connection string. Each lot also gets the whole days left until
' expiry and an expired flag, both computed against today's date. Using blocks dispose the reader
' and the connection even if a read fails.
Imports System.Data.OleDb

Public Class LoteExpiracao
    Public Property Id_Lote As String
    Public Property Nome As String
    Public Property Existencia_Inicial As Integer
    Public Property Existencia As Integer
    Public Property Preco_Compra As Integer
    Public Property Total As Double
    Public Property Data_Expiracao As Date
    Public Property Data_Registo1 As Date
    Public Property Data_Compra1 As Date
    Public Property Disa_Restantes As Integer
    Public Property Esta_Expirado As Boolean
    Public Property Expira As Boolean
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR(ByVal Codigo_Produto50 As String) As List(Of LoteExpiracao)
        Dim ST As String = String_de_conexao_local80
        Dim Data_atuala As Date = Now.Date.Date
        Using CNN As New OleDbConnection
        Dim CMD As New OleDbCommand
        CNN.ConnectionString = ST
        CNN.Open()
        Dim CAMPOS1 As String = "L.CodigoLote, L.PrecoCompraUnitario + L.CustoAdicionalUnitario, L.DataExpiracao, L.QuantidadeInicial, "
        Dim CAMPOS2 As String = "L.Existencia, L.DataRegistoDiario, NomeLote, L.DataCompra"
        Dim campos = CAMPOS1 & CAMPOS2
        ' Lots with zero or negative stock are left out.
        Dim wehre = "CodigoProduto = ? AND Existencia > 0"
        Dim sql = "SELECT " & campos & " FROM tb03LoteProdutos as L WHERE " & wehre
        CMD.CommandText = sql
        CMD.CommandType = CommandType.Text
        CMD.Connection = CNN
        CMD.Parameters.AddWithValue("CodigoProduto", If(Codigo_Produto50, ""))
        Using leitor As OleDbDataReader = CMD.ExecuteReader
        Dim lista As New List(Of LoteExpiracao)
        Dim i = 0
        While leitor.Read
            Dim antonio As New LoteExpiracao(String_de_conexao_local80)
            ' Typed getters throw on DBNull, so every selected column must hold a value of the
            ' matching type.
            antonio.Id_Lote = leitor.GetString(0)
            ' The Double is rounded into the Integer property with halves going to even, so 12.5
            ' becomes 12.
            antonio.Preco_Compra = leitor.GetDouble(1)
            antonio.Data_Expiracao = leitor.GetDateTime(2)
            antonio.Existencia_Inicial = leitor.GetInt32(3)
            antonio.Existencia = leitor.GetInt32(4)
            antonio.Data_Registo1 = leitor.GetDateTime(5)
            antonio.Nome = leitor.GetString(6)
            antonio.Data_Compra1 = leitor.GetDateTime(7)
            ' Counts calendar days from today to expiry: expiry 10 days ahead gives 10, today
            ' gives 0 and yesterday gives -1. Zero or less marks the lot as expired.
            antonio.Disa_Restantes = DateDiff(DateInterval.Day, Now.Date.Date, antonio.Data_Expiracao)
            antonio.Esta_Expirado = antonio.Disa_Restantes <= 0
            lista.Add(antonio)
            i = i + 1
        End While
        CNN.Close()
        Return lista
        End Using
        End Using

    End Function

End Class
