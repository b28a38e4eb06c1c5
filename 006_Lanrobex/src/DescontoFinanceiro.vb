' Reads and writes the AcordosXML field of one sale-like record, picking the table and key column
' from an activity code. Both methods map the code the same way. VENDA, ENCO/ENCOMENDA and
' PPVD/PROFORMA use CodigoVenda in three merchandise tables, while PS and PPPS/ORCAMENTO use
' CodigoVendaServico in two service tables. An unknown code shows a message box and ends the call
' before any connection is opened. Values travel as positional OleDb parameters; only the table
' and column names are concatenated, and those come from the fixed mapping.
Imports System.Data.OleDb

Public Class DescontoFinanceiro

#Region "PROPRIEDADES"

    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property DataVenda As Date

    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS DA CLASSE"

    ''' <summary>
    ''' Sets the financial discount and the agreements XML for one record. Returns True only when
    ''' exactly one row changed, so a missing code (0 rows) and a duplicated code (2 rows) both give
    ''' False.
    ''' </summary>
    Function ACTUALIZAR_ACORDOS_XML(ByVal Actividade50 As String, ByVal CodigoVenda50 As String, ByVal DescontoGlobal50 As Double, ByVal AcordosXML50 As String) As Boolean

        Dim Tabela As String = ""
        Dim CampoCodigoVenda As String = ""

        ' UCase makes the match case-insensitive; for example, "Proforma" selects
        ' tb03VendasMercadoriaProf.
        Select Case UCase(Actividade50)

            Case "VENDA"
                CampoCodigoVenda = "CodigoVenda"
                Tabela = "tb03VendasMercadoria"

            Case "ENCO", "ENCOMENDA"
                CampoCodigoVenda = "CodigoVenda"
                Tabela = "tb03Encomendas"

            Case "PPVD", "PROFORMA"
                CampoCodigoVenda = "CodigoVenda"
                Tabela = "tb03VendasMercadoriaProf"

            Case "PS", "PS"
                CampoCodigoVenda = "CodigoVendaServico"
                Tabela = "tb011VendasServicos"

            Case "PPPS", "ORCAMENTO"
                CampoCodigoVenda = "CodigoVendaServico"
                Tabela = "tb011VendasServicosProF"

            Case Else
                MessageBox.Show("Não conseguimode determinar o tipo de Actividade!")
                Return False

        End Select


        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Parametros As String = "DescontoFinanceiro = ?, AcordosXML = ?"

        Dim SQL_Statement As String = "UPDATE " & Tabela & " SET " & Parametros & " WHERE " & CampoCodigoVenda & " = ?"

        Comando.CommandText = SQL_Statement
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' CStr turns the discount into text, so its decimal separator follows the current culture.
        ' The parameters must stay in the order of the ? marks: discount, XML, code.
        Comando.Parameters.AddWithValue("@DescontoFinanceiro", CStr(DescontoGlobal50))
        Comando.Parameters.AddWithValue("@AcordosXML", If(AcordosXML50, ""))
        Comando.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        ' ExecuteReader runs the UPDATE, and its RecordsAffected supplies the row count tested
        ' below.
        Dim Resultado As OleDbDataReader = Comando.ExecuteReader
        '
        '
        '
        Dim LinhasAfectadas As Integer = Resultado.RecordsAffected

        Conexao.Close()

        If LinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    '
    Function BUSCAR_OS_ACORDOS_XML(ByVal Actividade50 As String, ByVal Codigo_Venda50 As String) As Object

        ' Returns the raw AcordosXML value of the first matching row as Object, which may be
        ' DBNull. The text "Vazio" is returned both for an unknown activity and when no row
        ' matches, so callers must test for it before treating the result as XML.
        Dim Tabela As String = ""
        Dim CodigoVenda As String = ""

        Select Case UCase(Actividade50)

            Case "VENDA"
                CodigoVenda = "CodigoVenda"
                Tabela = "tb03VendasMercadoria"

            Case "ENCO", "ENCOMENDA"
                CodigoVenda = "CodigoVenda"
                Tabela = "tb03Encomendas"

            Case "PPVD", "PROFORMA"
                CodigoVenda = "CodigoVenda"
                Tabela = "tb03VendasMercadoriaProf"

            Case "PS", "PS"
                CodigoVenda = "CodigoVendaServico"
                Tabela = "tb011VendasServicos"

            Case "PPPS", "ORCAMENTO"
                CodigoVenda = "CodigoVendaServico"
                Tabela = "tb011VendasServicosProF"

            Case Else
                MessageBox.Show("Não conseguimode determinar o tipo de Actividade!")
                Return "Vazio"

        End Select


        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand


        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        '
        '
        '
        Dim SQL_Statement As String = "SELECT AcordosXML FROM " & Tabela & " WHERE " & CodigoVenda & " = ?"
        '
        Comando.CommandText = SQL_Statement
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))
        '
        Dim Resultado As OleDbDataReader = Comando.ExecuteReader()

        ' When no row matches, the Finally block still closes the connection before "Vazio" is
        ' returned.
        If Not Resultado.Read() Then Return "Vazio"

        Dim AcordosXML As Object

        AcordosXML = Resultado(0)
        '
        '
        '
        Return AcordosXML
        Finally
        Conexao.Close()
        End Try

    End Function

#End Region

End Class
