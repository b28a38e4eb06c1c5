' Totals one sale's line items from one of two detail tables, chosen once in the constructor by
' the proforma flag. TOTALIZAR_TUDO1 is the entry point: it passes the same sale code to
' TOTALIZAR_PECAS, TOTALIZAR_SERVICOS and BUSCA_VALOR_da_mao_de_obra1, then adds their results
' into a new ServicoTOTALIZADOR. Each TOTALIZAR method opens its own connection from the stored
' connection string, runs a parameterised SELECT against the chosen table and sums a per-row
' amount. Apart from the connection string and the table name, no state is kept between calls.
Imports System.Data.OleDb
Public Class VendaServicoPRODUTIZADOPROF23
    Property ValorPecas As Double
    Property ValorServicos As Double
    Property ValorMaoDeObra As Double
    Property Total_a_pagar As Double
    ''' <summary>
    ''' Set only by the constructor; each query opens a fresh OleDbConnection with this string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Concatenated straight into both SELECT statements, so the table queried is whatever this
    ''' holds when a TOTALIZAR method runs; since it is public, a later assignment redirects both
    ''' queries.
    ''' </summary>
    Property NomeDaTabela23 As String
    Property EhProforma23 As Boolean

    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal EhProForma50 As Boolean)
        'Construtor que saoe o custo do item a venda.
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50
        ' True picks the proforma detail table and False the regular one; both TOTALIZAR methods
        ' read whichever table is chosen here.
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011DetalheMateriaisUsadosProf"
        Else
            NomeDaTabela23 = "tb011DetalheMateriaisUsados"
        End If
    End Sub
    ''' <summary>
    ''' Each part comes from a separate call, so the sale code is queried twice plus the labour
    ''' lookup; any exception from those calls propagates and no result object is built.
    ''' </summary>
    Public Function TOTALIZAR_TUDO1(ByVal Codigo_da_Venda_Proforma50 As String) As ServicoTOTALIZADOR
        Dim ValorPeca As Double
        Dim ValorServo As Double
        Dim ValorMo As Double 'Valor da Mao de obra
        Dim ValorDesconto As Double
        'DEVOK OS CALCULOS a aqui, Antes de retornar os dados
        ValorPeca = TOTALIZAR_PECAS(Codigo_da_Venda_Proforma50)
        ValorServo = TOTALIZAR_SERVICOS(Codigo_da_Venda_Proforma50)
        ValorMo = BUSCA_VALOR_da_mao_de_obra1(Codigo_da_Venda_Proforma50)
        ValorDesconto = 0

        Dim Servicos As New ServicoTOTALIZADOR
        Servicos.ValorPecas = ValorPeca
        Servicos.ValorServicos = ValorServo
        Servicos.ValorMaoDeObra = ValorMo
        ' Adds the properties just set rather than the locals; with ValorDesconto fixed at 0 the
        ' subtraction changes nothing, e.g. 500 + 300 + 200 − 0 = 1000.
        Servicos.Total_a_pagar = Servicos.ValorPecas + Servicos.ValorServicos + Servicos.ValorMaoDeObra - ValorDesconto
        Return Servicos
    End Function
    ''' <summary>
    ''' Returns a fixed constant whatever sale code is passed; the argument is not read.
    ''' </summary>
    Public Function BUSCA_VALOR_da_mao_de_obra1(ByVal Codigo_Venda_Proforma50 As String) As Double
        Return 7777
    End Function
    Public Function TOTALIZAR_PECAS(ByVal Codigo_da_Venda50 As String) As Double


        'ABR A CONEXAO
        Using Conexao As New OleDbConnection
        Dim cmd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Campos_a_consultar As String
        Campos_a_consultar = "PrecoUnitario, Quantidade, DescontoUnitario"

        Dim Condicao As String
        Condicao = " WHERE CodigoVendaServico = ?"
        ' OleDb binds ? placeholders by position, so the parameter name is only a label; a Nothing
        ' code is swapped for an empty string so the parameter always carries a string.
        cmd.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))

        Dim NomeDaTabelaConsultada As String
        NomeDaTabelaConsultada = NomeDaTabela23

        Dim comando As String
        comando = "SELECT " & Campos_a_consultar & " FROM " & NomeDaTabelaConsultada & "" & Condicao & ""


        cmd.CommandText = comando
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = Conexao
        Dim Leitor2 As OleDbDataReader
        Leitor2 = cmd.ExecuteReader
        'incia um contaodo
        Dim Tot_das_vendas50 As Double : Tot_das_vendas50 = 0
        Dim Quant50 As Integer
        Dim PrecoUnit50 As Double
        Dim TotalParaCada50 As Double
        Dim Preco_Sem_desconto50 As Double
        Dim Descontos As Double
        While Leitor2.Read 'Enquanto houver linas a ler

            ' The typed getters need the columns to hold Double, Int32 and Double in that order; a
            ' NULL in any of them makes the call throw and the whole total fails.
            PrecoUnit50 = Leitor2.GetDouble(0)
            Quant50 = Leitor2.GetInt32(1)
            Descontos = Leitor2.GetDouble(2)

            ' Each row adds (PrecoUnitario − DescontoUnitario) × Quantidade: price 120, discount
            ' 20 and quantity 3 add 300. With no matching rows the loop never runs and 0 is
            ' returned.
            Preco_Sem_desconto50 = PrecoUnit50 - Descontos
            TotalParaCada50 = Preco_Sem_desconto50 * Quant50
            Tot_das_vendas50 = Tot_das_vendas50 + TotalParaCada50

        End While
        Conexao.Close()
        Return Tot_das_vendas50
        End Using

    End Function
    ''' <summary>
    ''' Uses the same table and WHERE filter as TOTALIZAR_PECAS but reads four columns; the tax and
    ''' discount columns must also be non-NULL Doubles for the getters below.
    ''' </summary>
    Public Function TOTALIZAR_SERVICOS(ByVal Codigo_da_Venda50 As String) As Double
        'ABR A CONEXAO
        Using Conexao As New OleDbConnection
        Dim cmd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Campos_a_consultar As String
        Campos_a_consultar = "PrecoUnitario, Quantidade, TaxaDoImpostoDeConsumo, DescontoComercial"

        Dim Condicao As String
        Condicao = " WHERE CodigoVendaServico = ?"
        cmd.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))

        Dim NomeDaTabelaConsultada As String
        NomeDaTabelaConsultada = NomeDaTabela23

        Dim comando As String
        comando = "SELECT " & Campos_a_consultar & " FROM " & NomeDaTabelaConsultada & "" & Condicao & ""


        cmd.CommandText = comando
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = Conexao
        Dim Leitor3 As OleDbDataReader
        Leitor3 = cmd.ExecuteReader
        'incia um contaodo
        Dim Tot_das_vendas50 As Double : Tot_das_vendas50 = 0
        Dim Quant50 As Integer
        Dim PrecoUnit50 As Double
        Dim TotalParaCada50 As Double
        Dim Preco_Sem_desconto50 As Double
        Dim Preco_Com_desconto50 As Double
        Dim Taxa_de_Consumo_do_Servico As Double
        Dim PrecoDAvendaSemDesconto30 As Double
        Dim Desconto50 As Double
        While Leitor3.Read 'Enquanto houver linas a ler

            PrecoUnit50 = Leitor3.GetDouble(0)
            Quant50 = Leitor3.GetInt32(1)
            Taxa_de_Consumo_do_Servico = Leitor3.GetDouble(2)
            Desconto50 = Leitor3.GetDouble(3)
            TotalParaCada50 = Desconto50 * Quant50
            Preco_Sem_desconto50 = PrecoUnit50 - Desconto50 'O preco de venda sem Desconto30
            Preco_Com_desconto50 = (Preco_Sem_desconto50 + (Preco_Sem_desconto50 * (Taxa_de_Consumo_do_Servico / 100.0)))
            ' Only PrecoUnitario minus DescontoComercial, times Quantidade, reaches the running
            ' sum: price 50, discount 5 and quantity 4 add 180.
            PrecoDAvendaSemDesconto30 = Preco_Sem_desconto50 * Quant50
            Tot_das_vendas50 = Tot_das_vendas50 + PrecoDAvendaSemDesconto30
        End While
        Conexao.Close()
        Return Tot_das_vendas50
        End Using
    End Function
End Class
