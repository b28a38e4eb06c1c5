Public Class PrServicoAllUsersSinteticoRELATORIO01
    Public Property Numero As String
    Public Property Codigo_Venda As String
    Public Property Valor_Total_da_Venda As Double
    Public Property Valor_Pago_na_Caixa As Double
    Public Property Valor_Pago_no_Banco As Double
    Public Property Valor_a_pagar_a_Prazo As Double
    Public Property DATA As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property NomeEmpresa As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double

    Public Shared Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of PrServicoAllUsersSinteticoRELATORIO01)
        Dim StrSql01 As String
        Dim Kon_Venda As New OleDb.OleDbConnection
        Dim Kmd_Venda As New OleDb.OleDbCommand

        Kon_Venda.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Kon_Venda.Open()

        Dim MyRegistosVenda As OleDb.OleDbDataReader
        Dim StrSql04 As String = ""
        StrSql01 = "Username"

        Dim StrCmd_Venda As String

        Dim FiltroINADIMPLENTES As String
        If Username50 = "Todos" Then
            FiltroINADIMPLENTES = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            FiltroINADIMPLENTES = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') and Username = ?"
            Kmd_Venda.Parameters.AddWithValue("@Username", Username50)
        End If

        ' Only Username is selected, with DISTINCT, so the reader has one column and GetString(0)
        ' below reads it. When a specific user is given, the result has at most one row, or none
        ' if that user has no sales in the range.
        StrCmd_Venda = "SELECT distinct " & StrSql01 & " FROM tb07VendasServicos WHERE " & FiltroINADIMPLENTES & ""

        Dim SomaTotalDespesa As Double = 0.0

        Dim _LISTA = New List(Of PrServicoAllUsersSinteticoRELATORIO01)

        With Kmd_Venda
            .CommandText = StrCmd_Venda
            .CommandType = CommandType.Text
            .Connection = Kon_Venda
            MyRegistosVenda = .ExecuteReader
            Dim contador As Integer = 0

            Do While MyRegistosVenda.Read

                Dim VendaTabela = New PrServicoAllUsersSinteticoRELATORIO01

                contador += 1
                ' Numbers are passed with length 2 here, while the detailed report uses 3.
                VendaTabela.Numero = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
                VendaTabela.Username = MyRegistosVenda.GetString(0)

                Dim TApenasDeste As New VendasServicosDoUsuario
                ' The totals come from the helper's TOTAL_VENDA, TOTAL_CLIENTE, TOTAL_CAIXA and
                ' TOTAL_BANCO fields, which are mapped onto this row's value properties below.
                TApenasDeste = VendasServicosDoUsuario.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Data_Inicio50, Data_Fim50, VendaTabela.Username)

                VendaTabela.Valor_Total_da_Venda = TApenasDeste.TOTAL_VENDA
                VendaTabela.Valor_a_pagar_a_Prazo = TApenasDeste.TOTAL_CLIENTE
                VendaTabela.Valor_Pago_na_Caixa = TApenasDeste.TOTAL_CAIXA
                VendaTabela.Valor_Pago_no_Banco = TApenasDeste.TOTAL_BANCO

                ' The running sum means each row's TOTAL_GERAL includes all earlier users. For
                ' example, users with totals 500 and 300 show 500 and then 800, so the last row
                ' carries the grand total.
                SomaTotalDespesa += VendaTabela.Valor_Total_da_Venda
                VendaTabela.TOTAL_GERAL = SomaTotalDespesa

                VendaTabela.NOME_DO_RESPONSAVEL = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
                ' The attendant name is copied from the responsible name, so both always hold the
                ' same text.
                VendaTabela.Nome_Funcionario_Atendente = VendaTabela.NOME_DO_RESPONSAVEL
                VendaTabela.NomeEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
                VendaTabela.TITULO_DO_RELATORIO = "RELATÓRIO PERIÓDICO DE VENDAS"
                VendaTabela.Periodo = Data_Inicio50 & "/" & Data_Fim50

                Dim DiaActual As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesActual As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
                VendaTabela.DATA_ASSINATURA = NAVEGANDO.NÓS_SOMOS.Sede & ", AOS " & DiaActual & " DE " & MesActual & " DE " & Now.Year

                _LISTA.Add(VendaTabela)
            Loop
        End With

        Kon_Venda.Close()

        Return _LISTA
    End Function

End Class
