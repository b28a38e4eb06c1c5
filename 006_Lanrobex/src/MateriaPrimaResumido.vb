''' <summary>
''' Lists every row of tb14MateriaPrima as a summary item, numbered from 0 in read order. Each item
''' also gets its current stock and value from a LoteEstoqueMatPri10 built with the same connection
''' string and the item's code. The reader is disposed on return, and the Finally block closes the
''' connection even when reading throws.
''' </summary>
Public Class MateriaPrimaResumido
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Function LISTAR_MATERIAS_PRIMAS_RESUMIDO() As List(Of MateriaPrimaResumido)
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand

        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Try
        Dim Campos50 = "CodigoMateriaPrima, SubContaPai, Designacao, SubContaFilho"
        Dim ComandoEmTexto = "SELECT " & Campos50 & " FROM tb14MateriaPrima"

        ComandoSQL.CommandText = ComandoEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados

        Using reader As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader()
        Dim Listagem As New List(Of MateriaPrimaResumido)
        Dim i As Integer = 0
        While reader.Read
            Dim Item50 = New MateriaPrimaResumido(Me.String_de_conexao_local80)
            Item50.Nº = i
            Item50.ID = reader.GetString(0)
            Item50.Sub_Conta_da_categoria = reader.GetString(1)
            Item50.Designação = reader.GetString(2)
            Item50.Sub_Conta_de_registo = reader.GetString(3)
            ' A separate LoteEstoqueMatPri10 is built per row, so each material's stock lookup is
            ' a further call made while this reader stays open.
            Dim EstoqueEValor As New LoteEstoqueMatPri10(Me.String_de_conexao_local80, Item50.ID)
            Item50.ESTOQUE_ACTUAL = EstoqueEValor.Existencia
            ' CInt rounds to a whole number, so any fractional part of the value is lost here.
            Item50.VALOR = CInt(EstoqueEValor.Valor)
            Listagem.Add(Item50)
            i += 1
        End While
        Return Listagem
        End Using
        Finally
            ConexaoBaseDados.Close()
        End Try
    End Function
    Property Nº As Integer
    Property ID As String
    Property Designação As String
    Property ESTOQUE_ACTUAL As Integer
    Property VALOR As Integer
    Property Sub_Conta_da_categoria As String
    Property Sub_Conta_de_registo As String
    Private Property String_de_conexao_local80() As String

End Class
