' Counts non-deleted rows of tb14ProJectosDeCC registered between two dates, grouped by project
' state in LISTAR or by municipality code in LISTAR_CIDADES, and keeps the TOP N groups by
' descending count. Both methods open an OleDb connection from the shared connection string and
' bind the two dates by position. Each result row becomes a new instance, with the group label in
' NomeBairro and the count in Quantidade.
Imports System.Data.OleDb

Public Class EstatisticaCcPorEstados
    ''' <summary>
    ''' Group label: the state text in LISTAR, or the municipality designation looked up by code in
    ''' LISTAR_CIDADES.
    ''' </summary>
    Public NomeBairro As String
    Public Quantidade As Int32

    Sub New()

    End Sub
    Public Shared Function LISTAR(Data_Inicio50 As Date, DataFim50 As Date, TopBairros50 As Integer) As List(Of EstatisticaCcPorEstados)

        Dim BaseDados As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim strSelect, strSQL As String


        Dim Conn As New OleDbConnection
        Dim cmd As New OleDbCommand


        Conn.ConnectionString = BaseDados
        Conn.Open()
        Try


        ' OleDb binds the ? placeholders by position, not by the parameter names given below, so
        ' the start date must be added before the end date; BETWEEN includes both bounds.
        Dim CondicaoDatas As String = " where Excluido = False and CDATE(DataRegisto) BETWEEN ? AND ?"

        strSelect = "EstadoDoProjecto, COUNT(EstadoDoProjecto)"

        ' TopBairros50 is concatenated into the SQL text, so a value of 5 produces "SELECT TOP 5
        ' EstadoDoProjecto, COUNT(EstadoDoProjecto) FROM ...".
        strSQL = "SELECT TOP " & TopBairros50 & " " + strSelect + " FROM tb14ProJectosDeCC" + CondicaoDatas + " Group BY EstadoDoProjecto ORDER BY COUNT(EstadoDoProjecto) DESC"

        cmd.CommandText = strSQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        cmd.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDbType.Date).Value = DataFim50

        Dim dr As OleDbDataReader = cmd.ExecuteReader()


        Dim oLista As New List(Of EstatisticaCcPorEstados)
        Dim oEstatistica As EstatisticaCcPorEstados

        While dr.Read()
            oEstatistica = New EstatisticaCcPorEstados
            oEstatistica.NomeBairro = dr(0).ToString()
            ' The second column is the group count, converted implicitly from the reader's Object
            ' to Int32.
            oEstatistica.Quantidade = dr(1)
            oLista.Add(oEstatistica)
        End While

        Return oLista
        Finally
            Conn.Close()
        End Try

    End Function
    Public Shared Function LISTAR_CIDADES(Data_Inicio50 As Date, DataFim50 As Date, TopBairros50 As Integer) As List(Of EstatisticaCcPorEstados)

        Dim BaseDados As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim strSelect, strSQL As String


        Dim Conn As New OleDbConnection
        Dim cmd As New OleDbCommand


        Conn.ConnectionString = BaseDados
        Conn.Open()


        Dim CondicaoDatas As String = " where Excluido = False and CDATE(DataRegisto) BETWEEN ? AND ?"

        strSelect = "CodigoMunicipio, COUNT(EstadoDoProjecto)"

        strSQL = "SELECT TOP " & TopBairros50 & " " + strSelect + " FROM tb14ProJectosDeCC" + CondicaoDatas + " Group BY CodigoMunicipio ORDER BY COUNT(EstadoDoProjecto) DESC"

        cmd.CommandText = strSQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        cmd.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDbType.Date).Value = DataFim50

        Dim dr As OleDbDataReader = cmd.ExecuteReader()


        Dim oLista As New List(Of EstatisticaCcPorEstados)
        Dim oEstatistica As EstatisticaCcPorEstados

        Dim Codigo As String
        While dr.Read()
            oEstatistica = New EstatisticaCcPorEstados
            ' The raw municipality code is kept only so the display name can be resolved below; it
            ' is not stored on the result.
            Codigo = dr(0)
            oEstatistica.Quantidade = dr(1)

            ' A new Municipio lookup is made for each result row while this method's reader and
            ' connection are still open.
            Dim oMunicipio As New Torvalor.UniversalForms.Municipio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            oEstatistica.NomeBairro = oMunicipio.BUSCAR_DESIGNACAO_POR_CODIGO(Codigo)
            oLista.Add(oEstatistica)
        End While

        Conn.Close()

        Return oLista

    End Function


End Class
