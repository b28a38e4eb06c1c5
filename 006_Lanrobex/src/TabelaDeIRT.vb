''' <summary>
''' Holds one row of tb02TabelaDeIRT (lower and upper bound, fixed part, rate and excess) and also
''' serves as the OleDb data access for that table through the connection string passed to its
''' constructor. Every method opens its own connection, builds SQL text, runs it and closes the
''' connection in a Finally block. The listing and lookup methods create new instances that carry
''' the same connection string, so any returned row can call these methods again. Insert and update
''' write the numeric values as quoted literals inside the SQL text, while update binds the key as a
''' positional parameter.
''' </summary>
Public Class TabelaDeIRT
    Public Property Codigo As Integer
    Public Property Minimo As Double
    Public Property Maximo As Double
    Public Property Parcela_Fixa As Double
    Public Property TaxaPF As Double
    Public Property Excesso As Double


    ''' <summary>
    ''' The connection string is the only state the data methods share; it is fixed at construction
    ''' and cannot be changed afterwards from outside.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Private Property String_de_conexao_local80 As String

    Public Function ADICIONAR(ByVal Minimo50 As Double, ByVal Maximo50 As Double, ByVal Parc_Fixa50 As Double, ByVal Taxa50 As Double, ByVal Excesso50 As Double) As Boolean
        Dim COMANDO_DE_INSERSAO10_local20 As String
        Dim Conec_local20 As New OleDb.OleDbConnection
        Dim Comando_local20 As New OleDb.OleDbCommand
        ' The key comes from Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for table tb02TabelaDeIRT and
        ' column CodigoImposto. It is taken before the connection opens, so an exception here
        ' leaves nothing open.
        Dim cod_Imposto_local20 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02TabelaDeIRT", "CodigoImposto")
        Dim Campos_local20 As String
        Dim Valores_local20 As String
        Dim Valores2_local20 As String
        Dim Valores_a_Inserir_local20 As String

        Conec_local20.ConnectionString = String_de_conexao_local80
        ' Open sits outside the Try block, so a failed open propagates without reaching Close. The
        ' other methods follow the same pattern.
        Conec_local20.Open()
        Try
        Campos_local20 = "CodigoImposto, Minimo, Maximo, ParcelaFixa, Taxa, Excesso"
        ' The & operator turns each Double into text, and every value except the key is wrapped in
        ' single quotes. For example, key 7 with Minimo50 70000 starts the list as "7, '70000', ".
        Valores_local20 = "" & cod_Imposto_local20 & ", '" & Minimo50 & "', '" & Maximo50 & "', '" & Parc_Fixa50 & "', "
        Valores2_local20 = "'" & Taxa50 & "', '" & Excesso50 & "'"
        Valores_a_Inserir_local20 = Valores_local20 & Valores2_local20
        COMANDO_DE_INSERSAO10_local20 = ("INSERT INTO tb02TabelaDeIRT (" & Campos_local20 & ") VALUES (" & Valores_a_Inserir_local20 & ")")
        Comando_local20.CommandText = COMANDO_DE_INSERSAO10_local20
        Comando_local20.CommandType = CommandType.Text
        Comando_local20.Connection = Conec_local20
        ' ExecuteReader runs the INSERT, and the reader is never read. Reaching Return True only
        ' means no exception was raised, because failures surface as exceptions and never as
        ' False.
        Dim Reader As OleDb.OleDbDataReader = Comando_local20.ExecuteReader
        Finally
            Conec_local20.Close()
        End Try
        Return True
    End Function

    Public Function ACTUALIZAR1(ByVal Codigo50 As String, ByVal Minimo50 As Double, ByVal Maximo50 As Double, ByVal Parc_Fixa50 As Double, ByVal Taxa50 As Double, ByVal Excesso50 As Double)
        Dim COMANDO_DE_UPDATE21_local50 As String
        Dim Valores1_local50 As String
        Dim Valores2_local50 As String
        Dim Valores_local50 As String
        Dim Conec_local50 As New OleDb.OleDbConnection
        Dim Comando_local50 As New OleDb.OleDbCommand
        Conec_local50.ConnectionString = String_de_conexao_local80
        Conec_local50.Open()
        ' Starts at 0, so the method returns False unless the update reports exactly one row.
        Dim Changed_Fields_count As Integer
        Try
        Valores1_local50 = "Minimo = '" & Minimo50 & "', Maximo = '" & Maximo50 & "',"
        Valores2_local50 = "ParcelaFixa = '" & Parc_Fixa50 & "', Taxa = '" & Taxa50 & "', Excesso = '" & Excesso50 & "'"
        Valores_local50 = Valores1_local50 & Valores2_local50
        ' OleDb binds "?" placeholders by position and not by name. The single parameter added
        ' below therefore fills the WHERE key, whatever the "@CodigoImposto" label says.
        COMANDO_DE_UPDATE21_local50 = ("UPDATE tb02TabelaDeIRT SET " & Valores_local50 & " WHERE CodigoImposto = ?")
        Comando_local50.CommandText = COMANDO_DE_UPDATE21_local50
        Comando_local50.CommandType = CommandType.Text
        Comando_local50.Connection = Conec_local50
        Comando_local50.Parameters.AddWithValue("@CodigoImposto", Codigo50)
        Dim Reader As OleDb.OleDbDataReader = Comando_local50.ExecuteReader
        ' A key that matches no row gives 0 and returns False. A key that matches two rows also
        ' returns False, even though both rows were changed.
        Changed_Fields_count = Reader.RecordsAffected
        Finally
            Conec_local50.Close()
        End Try
        If Changed_Fields_count = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function LISTAR_FAIXAR_DE_IRT() As List(Of TabelaDeIRT)
        Dim Conec_local20 As New OleDb.OleDbConnection
        Dim Comando_local20 As New OleDb.OleDbCommand
        Conec_local20.ConnectionString = String_de_conexao_local80
        Conec_local20.Open()
        Try
        Dim Campos_local20 As String
        Campos_local20 = "CodigoImposto, Minimo, Maximo, ParcelaFixa, Taxa, Excesso"
        Dim COMANDO_DE_SELECT10_local20 As String
        ' The list follows key order, not the order of the bounds.
        COMANDO_DE_SELECT10_local20 = "SELECT " & Campos_local20 & " FROM tb02TabelaDeIRT order BY CodigoImposto"
        Dim cmdText = COMANDO_DE_SELECT10_local20
        Comando_local20.CommandText = cmdText
        Comando_local20.CommandType = System.Data.CommandType.Text
        Comando_local20.Connection = Conec_local20
        Dim Reader As OleDb.OleDbDataReader = Comando_local20.ExecuteReader

        Dim LISTA_DE_FAIXAS As New List(Of Lanrobex.TabelaDeIRT)
        Dim TABELA_DE_IRT As TabelaDeIRT
        While Reader.Read()
            ' Each row gets a new instance that carries this instance's connection string.
            TABELA_DE_IRT = New TabelaDeIRT(String_de_conexao_local80)
            ' The ordinals follow the order of the columns in Campos_local20. GetInt32 and
            ' GetDouble throw if a column holds DBNull or a different type.
            TABELA_DE_IRT.Codigo = Reader.GetInt32(0)
            TABELA_DE_IRT.Minimo = Reader.GetDouble(1)
            TABELA_DE_IRT.Maximo = Reader.GetDouble(2)
            TABELA_DE_IRT.Parcela_Fixa = Reader.GetDouble(3)
            TABELA_DE_IRT.TaxaPF = Reader.GetDouble(4)
            TABELA_DE_IRT.Excesso = Reader.GetDouble(5)
            LISTA_DE_FAIXAS.Add(TABELA_DE_IRT)
        End While
        ' The Finally block still closes the connection before the caller gets the list. An empty
        ' table yields an empty list, not Nothing.
        Return LISTA_DE_FAIXAS
        Finally
            Conec_local20.Close()
        End Try
    End Function

    Public Function buscar_uma_Escala(ByVal Codigo50 As Integer) As TabelaDeIRT
        Dim Conec_local20 As New OleDb.OleDbConnection
        Dim Comando_local20 As New OleDb.OleDbCommand
        Conec_local20.ConnectionString = String_de_conexao_local80
        Conec_local20.Open()
        Try
        Dim Campos_local20 As String
        Campos_local20 = "CodigoImposto, Minimo, Maximo, ParcelaFixa, Taxa, Excesso"
        Dim COMANDO_DE_SELECT10_local20 As String
        ' The integer key goes into the SQL text as a plain number, with no quotes.
        COMANDO_DE_SELECT10_local20 = "SELECT " & Campos_local20 & " FROM tb02TabelaDeIRT where CodigoImposto = " & Codigo50 & ""
        Dim cmdText = COMANDO_DE_SELECT10_local20
        Comando_local20.CommandText = cmdText
        Comando_local20.CommandType = System.Data.CommandType.Text
        Comando_local20.Connection = Conec_local20
        Dim Reader As OleDb.OleDbDataReader = Comando_local20.ExecuteReader
        Dim TABELA_DE_IRT As TabelaDeIRT
        ' The result of Read is not checked. When no row matches, the Get calls that follow throw
        ' instead of returning Nothing.
        Reader.Read()
        TABELA_DE_IRT = New TabelaDeIRT(String_de_conexao_local80)
        TABELA_DE_IRT.Codigo = Reader.GetInt32(0)
        TABELA_DE_IRT.Minimo = Reader.GetDouble(1)
        TABELA_DE_IRT.Maximo = Reader.GetDouble(2)
        TABELA_DE_IRT.Parcela_Fixa = Reader.GetDouble(3)
        TABELA_DE_IRT.TaxaPF = Reader.GetDouble(4)
        TABELA_DE_IRT.Excesso = Reader.GetDouble(5)
        Return TABELA_DE_IRT
        Finally
            Conec_local20.Close()
        End Try
    End Function
End Class
