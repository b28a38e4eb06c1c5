' Lists documents of one activity type that belong to an individual cash register, are not in
' state 'A' and are not yet posted to treasury, and flags a single document as posted. Both
' methods compare the activity identifier, case-insensitively, with the Id_Actividade_* values to
' pick a table and key column. They then run one OLE DB statement on the connection string stored
' by the constructor. The Codigo_Venda and Id_Actividade of each listed item are the two arguments
' the flagging method takes.
Imports Torvalor
Public Class VendaParaGrupo
#Region "Propriedades"
    Public Property Numero As String
    Public Property Codigo_Venda As String
    Public Property Codigo_Caixa As String
    Public Property Valor_Total_Bruto1 As Double
    Public Property Valor_Total_Liquidado As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Cliente As Double
    Public Property Lancada As Boolean
    Public Property Id_Actividade As String

#End Region
    ''' <summary>
    ''' Set only in the constructor; every item created by the listing receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#Region "Construtor"
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_VENDAS_OU_ps_NAO_LANCADAS_NA_TESOURAIA_DESTA_CAIXA1(ByVal IdCaixaIndividual50 As String, ByVal Actividade_Vnda_ou_PS50 As String) As List(Of VendaParaGrupo)
        Dim Campo01, SQL, Condição1, Item1, Item2, Itens As String
        Dim CampoValorTotal = "ValorCaixa"
        Dim CampoValorTotal1 = "ValorBanco"
        Dim CampovalorCliente = "ValorCliente"
        Dim CampoValorVenda = "ValorVenda"
        Dim Actividade_Vnda_ou_PS = Actividade_Vnda_ou_PS50
        Dim DescontoComercial = "DescontoComercial"
        Dim DescontoFinanceiro = "DescontoFinanceiro"
        Dim Codigo_Pro = ""
        Dim Codigo_Pro1 = ""
        ' If no case matches, Codigo_Pro stays empty, the SELECT has no table name and cannot run.
        Select Case UCase(Actividade_Vnda_ou_PS50)
            Case UCase(Id_Actividade_Venda) 'Mercadoria (consumo)
                Codigo_Pro = "tb03VendasMercadoria"
                Codigo_Pro1 = "CodigoVenda"
                CampoValorTotal = "ValorCaixa"
                CampoValorTotal1 = "ValorBanco"
                CampovalorCliente = "ValorCliente"
                CampoValorVenda = "ValorVenda"
            Case UCase(Id_Actividade_PS) ' Prestação de serviços
                Codigo_Pro = "tb011VendasServicos"
                Codigo_Pro1 = "CodigoVendaServico"
                CampoValorTotal = "ValorCaixa"
                CampoValorTotal1 = "ValorBanco"
                CampovalorCliente = "ValorCliente"
                CampoValorVenda = "ValorVenda"
            Case UCase(Id_Actividade_Encomenda) 'encomendas
                Codigo_Pro = "tb03Encomendas"
                Codigo_Pro1 = "CodigoVenda"
                CampoValorTotal = "ValorCaixa"
                CampoValorTotal1 = "ValorBanco"
                CampovalorCliente = "ValorCliente"
                CampoValorVenda = "ValorVenda"
            Case UCase(Id_Actividade_Pagamento) 'recibos de pagamento
                Codigo_Pro = "tb100RecibosDePagamento"
                Codigo_Pro1 = "CodigoRecibo"
                CampoValorTotal = "ValorCaixa"
                CampoValorTotal1 = "ValorBanco"
                CampovalorCliente = "ValorCliente"
                ' Receipts read their gross value from ValorRecibo; every other column name is the
                ' same across all four cases.
                CampoValorVenda = "ValorRecibo"
        End Select
        Dim Cn As New OleDb.OleDbConnection
        Dim Cm As New OleDb.OleDbCommand
        Cn.ConnectionString = String_de_conexao_local80
        Cn.Open()
        Try
        ' Three filters apply: only this register's rows, documents not in state 'A', and
        ' documents not yet posted.
        Condição1 = "CodigoCaixaIndividual = ? AND EstadoDoDocumento <> 'A' and LancadaNaTesouraria = False"
        Campo01 = Codigo_Pro1 & ", CodigoCaixa, " & CampoValorVenda & ", " & _
            CampovalorCliente & ", " & CampoValorTotal & ", "

        Item1 = CampoValorTotal1 & ", LancadaNaTesouraria, " & DescontoComercial & ", " & DescontoFinanceiro & ""
        Item2 = Campo01 & Item1

        Itens = Item2

        ' Table and column names are joined in from the fixed strings above; only the register id
        ' is a parameter. The selected columns come in this order: key, CodigoCaixa, gross value,
        ' client value, cash, bank, posted flag, commercial discount, financial discount. The
        ' DR(0) to DR(8) reads below depend on that order.
        SQL = "SELECT " & Itens & " FROM " & Codigo_Pro & " WHERE " & Condição1 & ""
        Cm.CommandText = SQL
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        Cm.Parameters.AddWithValue("@CodigoCaixaIndividual", If(IdCaixaIndividual50, ""))
        Dim DR As System.Data.OleDb.OleDbDataReader
        DR = Cm.ExecuteReader()
        Dim Contador As Integer
        Dim soma As Double = 0
        Dim sub1 As Double = 0
        Dim Gross As Double = 0
        Dim VendaParaGrupo As VendaParaGrupo
        Dim Lista_de_vendas As New List(Of VendaParaGrupo)
        Dim contador00 As Integer
        While DR.Read()
            VendaParaGrupo = New VendaParaGrupo(String_de_conexao_local80)
            contador00 = contador00 + 1
            ' The counter counts 1, 2, 3 over the rows and is converted to a string of length 2,
            ' giving each item its position in the list.
            VendaParaGrupo.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador00, 2)
            ' Values are converted implicitly, so a DBNull in any column throws on assignment.
            VendaParaGrupo.Codigo_Venda = DR(0)
            VendaParaGrupo.Codigo_Caixa = DR(1)
            VendaParaGrupo.Valor_Total_Bruto1 = DR(2)
            VendaParaGrupo.Valor_Cliente = DR(3)
            VendaParaGrupo.Valor_Caixa = DR(4)
            VendaParaGrupo.Valor_Banco = DR(5)
            VendaParaGrupo.Lancada = DR(6)
            VendaParaGrupo.Valor_Desconto_Comercial = DR(7)
            VendaParaGrupo.Valor_Desconto_Financeiro = DR(8)
            ' The settled value is cash plus bank only, e.g. caixa 50 and banco 30 give 80; client
            ' value and discounts are not included.
            VendaParaGrupo.Valor_Total_Liquidado = VendaParaGrupo.Valor_Caixa + VendaParaGrupo.Valor_Banco
            ' The activity string is stored exactly as the caller passed it, not upper-cased.
            VendaParaGrupo.Id_Actividade = Actividade_Vnda_ou_PS
            Lista_de_vendas.Add(VendaParaGrupo)

        End While
        ' Finally still closes the connection after this Return. No matching rows yields an empty
        ' list, not Nothing.
        Return Lista_de_vendas
        Finally
            Cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sets LancadaNaTesouraria to True on the document whose key equals Codigo_Venda50, using the
    ''' same activity-to-table mapping as the listing. It reports success only when exactly one row
    ''' changed.
    ''' </summary>
    Public Function ASSINALAR_LANCAMENTO_DE_VENDA(ByVal Codigo_Venda50 As String, ByVal Actividade_Vnda_ou_PS50 As String) As Boolean

        Dim Codigo_Pro = ""
        Dim Codigo_Pro1 = ""
        Select Case UCase(Actividade_Vnda_ou_PS50)
            Case UCase(Id_Actividade_Venda) 'Mercadoria (consumo)
                Codigo_Pro = "tb03VendasMercadoria"
                Codigo_Pro1 = "CodigoVenda"

            Case UCase(Id_Actividade_PS) ' Prestação de serviços
                Codigo_Pro = "tb011VendasServicos"
                Codigo_Pro1 = "CodigoVendaServico"

            Case UCase(Id_Actividade_Encomenda) 'encomendas
                Codigo_Pro = "tb03Encomendas"
                Codigo_Pro1 = "CodigoVenda"

            Case UCase(Id_Actividade_Pagamento) 'recibos de pagamento
                Codigo_Pro = "tb100RecibosDePagamento"
                Codigo_Pro1 = "CodigoRecibo"
        End Select

        Dim Cn As New OleDb.OleDbConnection
        Dim Cm As New OleDb.OleDbCommand
        Dim Condição1, SQL As String
        ' With an unmatched activity, both names are empty and the UPDATE cannot run; the
        ' exception propagates after Finally closes the connection.
        Condição1 = " WHERE " & Codigo_Pro1 & " = ?"
        Cn.ConnectionString = String_de_conexao_local80
        Cn.Open()
        Dim contador As Integer
        Try
        SQL = "UPDATE " & Codigo_Pro & " SET LancadaNaTesouraria = True" & Condição1 & ""
        Cm.CommandText = SQL
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        Cm.Parameters.AddWithValue("@Codigo", If(Codigo_Venda50, ""))
        Dim DR As System.Data.OleDb.OleDbDataReader

        DR = Cm.ExecuteReader()
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed.
        contador = DR.RecordsAffected
        Finally
            Cn.Close()
        End Try
        ' Zero rows (an unknown code) and more than one row (a repeated key) both return False. In
        ' the second case the rows have still been flagged.
        If contador = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
#End Region
End Class
