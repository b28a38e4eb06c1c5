''' <summary>
''' Lists every raw material in tb14MateriaPrima together with its stock quantity and value. Those
''' figures come from a LoteEstoqueMatPri10 built for each material code. LISTAR reads the table
''' once and fills one instance per row.
''' </summary>
Public Class MateriaPrimaContador
    Property Numeracao As Integer
    Property Codigo_Materia_Prima As String
    Property Designacao As String
    ''' <summary>
    ''' Holds the SubContaPai column, and Sub_Conta_para_registar holds SubContaFilho; Observacao is
    ''' not selected by LISTAR and stays Nothing.
    ''' </summary>
    Property Sub_Conta_da_Categoria As String
    Property Observacao As String
    Property Sub_Conta_para_registar As String
    Property Quantidade As Integer
    Property Valor As Double

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR() As List(Of MateriaPrimaContador)
        'PASSO 1-------------------
        Dim campos As String = "CodigoMateriaPrima, SubContaPai, Designacao, SubContaFilho"

        Dim String_SQL As String = "SELECT " & campos & " FROM tb14MateriaPrima"
        'PASSO 2
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 3
        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        'PASSO 4-------------------------------------------
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6-----------------------------
        Dim Lista_Materias_Primas As New List(Of MateriaPrimaContador)
        Dim Numeracao As Integer = 0
        While DataReader_OleDbDataReader.Read()
            ' The 1-based position in the result, not a stored number: the second row read gets 2.
            Numeracao += 1
            Dim MatPrimaNovaLinha_Object01 As New MateriaPrimaContador(String_de_conexao_local80)
            MatPrimaNovaLinha_Object01.Numeracao = Numeracao
            MatPrimaNovaLinha_Object01.Codigo_Materia_Prima = DataReader_OleDbDataReader.GetString(0)
            MatPrimaNovaLinha_Object01.Sub_Conta_da_Categoria = DataReader_OleDbDataReader.GetString(1)
            MatPrimaNovaLinha_Object01.Designacao = DataReader_OleDbDataReader.GetString(2)
            MatPrimaNovaLinha_Object01.Sub_Conta_para_registar = DataReader_OleDbDataReader.GetString(3)
            ' One LoteEstoqueMatPri10 is built per row with the same connection string while this
            ' reader is open; Quantidade and Valor are taken from its Existencia and Valor.
            Dim Lote_object As New LoteEstoqueMatPri10(String_de_conexao_local80, MatPrimaNovaLinha_Object01.Codigo_Materia_Prima)
            MatPrimaNovaLinha_Object01.Quantidade = Lote_object.Existencia
            MatPrimaNovaLinha_Object01.Valor = Lote_object.Valor
            Lista_Materias_Primas.Add(MatPrimaNovaLinha_Object01)
        End While
        ligacao_OleDbConnection01.Close()
        Return Lista_Materias_Primas
    End Function

End Class
