''' <summary>
''' Summarises the raw material consumed by one package from the rows of tb18GastosDeMatPriDoPacote.
''' LISTAR_DIFERENTES_DIFERENTES_MAT_PRI_DESTE_PACOTE picks each distinct CodigoMateriaPrima of the
''' package and passes it to Criar_um_detalhe. That method takes the identifiers from the first
''' matching row, the name from MateriaPrima and the totals from
''' MateriaPrimaConsumidaNumPacoteAJUDA. The helper class adds up quantity and value across every
''' lot of that material in the package, pricing each lot through LoteMateriaPrima. Each step opens
''' its own connection, so the outer reader stays open while the inner queries run.
''' </summary>
Public Class MateriaPrimaConsumidaNumPacote
    Property Id_Detalhe_Pacote As String
    Property Id_Pacote As String
    Property Id_Mat_Pri As String
    Property Designacao_Materia_Prima As String
    ''' <summary>
    ''' Holds the lot of the first matching row only; when the material came from several lots,
    ''' Quantidade and Valor still cover all of them.
    ''' </summary>
    Property Id_Lote_Mat_Pri As String
    Property Quantidade As Integer
    Property Valor As Double
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Builds the summary for one material of one package. It is private but called on another
    ''' instance by the listing method, which VB allows within the same class.
    ''' </summary>
    Private Function Criar_um_detalhe(Id_do_Pacote50 As String, Id_Mat_Pri50 As String) As MateriaPrimaConsumidaNumPacote
        Dim Mat_Pri_object As New MateriaPrima(String_de_conexao_local80)
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        Try
        'PASSO 4
        Dim Campos_A_Seleccionar As String = "CodigoDetalhePacote, CodigoPacote, CodigoMateriaPrima, CodigoLoteMatPri"
        Dim Condicao As String = "CodigoPacote = ? and CodigoMateriaPrima = ?"
        Dim String_SQL As String = "SELECT " & Campos_A_Seleccionar & " FROM tb18GastosDeMatPriDoPacote WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_do_Pacote50, ""))
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_Mat_Pri50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6
        DataReader_OleDbDataReader.Read()
        Dim MateriaPrimaConsumidaNumPacote_object01 As New MateriaPrimaConsumidaNumPacote(String_de_conexao_local80)
        MateriaPrimaConsumidaNumPacote_object01.Id_Detalhe_Pacote = DataReader_OleDbDataReader.GetString(0)
        MateriaPrimaConsumidaNumPacote_object01.Id_Pacote = DataReader_OleDbDataReader.GetString(1)
        MateriaPrimaConsumidaNumPacote_object01.Id_Mat_Pri = DataReader_OleDbDataReader.GetString(2)
        MateriaPrimaConsumidaNumPacote_object01.Id_Lote_Mat_Pri = DataReader_OleDbDataReader.GetString(3)
        Dim Lote_Mat_Pri_object As New LoteMateriaPrima(String_de_conexao_local80)

        Dim Designacao_Materia_Prima01 As String = Mat_Pri_object.BUSCAR_NOME_DE_UMA_MAT_PRIMA_POR_CODIGO(MateriaPrimaConsumidaNumPacote_object01.Id_Mat_Pri)
        Dim Valor_Lote_Mat_Pri01 As Double = Lote_Mat_Pri_object.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(MateriaPrimaConsumidaNumPacote_object01.Id_Lote_Mat_Pri)
        MateriaPrimaConsumidaNumPacote_object01.Designacao_Materia_Prima = Designacao_Materia_Prima01
        ' The totals come from a second query over every row for the package and material, so
        ' Quantidade and Valor sum all lots rather than only the row read above.
        Dim aux01 As New MateriaPrimaConsumidaNumPacoteAJUDA(String_de_conexao_local80, Id_do_Pacote50, MateriaPrimaConsumidaNumPacote_object01.Id_Mat_Pri)
        MateriaPrimaConsumidaNumPacote_object01.Quantidade = aux01.Quantidade
        MateriaPrimaConsumidaNumPacote_object01.Valor = aux01.Valor
        Return MateriaPrimaConsumidaNumPacote_object01
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns one summary per distinct material in the package, e.g. rows for mp1, mp1 and mp2
    ''' give two entries; a package with no rows gives an empty list.
    ''' </summary>
    Public Function LISTAR_DIFERENTES_DIFERENTES_MAT_PRI_DESTE_PACOTE(Id_do_Pacote50 As String) As List(Of MateriaPrimaConsumidaNumPacote)
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        Try
        'PASSO 4
        Dim Condicao As String = "CodigoPacote = ?"
        Dim String_SQL As String = "SELECT DISTINCT CodigoMateriaPrima FROM tb18GastosDeMatPriDoPacote WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_do_Pacote50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        Dim List As New List(Of MateriaPrimaConsumidaNumPacote)
        While DataReader_OleDbDataReader.Read()
            Dim object_02 As New MateriaPrimaConsumidaNumPacote(String_de_conexao_local80)

            Dim object_01 As New MateriaPrimaConsumidaNumPacote(String_de_conexao_local80)
            Dim idmatPri As String = DataReader_OleDbDataReader.GetString(0)

            ' Each material triggers further queries on their own connections: the row read, the
            ' name lookup, a lot price lookup and the helper's query, which itself runs one price
            ' lookup per lot.
            object_02 = object_01.Criar_um_detalhe(Id_do_Pacote50, idmatPri)
            List.Add(object_02)
        End While

        Return List
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function
End Class

''' <summary>
''' Computes its two totals in the constructor, so an instance is ready to read as soon as it is
''' created.
''' </summary>
Public Class MateriaPrimaConsumidaNumPacoteAJUDA
    Property Quantidade As Integer
    Property Valor As Double


    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String, Id_Pacote50 As String, Id_Mat_Pri50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Dim Lote_Mat_Pri_object_01 As New LoteMateriaPrima(String_de_conexao_local80)
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        Try
        'PASSO 4
        Dim Campos_A_Seleccionar As String = "Quantidade"
        Dim Condicao As String = "CodigoMateriaPrima = ? and CodigoPacote = ?"
        Dim String_SQL As String = "SELECT CodigoLoteMatPri, Quantidade FROM tb18GastosDeMatPriDoPacote WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        ' Bound in WHERE-clause order, material then package; swapping these two calls would swap
        ' the values, because OleDb ? parameters are positional.
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_Mat_Pri50, ""))
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_Pacote50, ""))
        'PASSO 5

        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader

        Dim soma As Integer = 0
        Dim resultado As Double = 0
        ' Each row adds its quantity to soma and quantity times the lot's purchase price to
        ' resultado. Example: lot A with 2 at 10.0 and lot B with 3 at 4.0 give Quantidade 5 and
        ' Valor 32.0; no rows leaves both at 0.
        While DataReader_OleDbDataReader.Read
            Dim Id_lote_mat01 As String = DataReader_OleDbDataReader.GetString(0)
            ' Quantidade is read with GetInt32, so a null or non-integer column value makes the
            ' read raise.
            Dim quant01 As Double = DataReader_OleDbDataReader.GetInt32(1)
            Dim pre01 As Double = Lote_Mat_Pri_object_01.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(Id_lote_mat01)
            Dim valor01 As Double = pre01 * quant01
            soma += quant01
            resultado += valor01
        End While
        Me.Quantidade = soma
        Me.Valor = resultado
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Sub
End Class
