' Works out the totals of one proforma sale entirely inside the constructor. It opens an OLE DB
' connection, selects each detail line of the sale joined to its product, and sums three per-line
' amounts into running totals. The public total properties are filled only after the reader loop
' finishes without an exception, so a failed query leaves them at their defaults and the exception
' reaches the caller.
Imports System.Data.OleDb
Public Class VendasDetalhesCalcula555

    Public Property CodigoVenda As String
    Public Property Valor_Total_da_Venda_Sem_Imposto As Double
    Public Property Valor_Total_do_IVA As Double
    Public Property Valor_Total_da_Venda_Com_Imposto As Double
    ''' <summary>
    ''' Kept after construction, but the connection is opened and closed within the constructor.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String, CodigoVenda50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

        Dim conn As New OleDbConnection
        Dim cmd As New OleDbCommand

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Dim DVMdaPCodigoProduto As String
        Dim sqlTotal_Ivact As String
        Dim ValorTotal_IvaSemtIVA As String

        DVMdaPCodigoProduto = "DV.CodigoProduto, DV.CodigoVenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"
        sqlTotal_Ivact = "DV.ImpostoDeConsumo, P.Designacao"
        ValorTotal_IvaSemtIVA = DVMdaPCodigoProduto & sqlTotal_Ivact

        Dim sql As String

        Dim sqlLocalizador As String
        sqlLocalizador = " WHERE DV.CodigoProduto = P.CodigoProduto"
        Dim sqlLocalizadorPequisa50 As String
        sqlLocalizadorPequisa50 = " and DV.CodigoVenda = ?"
        Dim sqlLocalizadorPequisa52 As String
        sqlLocalizadorPequisa52 = sqlLocalizador & sqlLocalizadorPequisa50

        ' The two tables are joined through the WHERE clause, so a detail line whose product code
        ' has no match in tb03Produtos is left out of every total.
        sql = "SELECT " & ValorTotal_IvaSemtIVA & " FROM tb03DetalheVendaMercadoriasProf as DV, tb03Produtos as P" & sqlLocalizadorPequisa52 & ""

        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn
        ' OLE DB binds "?" placeholders by position, and this is the only one. A null sale code is
        ' sent as an empty string, never as DBNull.
        cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        'Aqui executas o teu comendo

        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader

        Dim Lista555 As List(Of ProformaDetalhes555)
        Lista555 = New List(Of ProformaDetalhes555)

        Dim Codigo_Item As String
        Dim Nome_Prod As String

        Dim CodigoProduto As String
        Dim Preco_Unitario_Com_imposto As Double
        Dim Preco_Unitario_descontado_sem_IVA As Double
        Dim Preco_Unitario_nao_descontado_sem_IVA As Double
        Dim Qtd As Integer

        Dim Imposto_Unitario As Double
        Dim Imposto_total As Double
        Dim Total_com_imposto As Double
        Dim Total_descontado_sem_imposto As Double

        Dim AAA1B4 As Double = 0
        Dim AAA2B4 As Double = 0
        Dim AAA3B4 As Double = 0

        Try
        While dr.Read()

            '0 DV.CodigoProduto, 
            '1 DV.CodigoVenda, 
            '2 DV.PrecoUnitario, 
            '3 DV.Quantidade, 
            '4 DV.CMV,"
            '5 DV.ImpostoDeConsumo, 
            '6 P.Designacao"

            Codigo_Item = dr.GetString(0)
            ' Columns are read by index in the order listed above. A DBNull in any of them makes
            ' the typed Get call throw, which ends the loop through the Finally block.
            Nome_Prod = dr.GetString(1)

            Preco_Unitario_Com_imposto = dr.GetDouble(2)
            Qtd = dr.GetInt32(3)
            Preco_Unitario_descontado_sem_IVA = dr.GetDouble(4)

            Imposto_Unitario = dr.GetDouble(5)
            CodigoProduto = dr.GetString(6)

            '###################################################
            'Precos de cada coisa de uma linha

            Preco_Unitario_nao_descontado_sem_IVA = Preco_Unitario_Com_imposto + Imposto_Unitario

            Imposto_total = Imposto_Unitario * Qtd

            Total_descontado_sem_imposto = Preco_Unitario_Com_imposto * Qtd
            Total_com_imposto = Preco_Unitario_nao_descontado_sem_IVA * Qtd

            '######################################################################

            AAA1B4 += Total_descontado_sem_imposto 'Sem Imposto
            AAA2B4 += Total_com_imposto
            AAA3B4 += Imposto_total


        End While

        Finally
            ' Closing happens before the results are copied, whether the loop ended normally or
            ' threw.
            dr.Close()
            conn.Close()
        End Try

        Me.CodigoVenda = CodigoVenda50
        Me.Valor_Total_da_Venda_Sem_Imposto = AAA1B4
        Me.Valor_Total_do_IVA = AAA3B4
        Me.Valor_Total_da_Venda_Com_Imposto = AAA2B4

    End Sub
End Class
