' Loads every sale of one client that still has an unpaid balance from tb03VendasMercadoria and
' turns each row into a Venda object. The connection string passed to the constructor is kept and
' reused twice: to open the query's connection and to build each Venda. The only function opens
' its own connection, reads the rows by column position, works out the change and the amount in
' words, and closes the reader and the connection in its Finally block.
Imports System.Data.OleDb
Imports System.Management
Imports Torvalor.ObjectosDeNegocios
Public Class VendaParaRecibo
    ''' <summary>
    ''' Set only by the constructor; both the query connection and every Venda built from the rows
    ''' use it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    Function LISTA_DE_VENDAS_EM_KILAPI_DESTE_CAMARADA(Codigo_Cliente50 As String) As List(Of Venda)
        Dim liga As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        liga.ConnectionString = Me.String_de_conexao_local80
        ' The connection is opened before the Try, so if opening fails the Finally never runs and
        ' there is nothing to close.
        liga.Open()
        Dim leitor As OleDbDataReader = Nothing
        Try
        ' Every piece but the last ends with a comma, so joining them gives a valid column list;
        ' the order of the columns fixes the indexes read below.
        Dim Campos1 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Dim Campos2 As String = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"

        Dim Campos3 As String = "ValorBanco, DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, AnoEconomico,"

        Dim Campos4 As String = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"

        Dim Campos5 As String = "Hora,Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Dim Campos6 As String = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        Dim Campos7 As String = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Dim Campos8 As String = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria"

        Dim Campos As String = Campos1 + Campos2 + Campos3 + Campos4 + Campos5 + Campos6 + Campos7 + Campos8
        ' OleDb matches ? placeholders by position, and there is only one. The balance test keeps
        ' only sales that are not fully paid.
        Dim condicao As String = " WHERE CodigoCliente = ? and ValorAindaNaoLiquidado > 0"
        Dim Clausula As String = "SELECT " + Campos + " FROM " + "tb03VendasMercadoria" + condicao + ""
        Comando.CommandText = Clausula
        ' A Nothing client code is sent as an empty string, so it only matches rows whose
        ' CodigoCliente is empty.
        Comando.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))
        Comando.CommandType = Data.CommandType.Text
        Comando.Connection = liga
        leitor = Comando.ExecuteReader
        Dim lista As New List(Of Venda)
        Do While leitor.Read

            Dim venda_em_Kilapi As New Venda(Me.String_de_conexao_local80)
            ' Every sale in the list gets the same Numero_venda of 1.
            venda_em_Kilapi.Numero_venda = 1
            venda_em_Kilapi.Codigo_Venda = leitor(0)
            venda_em_Kilapi.Codigo_Cliente = leitor(1)
            venda_em_Kilapi.Nome_Cliente = leitor(2)
            venda_em_Kilapi.Valor_Total_Com_imposto = leitor(3)
            venda_em_Kilapi.ValorTributavel = leitor(4)
            venda_em_Kilapi.DataVenda = leitor(5)
            venda_em_Kilapi.Prazo_em_dias = leitor(6)
            venda_em_Kilapi.Username = leitor(7)
            venda_em_Kilapi.Valor_a_prazo = leitor(8)
            venda_em_Kilapi.Valor_a_caixa = leitor(9)
            venda_em_Kilapi.Valor_a_banco = leitor(10)
            venda_em_Kilapi.Valor_Desconto_Comercial = leitor(11)
            venda_em_Kilapi.Valor_Desconto_Financeiro = leitor(12)
            ' Values are read by index, not by name. Column 13 is ValorLiquidoEntregue and column
            ' 14 is AnoEconomico, so the two lines are written in swapped order on purpose.
            venda_em_Kilapi.AnoEconomico = leitor(14)
            venda_em_Kilapi.Valor_Entregue = leitor(13)
            venda_em_Kilapi.Taxa_de_Juros = leitor(15)
            venda_em_Kilapi.Numero_de_prestacoes = leitor(16)
            venda_em_Kilapi.Foi_Confirmada = leitor(17)
            venda_em_Kilapi.CMV = leitor(18)
            venda_em_Kilapi.Valor_Total_IVA = leitor(19)
            venda_em_Kilapi.Hora_Venda = leitor(20)
            venda_em_Kilapi.Minuto_Venda = leitor(21)
            venda_em_Kilapi.Estado_do_documento = leitor(22)
            venda_em_Kilapi.Lancado_na_tesouraria = leitor(23)
            venda_em_Kilapi.Lancado_na_Contabilidade = leitor(24)
            venda_em_Kilapi.Codigo_Encomenda = leitor(25)
            venda_em_Kilapi.Valor_adiantado = leitor(26)
            venda_em_Kilapi.DataUltimaModificacao = leitor(27)
            venda_em_Kilapi.Motivo_da_modificacao = leitor(28)
            venda_em_Kilapi.UsernameUltimaModificacao = leitor(29)
            venda_em_Kilapi.Codigo_de_barras = leitor(30)
            venda_em_Kilapi.segundo = leitor(31)
            venda_em_Kilapi.Tipo_de_documento = leitor(32)
            venda_em_Kilapi.Valor_Residual = leitor(33)
            venda_em_Kilapi.NifDoCliente = leitor(34)
            venda_em_Kilapi.TelefoneDoCliente = leitor(35)
            venda_em_Kilapi.NumeroDaFacturaAGT = leitor(36)
            venda_em_Kilapi.Data_de_entrega_da_mercadoria = leitor(37)

            ' Valor_Liquido is not read in this loop, so the change uses whatever value the Venda
            ' already holds. For example, 1000 handed over against 850 gives 150.
            venda_em_Kilapi.Valor_Troco = venda_em_Kilapi.Valor_Entregue - venda_em_Kilapi.Valor_Liquido

            Dim troco As New Torvalor.NumeroPorExtenso
            ' The amount in words comes from Valor_Total_Com_imposto (ValorVenda), not from the
            ' change or the net value.
            venda_em_Kilapi.Valor_Liquido_Extenso = troco.CONVERTER_PARA_EXTENSO_AOA(venda_em_Kilapi.Valor_Total_Com_imposto)


            lista.Add(venda_em_Kilapi)
        Loop
        ' If no rows match, an empty list is returned, not Nothing.
        Return lista
        Finally
            ' leitor stays Nothing if ExecuteReader threw, so this check stops a second exception
            ' from being raised while cleaning up.
            If leitor IsNot Nothing Then leitor.Close()
            liga.Close()
        End Try
    End Function
End Class
