' Builds one SELECT over confirmed rows dated within an inclusive range, with an optional Username
' condition, and folds each row's seven money columns into running sums. Only the connection
' string passes from the calling instance to the new one, so the caller's own totals are never
' written. Everything after Open, from composing the SQL to the last Read, sits inside one Try.
' Its Finally closes the reader, if one was created, and then the connection. The with-IVA and net
' totals are computed from the finished sums after the loop, not per row.
Imports System.Data.OleDb
Imports System.Management


''' <summary>
''' Totals confirmed service sales in a date range, read from tb011VendasServicos, for a single
''' user or for everyone. It returns a new instance filled with the sums.
''' </summary>
Public Class VendaServicosMecanicoDoUsuarioREAL

    ''' <summary>
    ''' Filled only on the returned instance: the bank, till and credit totals come from the
    ''' ValorBanco, ValorCaixa and ValorCliente columns, summed over all matching rows.
    ''' </summary>
    Property Valor_Pago_no_Banco1 As Double
    Property Valor_pago_na_Caxa1 As Double
    Property Valor_a_pagar_a_Prazo1 As Double
    Property Valor_da_Venda_com_IVA As Double
    Property Valor_da_Venda_sem_IVA As Double
    Property Valor_das_Pecas As Double
    Property Valor_da_mao_de_Obra As Double
    Property Valor_do_IVA As Double
    Property Valor_do_Desconto As Double
    Property Valor_Liquido As Double


    ''' <summary>
    ''' Passed to the result object, so that object can issue the same query again.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    ''' <summary>
    ''' Both dates are inclusive bounds on CDATE(DataRegistoDiario); a start later than the end
    ''' matches no rows and returns all-zero totals.
    ''' </summary>
    Public Function BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As VendaServicosMecanicoDoUsuarioREAL

        'ABR A CONEXAO
        Dim Conexao As New OleDbConnection
        Dim cmd As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        ' Declared before the Try so the Finally can test it; it stays Nothing if anything throws
        ' before ExecuteReader returns.
        Dim Leitor3 As OleDbDataReader = Nothing
        Conexao.Open()
        Try

        'Verifica se eh para filtrar so uma pessoa ou se eh todos os usuarios
        Dim Usuario As String
        If Username50 = "Todos" Then
            Usuario = "CDATE(DataRegistoDiario) " &
                                  "BETWEEN CDATE('" & Data_Inicio50 & "') " &
                                  "AND CDATE('" & Data_Fim50 & "')"
        Else
            ' OleDb fills ? by position, and this is the only placeholder, so the one parameter
            ' added below lines up with it. The dates, by contrast, are spliced in as text and
            ' reparsed by CDATE.
            Usuario = "CDATE(DataRegistoDiario) " &
                                  "BETWEEN CDATE('" & Data_Inicio50 & "') " &
                                  "AND CDATE('" & Data_Fim50 & "') AND " &
                                  "Username = ?"
            cmd.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        'MOnta o comando e muda de acordo com a data que eu coloque
        Dim Campos_a_consultar As String
        Campos_a_consultar = "ValorVenda, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, ImpostoDeConsumo, MaoDeObra"

        'Vai ler apeas os usuario que foram senha com senha
        Dim Condicao As String
        ' Rows need Confirmada = True and an EstadoDoDocumento that is neither 'A' nor 'Sim', on
        ' top of the date and optional user condition.
        Condicao = " WHERE Confirmada = True and EstadoDoDocumento <> 'A' and EstadoDoDocumento <> 'Sim' and " & Usuario & ""

        Dim NomeDaTabelaConsultada As String
        NomeDaTabelaConsultada = "tb011VendasServicos"

        Dim comando As String
        comando = "SELECT " & Campos_a_consultar & " FROM " & NomeDaTabelaConsultada & "" & Condicao & ""


        cmd.CommandText = comando
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = Conexao
        Leitor3 = cmd.ExecuteReader


        Dim ValorMAO_DE_OBRAA As Double
        Dim ValorNoCaixa As Double
        Dim ValorNoBaco As Double
        Dim ValorAreceber As Double

        Dim DescontoDosServicos As Double
        Dim VAlorDaTaxaDeConsumo As Double


        Dim ValorVenda_SEM_IVA As Double

        Dim ValorVenda As Double

        Dim VALOR_DAS_PECAS1 As Double

        ' These locals have the same names as the class properties and so hide them. The sums
        ' build up here and reach the result only through the assignments after the loop.
        Dim Valor_da_mao_de_Obra As Double
        Dim Valor_pago_na_Caxa1 As Double
        Dim Valor_Pago_no_Banco1 As Double
        Dim Valor_a_pagar_a_Prazo1 As Double
        Dim Valor_do_Desconto As Double
        Dim Valor_da_Venda_sem_IVA As Double
        Dim Valor_do_IVA As Double
        Dim Valor_das_Pecas As Double
        Dim Valor_da_Venda_com_IVA As Double
        Dim Valor_Liquido As Double

        Valor_da_mao_de_Obra = 0
        Valor_pago_na_Caxa1 = 0
        Valor_Pago_no_Banco1 = 0
        Valor_a_pagar_a_Prazo1 = 0
        Valor_do_Desconto = 0
        Valor_da_Venda_sem_IVA = 0
        Valor_do_IVA = 0
        Valor_das_Pecas = 0
        Valor_da_Venda_com_IVA = 0
        Valor_Liquido = 0

        'cria o objecto que vai me ajudar a retonra varios produtos.



        Dim MinhasVendas As New VendaServicosMecanicoDoUsuarioREAL(String_de_conexao_local80)

        Dim IDD As Integer : IDD = 0


        While Leitor3.Read 'Enquanto houver linas a ler


            ' The ordinals follow Campos_a_consultar. A NULL or non-Double value in any column
            ' makes GetDouble throw, and the Finally still closes the reader and the connection.
            ValorVenda = Leitor3.GetDouble(0)
            ValorAreceber = Leitor3.GetDouble(1)
            ValorNoCaixa = Leitor3.GetDouble(2)
            ValorNoBaco = Leitor3.GetDouble(3)
            DescontoDosServicos = Leitor3.GetDouble(4)  'Se este servico nao for igual produtos na tb011 e superior o valor e dao ZERO
            VAlorDaTaxaDeConsumo = Leitor3.GetDouble(5)
            ValorMAO_DE_OBRAA = Leitor3.GetDouble(6)

            ValorVenda_SEM_IVA = ValorVenda
            ' The per-row parts value is the sale value minus labour, e.g. 2000 − 450 = 1550; a
            ' row whose labour exceeds its sale value contributes a negative amount.
            VALOR_DAS_PECAS1 = ValorVenda_SEM_IVA - ValorMAO_DE_OBRAA

            Valor_da_Venda_sem_IVA = Valor_da_Venda_sem_IVA + ValorVenda_SEM_IVA
            Valor_da_mao_de_Obra = Valor_da_mao_de_Obra + ValorMAO_DE_OBRAA
            Valor_pago_na_Caxa1 = Valor_pago_na_Caxa1 + ValorNoCaixa
            Valor_Pago_no_Banco1 = Valor_Pago_no_Banco1 + ValorNoBaco
            Valor_a_pagar_a_Prazo1 = Valor_a_pagar_a_Prazo1 + ValorAreceber
            Valor_do_IVA = Valor_do_IVA + VAlorDaTaxaDeConsumo
            Valor_do_Desconto = Valor_do_Desconto + DescontoDosServicos
            Valor_das_Pecas = Valor_das_Pecas + VALOR_DAS_PECAS1

        End While
        MinhasVendas.Valor_das_Pecas = Valor_das_Pecas
        MinhasVendas.Valor_da_mao_de_Obra = Valor_da_mao_de_Obra
        MinhasVendas.Valor_da_Venda_sem_IVA = Valor_da_Venda_sem_IVA
        MinhasVendas.Valor_do_IVA = Valor_do_IVA
        MinhasVendas.Valor_da_Venda_com_IVA = MinhasVendas.Valor_da_Venda_sem_IVA + MinhasVendas.Valor_do_IVA
        MinhasVendas.Valor_do_Desconto = Valor_do_Desconto
        ' Computed on the sums: rows of sale/tax/discount 2000/260/100 and 500/65/0 give 2825 with
        ' IVA and 2725 net.
        MinhasVendas.Valor_Liquido = MinhasVendas.Valor_da_Venda_com_IVA - MinhasVendas.Valor_do_Desconto
        MinhasVendas.Valor_pago_na_Caxa1 = Valor_pago_na_Caxa1
        MinhasVendas.Valor_Pago_no_Banco1 = Valor_Pago_no_Banco1
        MinhasVendas.Valor_a_pagar_a_Prazo1 = Valor_a_pagar_a_Prazo1

        ' Returned before the Finally runs, so a caller gets either a fully filled object or the
        ' exception, never a partial result.
        Return MinhasVendas
        Finally
            If Leitor3 IsNot Nothing Then Leitor3.Close()
            Conexao.Close()
        End Try

    End Function

End Class
