Public Class PrServicoAllUsersDetalhadoRELATORIO01
    Public Property Numero As String
    Public Property CodigoVendaServico As String
    Public Property NomeEmpresa As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property ValorTotalDoServico As Double
    Public Property Valor_Pago_na_Caixa As Double
    Public Property Valor_Pago_no_Banco As Double
    Public Property Valor_a_pagar_a_Prazo As Double
    Public Property DATA As String
    Public Property Periodo As String
    Public Property Username As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double

    Public Shared Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIAxxx(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of PrServicoAllUsersDetalhadoRELATORIO01)
        Dim StrSql01, StrSql02, StrSql03 As String
        Dim Kon_Venda As New OleDb.OleDbConnection
        Dim Kmd_Venda As New OleDb.OleDbCommand

        Kon_Venda.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Kon_Venda.Open()

        Dim MyRegistosVenda As OleDb.OleDbDataReader
        ' The trailing comma joins this to StrSql02, giving nine columns whose positions 0 to 8
        ' are what the typed getters below read. Reordering either string changes which value each
        ' property receives. A NULL in any column makes the matching GetString, GetDouble or
        ' GetDateTime call throw.
        StrSql01 = "CodigoVendaServico, CodigoCliente, ApelidoCliente, cdate(DataRegistoDiario), ValorVendaServico,"
        StrSql02 = "Username, ValorCliente, ValorCaixa, ValorBanco"
        StrSql03 = StrSql01 & StrSql02

        Dim StrCmd_Venda As String

        Dim FiltroINADIMPLENTES As String
        If Username50 = "Todos" Then
            FiltroINADIMPLENTES = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            FiltroINADIMPLENTES = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND Username = ?"
            Kmd_Venda.Parameters.AddWithValue("@Username", Username50)
        End If

        StrCmd_Venda = "SELECT " & StrSql03 & " FROM tb07VendasServicos WHERE " & FiltroINADIMPLENTES & ""

        Dim SomaTotalDespesa As Double = 0.0

        Dim _LISTA = New List(Of PrServicoAllUsersDetalhadoRELATORIO01)

        With Kmd_Venda
            .CommandText = StrCmd_Venda
            .CommandType = CommandType.Text
            .Connection = Kon_Venda
            MyRegistosVenda = .ExecuteReader
            Dim contador As Integer = 0
            Do While MyRegistosVenda.Read

                Dim VendaTabela = New PrServicoAllUsersDetalhadoRELATORIO01

                contador += 1
                ' The counter starts at 1 for the first record read and is passed to the converter
                ' with 3 as the length argument.
                VendaTabela.Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 3)
                VendaTabela.CodigoVendaServico = MyRegistosVenda.GetString(0)

                Dim CodCliente As String = MyRegistosVenda.GetString(1)
                Dim NomeCliente As String = MyRegistosVenda.GetString(2)

                VendaTabela.Codigo_Cliente = CodCliente
                VendaTabela.ValorTotalDoServico = MyRegistosVenda.GetDouble(4)
                ' Column 3 is the CDATE of DataRegistoDiario, and assigning it to the String
                ' property converts it to text.
                VendaTabela.DATA = MyRegistosVenda.GetDateTime(3)
                VendaTabela.Username = MyRegistosVenda.GetString(5)
                ' Column 6 is ValorCliente, which is stored as the amount to be paid later.
                VendaTabela.Valor_a_pagar_a_Prazo = MyRegistosVenda.GetDouble(6)
                VendaTabela.Valor_Pago_na_Caixa = MyRegistosVenda.GetDouble(7)
                VendaTabela.Valor_Pago_no_Banco = MyRegistosVenda.GetDouble(8)
                ' TOTAL_GERAL is a running total, so only the last row holds the sum of all rows.
                ' For example, sales of 100 and 250 give 100 on the first row and 350 on the
                ' second.
                SomaTotalDespesa += VendaTabela.ValorTotalDoServico

                VendaTabela.TOTAL_GERAL = SomaTotalDespesa
                VendaTabela.Nome_Cliente = NomeCliente

                VendaTabela.NOME_DO_RESPONSAVEL = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
                VendaTabela.NomeEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
                VendaTabela.Periodo = Data_Inicio50 & "/" & Data_Fim50
                VendaTabela.Nome_Funcionario_Atendente = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
                VendaTabela.TITULO_DO_RELATORIO = "HISTÓRICO DE VENDAS"
                Dim DiaActual As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MesActual As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
                ' Now is read again for every row, so the day and month are each passed to the
                ' converter with length 2 before being joined with Sede.
                VendaTabela.DATA_ASSINATURA = NAVEGANDO.NÓS_SOMOS.Sede & ", AOS " & DiaActual & " DE " & MesActual & " DE " & Now.Year

                _LISTA.Add(VendaTabela)
            Loop
        End With

        Kon_Venda.Close()

        Return _LISTA
    End Function

End Class
