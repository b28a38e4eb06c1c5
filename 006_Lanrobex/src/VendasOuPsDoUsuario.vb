''' <summary>
''' Totals the sales documents recorded in a date range, either merchandise sales or service sales,
''' for one user or for all users. From those sums it derives discounted, tax-inclusive and net
''' figures. The instance built with a connection string only supplies that string.
''' BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO opens its own connection, accumulates nine
''' columns over every matching row, and returns a new instance holding the results, leaving the
''' caller's instance unchanged. Documents whose EstadoDoDocumento is 'A' are excluded.
''' </summary>
Public Class VendasOuPsDoUsuario
    Public Property TOTAL_BANCO As Double
    Public Property TOTAL_CAIXA As Double
    Public Property TOTAL_CLIENTE As Double
    Public Property TOTAL_VENDA_BRUTO As Double
    Public Property TOTAL_VENDA_DESCONTADO As Double
    Public Property TOTAL_VENDA_COM_IVA As Double
    Public Property TOTAL_VENDA_LIQUIDO As Double
    Public Property TOTAL_DESCONTO As Double
    Public Property DESCONTO_COM As Double
    Public Property DESCONTO_FIN As Double
    Public Property VALOR_IVA As Double
    Public Property VALOR_ADIANTADO As Double
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(ByVal Actividade_Venda_ou_PS50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As VendasOuPsDoUsuario
        Dim SQL_MATRIZ1 As String
        Dim SQL_MATRIZ2 As String
        Dim SQL_MATRIZ3 As String
        Dim SQL_MATRIZ4 As String
        Dim CONECTOON As OleDb.OleDbConnection
        Dim COMANDO As OleDb.OleDbCommand
        Dim CLAUSULA1 As String
        Dim REDER As OleDb.OleDbDataReader
        Dim QUERY As String
        Dim TOA As VendasOuPsDoUsuario
        Dim VENDAS_BRUTO As Double
        Dim VENDAS_DESCONTO_COMERCIAL_OU_SERVICO As Double
        Dim VENDAS_DESCONTO_FINANCEIRO_OU_SERVICO As Double
        Dim VENDAS_IVA As Double
        Dim VENDAS_ADIANTAMENTO As Double
        Dim DESCONTO_COMERCIAL_ As Double
        Dim DESCONTO_FINANCEIRO_ As Double
        Dim IMPOSTO_ As Double
        Dim CLIENTE_ As Double
        Dim CAIXA_ As Double
        Dim BANCO_ As Double
        Dim Valor_venda_ As Double
        Dim TRIBUTAVEL_Valor_AA_vendido As Double
        Dim NAO_TRIBUTAVEL_Valor_OUT_vendido As Double
        Dim Sem_iva_bruto_vendido As Double
        Dim Sem_iva_desconto_vendido As Double
        Dim valor_ADIANTAMENTO_vendido_ As Double
        Dim TABELA As String = "tb03VendasMercadoria"
        Dim CODIGO_da_venda As String = "CodigoVenda"

        ' The comparison ignores case, so "venda" and "Venda" both select merchandise sales. Any
        ' other value selects the service sales table.
        If UCase(Actividade_Venda_ou_PS50) = "VENDA" Then
            TABELA = "tb03VendasMercadoria"
            CODIGO_da_venda = "CodigoVenda"
        Else
            TABELA = "tb011VendasServicos"
            CODIGO_da_venda = "CodigoVendaServico"
        End If

        CONECTOON = New OleDb.OleDbConnection
        COMANDO = New OleDb.OleDbCommand

        CONECTOON.ConnectionString = Me.String_de_conexao_local80
        CONECTOON.Open()

        If Username50 = "Todos" Then
            ' The dates are written into the SQL as text and parsed back with CDATE, so their text
            ' form must be one the database reads the same way. BETWEEN includes both end dates.
            CLAUSULA1 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            CLAUSULA1 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND Username = ?"
            ' This is the only ? in the query, so positional OleDb binding pairs it with Username.
            COMANDO.Parameters.AddWithValue("?", Username50)
        End If
        SQL_MATRIZ1 = "ValorVenda, ValorTributaval, ValorCliente, ValorCaixa,"
        SQL_MATRIZ2 = " ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo,"
        SQL_MATRIZ3 = "ValorAdiantado"
        ' The column order here fixes the reader indexes 0 to 8 used in the loop, so any
        ' reordering must be matched there.
        SQL_MATRIZ4 = SQL_MATRIZ1 + SQL_MATRIZ2 + SQL_MATRIZ3
        'subistituir o nome da tabela
        QUERY = "SELECT " & SQL_MATRIZ4 & " FROM " & TABELA & " WHERE EstadoDoDocumento <> 'A' AND " & CLAUSULA1 & ""
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECTOON

        Try
        REDER = COMANDO.ExecuteReader
        Valor_venda_ = 0.0
        NAO_TRIBUTAVEL_Valor_OUT_vendido = 0.0
        TRIBUTAVEL_Valor_AA_vendido = 0.0
        VENDAS_BRUTO = 0.0
        DESCONTO_COMERCIAL_ = 0.0
        DESCONTO_FINANCEIRO_ = 0.0
        valor_ADIANTAMENTO_vendido_ = 0.0
        IMPOSTO_ = 0.0
        TOA = New VendasOuPsDoUsuario(Me.String_de_conexao_local80)
        Dim aantigo = 0
        Do While REDER.Read
            Sem_iva_bruto_vendido = REDER.GetDouble(0)
            Sem_iva_desconto_vendido = REDER.GetDouble(1)
            CLIENTE_ = REDER.GetDouble(2)
            CAIXA_ = REDER.GetDouble(3)
            BANCO_ = REDER.GetDouble(4)
            VENDAS_DESCONTO_COMERCIAL_OU_SERVICO = REDER.GetDouble(5)
            VENDAS_DESCONTO_FINANCEIRO_OU_SERVICO = REDER.GetDouble(6)
            VENDAS_IVA = REDER.GetDouble(7)
            VENDAS_ADIANTAMENTO = REDER.GetDouble(8)

            VENDAS_BRUTO = VENDAS_BRUTO + Sem_iva_bruto_vendido
            ' Whatever the accumulator names suggest, ValorCliente ends up in TOTAL_CLIENTE,
            ' ValorCaixa in TOTAL_CAIXA and ValorBanco in TOTAL_BANCO. A DBNull in any read column
            ' makes GetDouble throw.
            TRIBUTAVEL_Valor_AA_vendido = TRIBUTAVEL_Valor_AA_vendido + CLIENTE_
            NAO_TRIBUTAVEL_Valor_OUT_vendido = NAO_TRIBUTAVEL_Valor_OUT_vendido + CAIXA_
            Valor_venda_ = Valor_venda_ + BANCO_
            DESCONTO_COMERCIAL_ = DESCONTO_COMERCIAL_ + VENDAS_DESCONTO_COMERCIAL_OU_SERVICO
            DESCONTO_FINANCEIRO_ = DESCONTO_FINANCEIRO_ + VENDAS_DESCONTO_FINANCEIRO_OU_SERVICO
            valor_ADIANTAMENTO_vendido_ = valor_ADIANTAMENTO_vendido_ + VENDAS_ADIANTAMENTO
            IMPOSTO_ = IMPOSTO_ + VENDAS_IVA
        Loop

        TOA.TOTAL_CLIENTE = TRIBUTAVEL_Valor_AA_vendido
        TOA.TOTAL_CAIXA = NAO_TRIBUTAVEL_Valor_OUT_vendido
        TOA.TOTAL_BANCO = Valor_venda_

        TOA.DESCONTO_COM = DESCONTO_COMERCIAL_
        TOA.DESCONTO_FIN = DESCONTO_FINANCEIRO_
        TOA.VALOR_ADIANTADO = valor_ADIANTAMENTO_vendido_
        TOA.VALOR_IVA = IMPOSTO_

        TOA.TOTAL_DESCONTO = TOA.DESCONTO_COM + TOA.DESCONTO_FIN

        TOA.TOTAL_VENDA_BRUTO = VENDAS_BRUTO
        ' Only the commercial discount is taken before tax. Example: gross 1000, commercial
        ' discount 100, tax 126, financial discount 20 and advance 50 give discounted 900, with
        ' tax 1026, net 956 and TOTAL_DESCONTO 120.
        TOA.TOTAL_VENDA_DESCONTADO = TOA.TOTAL_VENDA_BRUTO - TOA.DESCONTO_COM
        TOA.TOTAL_VENDA_COM_IVA = TOA.TOTAL_VENDA_DESCONTADO + TOA.VALOR_IVA
        TOA.TOTAL_VENDA_LIQUIDO = TOA.TOTAL_VENDA_COM_IVA - TOA.DESCONTO_FIN - TOA.VALOR_ADIANTADO
        Return TOA
        Finally
            ' REDER stays Nothing if ExecuteReader throws. The Finally also runs after the Return
            ' above, so once the Try is entered the reader and connection are closed on every
            ' path.
            If REDER IsNot Nothing Then REDER.Close()
            CONECTOON.Close()
        End Try
    End Function
End Class
