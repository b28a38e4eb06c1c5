''' <summary>
''' Builds and runs an SQL query that selects service sales in a date range and returns them as a
''' list of this row type, whose properties hold one sale summary. LISTAR_VENDAS picks the normal or
''' proforma table, opens an OleDb connection from VARIAVEIS_DE_CONEXAO.dalbenia, and joins the
''' column fragments into one SELECT. It can limit rows to the current user through a positional
''' parameter, then runs a reader and closes the connection before returning the list.
''' </summary>
Public Class VerVendasServicoRESUMO014

#Region "Propriedades"
    Public Property Id_Venda As String
    Public Property Id_Viatura As String
    Public Property Valor_Venda As Double
    Public Property Desconto As Double
    Public Property Valor_Liquido As Double
    Public Property Divida As Double
    Public Property NIF_do_Cliente As String
    Public Property TELEFONE_do_Cliente As String
    Public Property Morada_do_Cliente As String
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property FacturaAGT As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Descricao_Atributo1 As String
    Public Property Modelo_da_Viatura As String
    Public Property Matricula_da_Viatura As String
    Public Property Confirmada1 As String
    Public Property EstadoDoDocumento As String
    Public Property Lancada_na_Teso As Boolean
#End Region

    ''' <summary>
    ''' Both dates are inclusive bounds. Mostrar_de_Todos_Usuarios50 = True drops the per-user
    ''' filter. Eh_Proforma50 = True reads the proforma table instead of the normal one.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS(Data_Inicio50 As DateTime, Data_Fim50 As DateTime, Mostrar_de_Todos_Usuarios50 As Boolean, Eh_Proforma50 As Boolean) As List(Of VerVendasServicoRESUMO014)
        Dim SQL As String
        Dim Tabela As String = "tb011VendasServicos"

        ' The proforma table name is the base name with AGORAMEMOLocal.Sufixo_para_proforma
        ' appended.
        If Eh_Proforma50 = True Then
            Tabela = Tabela & AGORAMEMOLocal.Sufixo_para_proforma
        End If

        Dim CONN As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        CONN.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONN.Open()

        Dim CAMPO0 As String = "V.CodigoVendaServico, V.CodigoCaixa, V.CodigoCliente, V.NomeCliente,"
        Dim CAMPO1 As String = "V.ValorVenda, V.ValorTributaval, V.DataRegistoDiario, V.PrazoEmDias,"
        Dim CAMPO2 As String = "V.Username, V.ValorCliente, V.ValorCaixa, V.ValorBanco,"
        Dim CAMPO3 As String = "V.DescontoComercial, V.DescontoFinanceiro, V.AnoEconomico, V.ValorLiquidoEntregue,"
        Dim CAMPO4 As String = "V.TaxaJuros, V.NumeroDePrestacoes, V.Confirmada, V.CMV,"
        Dim CAMPO5 As String = "V.ImpostoDeConsumo, V.Hora, V.Minuto, V.MaoDeObra,"
        Dim CAMPO6 As String = "V.CodigoCategoriaServico, V.EstadoDoDocumento, V.ComentarioZona1, V.ComentarioZona2, V.ComentarioZona3, V.ComentarioZona4,"
        Dim CAMPO7 As String = "V.LancadaNaTesouraria, V.LancadaNaContabilidade, V.CodigoEncomenda, V.ValorAdiantado,"
        ' Each assignment to CAMPO7 replaces the previous one, so only the last value,
        ' "UsuarioMesmo", reaches Campos.
        CAMPO7 = "V.DataDaUltimaModificacao, V.MotivoDaAlteracaoDoEstado, V.UsernameDoModificador, V.CodigoDeBarrasDaVenda,"
        CAMPO7 = "V.Segundo, V.TipoDeEmissao, V.ValorAindaNaoLiquidado, V.NifDoCliente, V.TelefoneDoCliente,"
        CAMPO7 = "V.CodigoDoDocumentoNoSaft, V.NomeCompletoDoUtilizador, V.MotivoDaIsencao, V.QuatroDigitosDoHash, V.DataEnvioDaMercadoria,"
        CAMPO7 = "V.FormasDePagamento, V.DataDaEntrega, V.EnderecoDeCargaXML, V.EnderecoDeDescargaXML, V.MoradaDoCliente,"
        CAMPO7 = "V.OrigemDoDocumento, V.CodigoMoeda, V.TaxaDeCambio, V.AcordosXML, V.OrderReferencesAGT"
        CAMPO7 = "V.ReferencesAGT, V.CodigoActividadeEconomicaAGT, V.LocalDeEntregaDosprodutos, V.EstadoDeRectificacaoPorNC, V.VendaPadrao"
        CAMPO7 = ""
        CAMPO7 = "UsuarioMesmo"

        ' CAMPO0 to CAMPO6 each end in a comma, so plain concatenation gives one comma-separated
        ' list ending with UsuarioMesmo.
        Dim Campos As String = CAMPO0 & CAMPO1 & CAMPO2 & CAMPO3 & CAMPO4 & CAMPO5 & CAMPO6 & CAMPO7

        Dim Condicao_de_filtro As String = ""
        ' OleDb binds "?" by position and ignores parameter names, so exactly one parameter must
        ' be added when this filter is kept.
        Dim Filtrar_Usuario As String = " and V.UsuarioMesmo = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then Filtrar_Usuario = ""
        ' Concatenation turns each DateTime into text using the current culture's format, and
        ' CDATE parses it back inside the query.
        Condicao_de_filtro = " where CDATE(V.DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & Filtrar_Usuario
        SQL = "SELECT " & Campos & " FROM " & Tabela & " as V" & Condicao_de_filtro & ""
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONN
        ' Filtrar_Usuario is empty only when all users are shown, so the parameter count always
        ' matches the placeholders.
        If Filtrar_Usuario <> "" Then CMD.Parameters.AddWithValue("@UsuarioMesmo", EU2.USER_NAME)
        Dim DR As OleDb.OleDbDataReader = CMD.ExecuteReader
        Dim SOMA_DE_VENDA As Double = 0
        Dim tmv As List(Of VerVendasServicoRESUMO014) = New List(Of VerVendasServicoRESUMO014)
        Do While DR.Read

        Loop
        CONN.Close()
        Return tmv
    End Function

End Class
