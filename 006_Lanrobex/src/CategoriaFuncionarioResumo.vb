''' <summary>
''' Lists the employee categories that are not marked deleted, as summary rows with two monthly pay
''' figures each. The constructor stores a connection string, and LISTAR_CATEGORIAS_DE_FUNCIONARIOS
''' uses it to read the categories. For each row it looks up the full category through
''' CategoriaFuncionario to derive the tier 1 figure. It asks the same helper for the tier 4 salary.
''' The reader and the connection are closed in Finally whether the loop finishes or throws.
''' </summary>
Public Class CategoriaFuncionarioResumo
    Property Nº As String
    Property ID As String
    Property Designacao As String
    Property S_Hora_Escalao1 As Double
    Property S_Hora_Escalao4 As Double
    Property Horas_Dia As Double
    Property Dias_Mes As Double
    Property T_Experiência As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' The same connection string is handed to every CategoriaFuncionario and summary object
        ' that the list method creates.
        String_de_conexao_local80 = String_de_conexao_local50
        '----------------------------------------------------
    End Sub
    Public Function LISTAR_CATEGORIAS_DE_FUNCIONARIOS() As List(Of CategoriaFuncionarioResumo)

        '--------Declaraçoes do comando SELECT ------------------------
        Dim conexao As New OleDb.OleDbConnection
        Dim comando500 As New OleDb.OleDbCommand
        Dim CONJUNTO_DE_REGISTOS As OleDb.OleDbDataReader

        '------------------------------------------------------------
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        Try
        Dim Campos_STR As String
        Dim Campos_STR2 As String
        Dim Campos_STR_ALL As String
        Campos_STR = "CodigoCategoriaFuncionario, Designacao,TempoMinimoExperiencia, "
        Campos_STR2 = "HorasDeTrabalhoDia, DiasDeTrabalhoPorMes"
        Campos_STR_ALL = Campos_STR + Campos_STR2
        ' The field order here fixes the ordinals 0 to 4 read in the loop, so any change must be
        ' mirrored there.
        Dim Instrucao_sql As String = "SELECT " + Campos_STR_ALL + " FROM " + "tb02CategoriaFuncionario" + " where Excluido = " + "False"

        Instrucao_sql = Instrucao_sql
        comando500.CommandText = Instrucao_sql
        comando500.CommandType = CommandType.Text
        comando500.Connection = conexao
        CONJUNTO_DE_REGISTOS = comando500.ExecuteReader
        Dim Lista_resultado_resumo As New List(Of CategoriaFuncionarioResumo)
        Dim IndexCat As Integer = 0
        Dim ExistentCategoria As CategoriaFuncionario = New CategoriaFuncionario(String_de_conexao_local80)

        Do While CONJUNTO_DE_REGISTOS.Read
            Dim recebido As New CategoriaFuncionarioResumo(String_de_conexao_local80)
            ' Nº is a zero-based running position, not a database key: the first row gets "0", the
            ' second "1".
            recebido.Nº = CStr(IndexCat)
            recebido.ID = CONJUNTO_DE_REGISTOS.GetString(0)
            recebido.Designacao = CONJUNTO_DE_REGISTOS.GetString(1)
            ' These columns are read as Int32, so a NULL or non-integer value raises an exception.
            recebido.T_Experiência = CStr(CONJUNTO_DE_REGISTOS.GetInt32(2))
            recebido.Horas_Dia = CONJUNTO_DE_REGISTOS.GetInt32(3)
            recebido.Dias_Mes = CONJUNTO_DE_REGISTOS.GetInt32(4)

            Dim EscalaoCategoria As CategoriaFuncionario = New CategoriaFuncionario(String_de_conexao_local80)
            EscalaoCategoria = ExistentCategoria.BUSCAR_UMA_CATEGORIA_POR_CODIGO(recebido.ID)
            ' This holds a monthly amount, not an hourly one: 5.0 per hour × 8 hours × 22 days
            ' gives 880.
            recebido.S_Hora_Escalao1 = EscalaoCategoria.SalarioHoraEscalao1 * EscalaoCategoria.HorasPorDia * EscalaoCategoria.DiasPorMes
            ' Tier 4 is fetched by category code and tier number rather than computed here.
            recebido.S_Hora_Escalao4 = ExistentCategoria.BUSCAR_SALARIO_MENSAL_DE_UMA_CATEGORIA_POR_CODIGO_CATEGORIA(recebido.ID, 4)

            Lista_resultado_resumo.Add(recebido)
            IndexCat = IndexCat + 1
        Loop

        Return Lista_resultado_resumo
        Finally
            ' The reader may still be Nothing if ExecuteReader threw, and it is closed before its
            ' connection.
            If CONJUNTO_DE_REGISTOS IsNot Nothing Then CONJUNTO_DE_REGISTOS.Close()
            conexao.Close()
        End Try

    End Function
End Class
