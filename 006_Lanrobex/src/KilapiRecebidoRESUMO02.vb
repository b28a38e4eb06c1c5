''' <summary>
''' Builds a summary list of every kilapi in tb08KilapiRecebido, numbering the rows 1, 2, 3 in
''' reading order. For each row the due date is the registration date plus the term in days. The
''' holder name comes from Cliente, opened as "Cliente" when the category column is "NC" and as
''' "Fornecedor" otherwise. The amount paid, state and paid percentage come from
''' KIlapiRecebidoTodosDetalhes.BUSCAR_ESTADO_DE_UM_KILAPI, and the residual is the debt minus the
''' amount paid. The helper objects are created with the same connection string, so their lookups
''' run while this reader is still open.
''' </summary>
Public Class KilapiRecebidoRESUMO02

    Public Property Nº As Integer
    Public Property Id_kIL As String
    Public Property Id_Cli As String
    Public Property NOME_CLI As String
    Public Property Estado As String
    Public Property DIVIDA As Double
    Public Property PRAZO As Integer
    Public Property VALOR_PAGO As Double
    Public Property Vl_Residual As Double
    Public Property Percentagem_ja_Paga As Double
    Public Property DATA_REC As DateTime
    Public Property DATA_LIM As DateTime

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ' Metodo para listar Todos kilapis
    Public Function LISTAR_TODOS_KILAPI_DADOS() As List(Of KilapiRecebidoRESUMO02)
        Dim Lista_Kilapis_RESUMO1 As KilapiRecebidoRESUMO02
        Dim SQL, CO222, Nome_Coluna_a_Listar As String
        Using BaseDados50 As New OleDb.OleDbConnection
        Dim CommandSQL As New OleDb.OleDbCommand
        BaseDados50.ConnectionString = Me.String_de_conexao_local80
        BaseDados50.Open()
        ' Define as colunas a serem listadas.
        Nome_Coluna_a_Listar = "CodigoKilapiRecebido, CodigoFornecedor, ValorKilapi, PrazoEmDias, DataRegistoDiario, Codigocategoria"

        SQL = "SELECT " & Nome_Coluna_a_Listar & " FROM tb08KilapiRecebido"
        CommandSQL.CommandText = SQL

        CommandSQL.CommandType = CommandType.Text
        CommandSQL.Connection = BaseDados50
        Dim Lista_Kilapis_RESUMO As New List(Of KilapiRecebidoRESUMO02)
        Using Reader_SQL As OleDb.OleDbDataReader = CommandSQL.ExecuteReader()

        Dim Posicao2 As Integer = 0
        While Reader_SQL.Read()
            Posicao2 = Posicao2 + 1

            Lista_Kilapis_RESUMO1 = New KilapiRecebidoRESUMO02(Me.String_de_conexao_local80)
            ' Posicao2 increases once per row read, giving consecutive numbers that start at 1.
            Lista_Kilapis_RESUMO1.Nº = Posicao2

            Lista_Kilapis_RESUMO1.Id_kIL = Reader_SQL.GetString(0)
            Lista_Kilapis_RESUMO1.Id_Cli = Reader_SQL.GetString(1)
            ' Format turns the value into text with two decimals, and that text is converted back
            ' to Double on assignment.
            Lista_Kilapis_RESUMO1.DIVIDA = Format(Reader_SQL.GetDouble(2), "###,##.00")
            Lista_Kilapis_RESUMO1.PRAZO = Reader_SQL.GetInt32(3)
            Lista_Kilapis_RESUMO1.DATA_REC = Reader_SQL.GetDateTime(4)
            Dim COLETOR_DATARegis As String
            ' Column 5 is Codigocategoria, not a date, and it decides which kind of Cliente lookup
            ' is used below.
            COLETOR_DATARegis = Reader_SQL.GetString(5)
            ' For example, a registration on day 10 with PrazoEmDias 30 gives a limit date on day
            ' 40, counting forward from that day.
            Lista_Kilapis_RESUMO1.DATA_LIM = Lista_Kilapis_RESUMO1.DATA_REC.AddDays(Lista_Kilapis_RESUMO1.PRAZO)

            'Carregas os dados do Cliente
            If COLETOR_DATARegis <> "NC" Then
                Dim OBJ_FORNECE As New Cliente(Me.String_de_conexao_local80, "Fornecedor")
                Lista_Kilapis_RESUMO1.NOME_CLI = OBJ_FORNECE.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Lista_Kilapis_RESUMO1.Id_Cli)
            Else
                Dim OBJ_CLIENTE_SI222 As New Cliente(Me.String_de_conexao_local80, "Cliente")
                Lista_Kilapis_RESUMO1.NOME_CLI = OBJ_CLIENTE_SI222.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Lista_Kilapis_RESUMO1.Id_Cli)
            End If

            ' Vai verificar quanto cliente já pagou para ver qual é o estado actual --------------------------------------
            ' Valor pagou, o valor que ja pago, faz uma conta para saber a percentagem ja paga e valor resdual nestamos
            ' nestamos linehas a segui.

            Dim CLASSE_Det_Kilapi_Recebido As New KIlapiRecebidoTodosDetalhes(Me.String_de_conexao_local80)
            Dim Det_Kilapi2 As New KIlapiRecebidoTodosDetalhes(Me.String_de_conexao_local80)
            ' This runs one more query per kilapi, so the list costs several database calls per
            ' row.
            Det_Kilapi2 = CLASSE_Det_Kilapi_Recebido.BUSCAR_ESTADO_DE_UM_KILAPI(Lista_Kilapis_RESUMO1.Id_kIL)
            Lista_Kilapis_RESUMO1.VALOR_PAGO = Format(Det_Kilapi2.Valor_ja_Pago, "###,##.00")
            Lista_Kilapis_RESUMO1.Estado = Det_Kilapi2.Estado
            Lista_Kilapis_RESUMO1.Percentagem_ja_Paga = Det_Kilapi2.Percentagem_ja_Paga
            ' For example, DIVIDA 1000.00 and VALOR_PAGO 400.00 give Vl_Residual 600.00.
            Lista_Kilapis_RESUMO1.Vl_Residual = Format(Lista_Kilapis_RESUMO1.DIVIDA - Lista_Kilapis_RESUMO1.VALOR_PAGO, "###,##.00")

            Lista_Kilapis_RESUMO.Add(Lista_Kilapis_RESUMO1)
            Lista_Kilapis_RESUMO1 = Nothing
        End While
        End Using
        ' Close runs inside the outer Using block, which also disposes the connection on exit.
        BaseDados50.Close()
        Return Lista_Kilapis_RESUMO
        End Using
    End Function

End Class
