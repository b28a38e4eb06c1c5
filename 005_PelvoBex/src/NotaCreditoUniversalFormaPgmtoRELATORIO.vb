' Builds the payment-method rows of a credit-note report from one counter-sale.
' LISTAR_TODOS_KILAPI_DADOS reads the FormasDePagamento text of that sale from
' tb03ContraVendasMercadoria. It parses the text with
' Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA and maps each parsed entry to a numbered row
' with its amount, formatted amount text and a shared narration. When the sale code is "0", empty
' or "VAZIO", it returns the rows built by LISTAR_TODOS_KILAPI_DADOS_TESTE instead, which runs the
' same parse-and-map steps on a fixed inline payment string.
Imports Torvalor.Converter

Public Class NotaCreditoUniversalFormaPgmtoRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoFormaPgmto As String
    Public Property DesignacaoForma As String
    Public Property ValorPago As Double
    Public Property NarracaoDaForma As String
    Public Property ValorPagoTexto As String


    ''' <summary>
    ''' Returns an empty list, not sample data, when no row matches the code or its column is NULL;
    ''' the Using blocks dispose the reader and connection on that early return.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)

        ' And evaluates all three tests; the "VAZIO" check ignores letter case, so "vazio" also
        ' takes the sample branch.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim ModoPgmto As String
            Using Conexao As New OleDb.OleDbConnection, Comando As New OleDb.OleDbCommand
            Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao.Open()

            'Iniciando Importação

            Dim criterio1 As String = " WHeRE CodigoContraVenda = ?"

            Dim InstruçãoDetalheMovimento As String = "SELECT FormasDePagamento FROM tb03ContraVendasMercadoria" & criterio1 & ""

            Comando.CommandText = InstruçãoDetalheMovimento
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            ' OleDb binds ? placeholders by position, so the parameter name is not used for
            ' matching; only the order of additions counts.
            Comando.Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)

            Using LeitorDetalheMovimento As OleDb.OleDbDataReader = Comando.ExecuteReader

            ' Only the first matching row is read, so if several rows share the code, the rest are
            ' ignored.
            If Not LeitorDetalheMovimento.Read() OrElse LeitorDetalheMovimento.IsDBNull(0) Then
                Return New List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)
            End If

            ModoPgmto = LeitorDetalheMovimento.GetString(0)
            End Using

            Conexao.Close()
            End Using

            ' The empty list created here is replaced by the list the converter returns.
            Dim ModoPgmtoUm As New List(Of Lanrobex.ModoPgmtoConverter)

            ModoPgmtoUm = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(ModoPgmto)

            Dim Narração As String = "Através dos seguintes meios de pagamento:"

            Dim ListaUniversalFPgmtoUni As New List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)

            Dim Order As Integer = 0

            ' Order counts from 1, so with two parsed entries the rows get NumeroOrdem "1" and
            ' "2"; the Integer is converted to the String property.
            For Each Forma In ModoPgmtoUm

                Order += 1

                Dim FormaPagamentoUni As New NotaCreditoUniversalFormaPgmtoRELATORIO

                FormaPagamentoUni.NumeroOrdem = Order
                FormaPagamentoUni.CodigoFormaPgmto = Forma.CodigoAGT
                FormaPagamentoUni.DesignacaoForma = Forma.Designacao
                FormaPagamentoUni.ValorPago = Forma.Valor
                ' The currency nickname comes from shared state; this path passes False as the
                ' second argument where the sample path passes True, so the two can format the
                ' same amount differently.
                FormaPagamentoUni.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Forma.Valor, False, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda, 4)
                ' Every row carries the same narration text.
                FormaPagamentoUni.NarracaoDaForma = Narração

                ListaUniversalFPgmtoUni.Add(FormaPagamentoUni)

            Next

            Return ListaUniversalFPgmtoUni


        Else

            Dim ListaUniversalFPgmtoUni As New List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)
            ListaUniversalFPgmtoUni = NotaCreditoUniversalFormaPgmtoRELATORIO.LISTAR_TODOS_KILAPI_DADOS_TESTE

            Return ListaUniversalFPgmtoUni

        End If
    End Function

    ''' <summary>
    ''' Needs no database: it always feeds the same two-entry string through the same converter and
    ''' mapping as the real path.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS_TESTE() As List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)

        Dim ValorDoNumerário As Double = 9000
        Dim ValorDoCartão As Double = 3430

        ' Concatenating a Double with & uses the current culture, but 9000 and 3430 have no
        ' fraction, so they appear as "9000" and "3430" with no decimal separator.
        Dim ModoPgmto As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>" &
                            ValorDoNumerário & "</Valor></Forma><Forma><Codigo>CD</Codigo><Nome>Cartão de Débito</Nome><Valor>" & ValorDoCartão & "</Valor></Forma></FormasdePagamento>"

        Dim ModoPgmtoUm As New List(Of Lanrobex.ModoPgmtoConverter)

        ModoPgmtoUm = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(ModoPgmto)

        Dim Narração As String = "Através dos seguintes meios de pagamento:"

        Dim ListaUniversalFPgmtoUni As New List(Of NotaCreditoUniversalFormaPgmtoRELATORIO)

        Dim Order As Integer = 0

        For Each Forma In ModoPgmtoUm

            Order += 1

            Dim FormaPagamentoUni As New NotaCreditoUniversalFormaPgmtoRELATORIO

            FormaPagamentoUni.NumeroOrdem = Order
            FormaPagamentoUni.CodigoFormaPgmto = Forma.CodigoAGT
            FormaPagamentoUni.DesignacaoForma = Forma.Designacao
            FormaPagamentoUni.ValorPago = Forma.Valor
            FormaPagamentoUni.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Forma.Valor, True, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda, 4)
            FormaPagamentoUni.NarracaoDaForma = Narração

            ListaUniversalFPgmtoUni.Add(FormaPagamentoUni)

        Next

        Return ListaUniversalFPgmtoUni

    End Function

End Class
