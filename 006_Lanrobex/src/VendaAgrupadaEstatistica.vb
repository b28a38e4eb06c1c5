''' <summary>
''' Computes, once at construction, counts and money totals over the non-annulled documents of one
''' activity type for one individual cash desk. The constructor picks a table from the activity id,
''' runs one parameterised query, accumulates the counts and sums row by row, and then copies them
''' into the public properties. The properties are a snapshot taken when New ran. A database error
''' escapes the constructor.
''' </summary>
Public Class VendaAgrupadaESTATISTICA

    Public Property NumeroDeVendasLancadas As Integer
    Public Property NumeroDeVendasNaoLancadas As Integer
    Public Property NumeroDeVendas As Integer
    Public Property PercentagemLancada As Double
    Public Property PercentagemNaoLancada As Double

    Public Property TotalFacturacao As Double
    Public Property TotalPagoNaCaixa As Double
    Public Property TotalPagoNoBanco As Double

    Public Property TotalPagoAPrazo As Double


    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String, Codigo_Caixa50 As String, Id_Actividade_Vnda_ou_PS50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

        Dim Actividade_Vnda_ou_PS As String = ""
        Dim CampoASeleccionar As String = ""
        Dim CampoASeleccionar2 As String = ""
        Dim FiltroDeSeleccao As String = ""
        Dim OrdemDeSeleccao As String = ""
        Dim ListaDeCampos As String = ""
        Dim TabelaAPesquisar As String = ""
        Dim ListaDeValores As String = ""

        Actividade_Vnda_ou_PS = Id_Actividade_Vnda_ou_PS50

        ' The activity id is compared case-insensitively with the four ids, and each branch picks
        ' a table. The first selected column is the net value: sale value plus consumption tax
        ' minus financial discount, or, for payment receipts, receipt value minus discount.
        If UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Venda) Then

            TabelaAPesquisar = "tb03VendasMercadoria"
            CampoASeleccionar = "CodigoVenda"
            CampoASeleccionar2 = "ValorVenda+ImpostoDeConsumo-DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_PS) Then

            TabelaAPesquisar = "tb011VendasServicos"
            CampoASeleccionar = "CodigoVendaServico"
            CampoASeleccionar2 = "ValorVenda+ImpostoDeConsumo-DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Encomenda) Then

            TabelaAPesquisar = "tb03Encomendas"
            CampoASeleccionar = "CodigoEncomenda"
            CampoASeleccionar2 = "ValorVenda+ImpostoDeConsumo-DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria"

        ElseIf UCase(Actividade_Vnda_ou_PS) = UCase(Id_Actividade_Pagamento) Then

            TabelaAPesquisar = "tb100RecibosDePagamento"
            CampoASeleccionar = "CodigoRecibo"
            CampoASeleccionar2 = "ValorRecibo-DescontoFinanceiro, ValorCaixa, ValorBanco, ValorCliente, EstadoDoDocumento, LancadaNaTesouraria"

        End If

        Dim conn As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim QueryString As String

        conn.ConnectionString = String_de_conexao_local80
        ' Open is called before the Try, so if it fails the Finally never runs and the exception
        ' leaves New directly.
        conn.Open()

        ListaDeCampos = CampoASeleccionar2
        ListaDeValores = ""
        ' 'A' marks annulled documents, which are left out of every count and total.
        FiltroDeSeleccao = "EstadoDoDocumento <> 'A' and CodigoCaixaIndividual = ?"
        OrdemDeSeleccao = ""

        QueryString = "SELECT " & ListaDeCampos & " FROM " & TabelaAPesquisar & " WHERE " & FiltroDeSeleccao & ""

        comando.CommandText = QueryString
        comando.CommandType = CommandType.Text
        comando.Connection = conn
        ' OleDb binds the ? by position, not by name. A Nothing desk code is sent as an empty
        ' string.
        comando.Parameters.AddWithValue("@CodigoCaixaIndividual", If(Codigo_Caixa50, ""))

        Dim resultadoDaconsulta As OleDb.OleDbDataReader = Nothing
        Dim contador_de_registos As Double = 0
        Dim contadorDeVendasLancadas As Double = 0
        Dim contadorDeVendasNaoLancadas As Double = 0

        Dim Total_Facturado As Double = 0
        Dim total_pago_caixa As Double = 0
        Dim total_pago_banco As Double = 0
        Dim ValorDobDoc As Double = 0

        Dim TotalPagoAPrazo As Double = 0
        Try
        resultadoDaconsulta = comando.ExecuteReader

        While resultadoDaconsulta.Read()

            Dim EstadoDoDocumento, Documento_actual As String
            Dim DocumentoActiva As Boolean 'Indica se o documento anulado
            Dim LancadaNaTesouraria As Boolean

            Dim HavendaValorCaixa As Double
            Dim HavendaValorBanco As Double
            Dim HavendaValorCliente As Double
            Dim HavendaValorTotal As Double

            ' Columns are read by position, so this order must match CampoASeleccionar2: value,
            ' cash, bank, client, status, treasury flag.
            HavendaValorTotal = resultadoDaconsulta(0)
            HavendaValorCaixa = resultadoDaconsulta(1)
            HavendaValorBanco = resultadoDaconsulta(2)
            HavendaValorCliente = resultadoDaconsulta(3)

            EstadoDoDocumento = resultadoDaconsulta(4)
            LancadaNaTesouraria = resultadoDaconsulta(5)
            DocumentoActiva = UCase(EstadoDoDocumento) = "A"

            contador_de_registos += 1

            ' Each row lands in exactly one counter, so the launched and not-launched counts
            ' always add up to NumeroDeVendas.
            If LancadaNaTesouraria Then contadorDeVendasLancadas += 1 Else contadorDeVendasNaoLancadas += 1

            ValorDobDoc += HavendaValorTotal

            total_pago_caixa += HavendaValorCaixa
            total_pago_banco += HavendaValorBanco
            TotalPagoAPrazo += HavendaValorCliente

        End While

        Finally
            ' The reader is closed before the connection, and both are closed whether the loop
            ' finishes or throws.
            If resultadoDaconsulta IsNot Nothing Then resultadoDaconsulta.Close()
            conn.Close()
        End Try


        TotalFacturacao = ValorDobDoc
        TotalPagoNaCaixa = total_pago_caixa
        TotalPagoNoBanco = total_pago_banco

        Me.TotalPagoAPrazo = TotalPagoAPrazo

        NumeroDeVendas = contador_de_registos
        NumeroDeVendasLancadas = contadorDeVendasLancadas
        NumeroDeVendasNaoLancadas = contadorDeVendasNaoLancadas


        If NumeroDeVendas > 0 Then
            ' This is a fraction from 0 to 1 rounded to one decimal, not a 0–100 value: 2 launched
            ' of 3 gives 0.666…, which is formatted as 0.7 and converted back to Double.
            PercentagemLancada = FormatNumber(NumeroDeVendasLancadas / NumeroDeVendas, 1)
            PercentagemNaoLancada = FormatNumber(NumeroDeVendasNaoLancadas / NumeroDeVendas, 1)
        Else
            ' With no rows the division would be 0/0, so both values are set to zero instead.
            PercentagemLancada = 0
            PercentagemNaoLancada = 0
        End If


    End Sub

End Class
