' Manages raw-material lots in table tb18LoteMateriaprima through OleDb, each method opening and
' closing its own connection from the string given to the constructor. INSERIR_PRODUTO_NO_ESTOQUE
' creates a lot whose code and Designacao are both derived from one new number.
' BUSCAR_CODIGO_DO_LOTE_POR_NOME and BUSCAR_NOME_DO_LOTE_POR_CODIGO translate between those two
' columns. Other methods read a lot's purchase price, list the lots of one raw material as
' LoteMateriaPrima objects, or list every Designacao.
Imports System.Data.OleDb
Imports Torvalor
Public Class LoteMateriaPrima

    Sub New(ByVal String_de_conexao_local50 As String)
        ' Only stores the connection string. Each method opens its own connection from it, and the
        ' list method passes it on to every object it builds.
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' These row fields are filled by LISTAR_TODOS_LOTES_ORIGINAIS from CodigoLoteMatPri,
    ''' QuantidadeInicial, Existencia, PrecoCompra and DataExpiracao. No method in this class sets
    ''' Data_Compra.
    ''' </summary>
    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Preco_de_Compra As Double
    Property Data_Expiracao As Date
    Property Data_Compra As Date
    '------------------------------------------------------------

    Public Function INSERIR_PRODUTO_NO_ESTOQUE(ByVal Codigo_Mat_Prima50 As String, ByVal Id_Fornecedor50 As String, ByVal Preco_Compra50 As String, ByVal Data_Expiracao50 As Date, _
                                               ByVal Data_Registo50 As String, ByVal username50 As String, ByVal Quantidade50 As Integer) As String

        Dim numeracao As Integer
        Dim codigo_gerado_para_Lote As String
        ' The lot code is the text Lt0 followed by the number, so 7 gives Lt07 and 12 gives Lt012.
        ' The same number, quoted, becomes the Designacao, which BUSCAR_CODIGO_DO_LOTE_POR_NOME
        ' later searches.
        numeracao = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb18LoteMateriaprima", "Numeracao")
        codigo_gerado_para_Lote = "Lt0" & numeracao


        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Parte1_das_Colunas, Parte2_das_Colunas As String
        Parte1_das_Colunas = "Numeracao, CodigoLoteMatPri, CodigoMateriaPrima, PrecoCompra, DataExpiracao, Username,"
        Parte2_das_Colunas = "QuantidadeInicial, Existencia, DataRegistoDiario, CodigoFornecedor, Designacao"

        Dim Parte_do_comando_sql_para_campos As String
        Parte_do_comando_sql_para_campos = Parte1_das_Colunas & Parte2_das_Colunas


        Dim Parte1_dos_valores, Parte2_dos_Valores, Parte3_dos_Valores As String

        Parte1_dos_valores = "" & numeracao & ",  '" & codigo_gerado_para_Lote & "', ?, ?,"


        ' Quantidade50 fills both QuantidadeInicial and Existencia, so a new lot starts with all
        ' its stock on hand. The expiry Date is written as quoted text in the current culture's
        ' format.
        Parte2_dos_Valores = "'" & Data_Expiracao50 & "', ?, " & Quantidade50 & ", " & Quantidade50 & ","

        ' CDate throws InvalidCastException if Data_Registo50 cannot be read as a date.
        Parte3_dos_Valores = "'" & CDate(Data_Registo50) & "', ?, '" & numeracao & "'"

        Dim Parte_do_comando_sql_para_Valores As String
        Parte_do_comando_sql_para_Valores = Parte1_dos_valores & Parte2_dos_Valores & Parte3_dos_Valores

        ' Eleven columns against eleven values: literals for Numeracao, the lot code, both dates,
        ' both quantities and Designacao, and four '?' markers for the rest.
        sql = "INSERT INTO tb18LoteMateriaprima (" & Parte_do_comando_sql_para_campos & ") VALUES (" & Parte_do_comando_sql_para_Valores & ")"
        comando.CommandText = sql
        ' OleDb binds by position, so the order must follow the markers: CodigoMateriaPrima,
        ' PrecoCompra, Username, CodigoFornecedor. The price arrives as text and is sent as a
        ' string parameter, and any Nothing argument is sent as an empty string.
        comando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Codigo_Mat_Prima50, ""))
        comando.Parameters.AddWithValue("@PrecoCompra", If(Preco_Compra50, ""))
        comando.Parameters.AddWithValue("@Username", If(username50, ""))
        comando.Parameters.AddWithValue("@CodigoFornecedor", If(Id_Fornecedor50, ""))
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader_1 As OleDb.OleDbDataReader
        Try
            reader_1 = comando.ExecuteReader
        Finally
            'fechar a ligacao
            conexao.Close()
        End Try
        ' Reached only when no exception was thrown. Any failure propagates to the caller instead
        ' of producing a different return value.
        Return "SUCESSO!"
    End Function
    '--------------------------------------------------------------------------------------------------------------
    Public Function BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(ByVal Codigo_LOTE50 As String) As Integer
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Parte1_dos_Campos, Parte_do_comando_sql_para_condicao As String

        Parte1_dos_Campos = "PrecoCompra"
        Parte_do_comando_sql_para_condicao = "CodigoLoteMatPri = ?"

        sql = "SELECT " & Parte1_dos_Campos & " FROM tb18LoteMateriaprima WHERE " & Parte_do_comando_sql_para_condicao & ""

        comando.CommandText = sql
        comando.Parameters.AddWithValue("@CodigoLoteMatPri", If(Codigo_LOTE50, ""))

        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim PrecoCompra_L As Integer
        Try
            ' Only the first matching row is read. With no match, Read returns False and GetDouble
            ' throws, and the Finally still closes the connection.
            reader.Read()

            PrecoCompra_L = reader.GetDouble(0)
        Finally
            'fechar a ligacao
            conexao.Close()
        End Try

        'retornar lista de objectos encontrados
        Return PrecoCompra_L
    End Function
    '------------------------------------------------------------------------------------------

    Public Function BUSCAR_CODIGO_DO_LOTE_POR_NOME(ByVal Nome_Lote50 As String) As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Parte_do_comando_sql_para_condicao As String

        ' Designacao holds the number text written by INSERIR_PRODUTO_NO_ESTOQUE, so passing "7"
        ' returns "Lt07". If several rows share a Designacao, only the first one returned is used,
        ' and no match makes GetString throw.
        Parte_do_comando_sql_para_condicao = "Designacao = ?"

        sql = "SELECT CodigoLoteMatPri FROM tb18LoteMateriaprima WHERE " & Parte_do_comando_sql_para_condicao & ""
        comando.CommandText = sql
        comando.Parameters.AddWithValue("@Designacao", If(Nome_Lote50, ""))
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim Codigo_Lote2 As String
        Try
            reader.Read()

            Codigo_Lote2 = reader.GetString(0)
        Finally
            'fechar a ligacao
            conexao.Close()
        End Try
        Return Codigo_Lote2

    End Function

    Public Function BUSCAR_NOME_DO_LOTE_POR_CODIGO(ByVal Codigo_Lote50 As String) As String

        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        Dim sql As String
        'sql preparation
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Dim Parte_do_comando_sql_para_condicao As String

        ' The reverse lookup: given "Lt07" it returns the Designacao "7" of the first matching
        ' row. No match makes GetString throw.
        Parte_do_comando_sql_para_condicao = "CodigoLoteMatPri = ?"

        sql = "SELECT Designacao FROM tb18LoteMateriaprima WHERE " & Parte_do_comando_sql_para_condicao & ""
        comando.CommandText = sql
        comando.Parameters.AddWithValue("@CodigoLoteMatPri", If(Codigo_Lote50, ""))
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim Designacao As String
        Try
            reader.Read()
            Designacao = reader.GetString(0)
        Finally
            'fechar a ligacao
            conexao.Close()
        End Try
        Return Designacao

    End Function
    '------------------------------------------------------------------------------------------------
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS(ByVal Codigo_Produto50 As String) As List(Of LoteMateriaPrima)

        'string sql para campos

        Dim Parte1_das_Colunas, Parte2_das_Colunas, Parte_do_comando_sql_para_campos As String

        'sql comando
        Dim sql As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        ' These five columns are read by indexes 0 to 4 below. Parte2 is empty, so any column
        ' appended there needs a leading comma.
        Parte1_das_Colunas = "CodigoLoteMatPri, PrecoCompra, DataExpiracao, QuantidadeInicial, Existencia"


        Parte2_das_Colunas = ""
        Parte_do_comando_sql_para_campos = Parte1_das_Colunas & Parte2_das_Colunas


        Dim Parte_do_comando_sql_para_condicao As String
        Parte_do_comando_sql_para_condicao = "CodigoMateriaPrima = ?"


        sql = "SELECT " & Parte_do_comando_sql_para_campos & " FROM tb18LoteMateriaPrima WHERE " & Parte_do_comando_sql_para_condicao & ""


        comando.CommandText = sql
        ' Selects every lot of the given raw material; a Nothing code is sent as an empty string.
        comando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Codigo_Produto50, ""))

        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim Lista_de_objectos_tb18LoteMateriaPrima As New List(Of LoteMateriaPrima)
        Dim tamanho As Integer = 0
        Do While reader.Read
            tamanho = tamanho + 1
            ' Each row becomes a new instance given the same connection string. A NULL in any of
            ' the five columns makes its typed getter throw, and no match returns an empty list.
            Dim objecto_loteMatPrim As New LoteMateriaPrima(String_de_conexao_local80)
            objecto_loteMatPrim.Id_Lote = reader.GetString(0)
            objecto_loteMatPrim.Preco_de_Compra = reader.GetDouble(1)
            objecto_loteMatPrim.Data_Expiracao = reader.GetDateTime(2)
            objecto_loteMatPrim.Existencia_Inicial = reader.GetInt32(3)
            objecto_loteMatPrim.Existencia_Actual = reader.GetInt32(4)
            Lista_de_objectos_tb18LoteMateriaPrima.Add(objecto_loteMatPrim)
        Loop
        'fechar a ligacao
        conexao.Close()

        'retornar lista de objectos encontrados
        Return Lista_de_objectos_tb18LoteMateriaPrima
    End Function

    '-------------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Public Function LISTAR_NOMES() As List(Of String)

        'sql comando
        Dim sql As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        ' Has no WHERE or ORDER BY, so every lot's Designacao is returned, duplicates included, in
        ' whatever order the provider yields.
        sql = "SELECT Designacao FROM tb18LoteMateriaPrima"


        comando.CommandText = sql

        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim lista_designacoes As New List(Of String)
        Do While reader.Read
            lista_designacoes.Add(reader.GetString(0))
        Loop
        'fechar a ligacao
        conexao.Close()

        'retornar lista de objectos encontrados
        Return lista_designacoes
    End Function

    '-------------------------------------------------------------------------------------------------------------------
End Class
