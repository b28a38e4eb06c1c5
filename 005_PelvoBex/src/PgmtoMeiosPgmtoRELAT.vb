Imports System.Data.OleDb
''' <summary>
''' One means of payment of a receipt (FrtReciboBig, FrtReciboShort): the payment text stored on
''' the receipt split into its methods, each amount in the receipt's currency; the same columns as a
''' service sale's (FactPsFormPgmtoRELATORIO13).
''' </summary>
Public Class PgmtoMeiosPgmtoRELAT
    Inherits FactPsFormPgmtoRELATORIO13

    Public Shared Shadows Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_Recibo50 As String) As List(Of PgmtoMeiosPgmtoRELAT)
        Return LISTAR_MEIOS(Of PgmtoMeiosPgmtoRELAT)("tb100RecibosDePagamento", "CodigoRecibo", Codigo_Recibo50)
    End Function

    ''' <summary>
    ''' The means of payment stored on the document of that code in that table (names fixed by the
    ''' callers, never user text).
    ''' </summary>
    Friend Shared Function LISTAR_MEIOS(Of T As {PgmtoMeiosPgmtoRELAT, New})(ByVal Tabela50 As String, ByVal Coluna50 As String, ByVal Codigo50 As String) As List(Of T)
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Comando As New OleDbCommand("SELECT FormasDePagamento, CodigoMoeda, TaxaDeCambio FROM " & Tabela50 & " WHERE " & Coluna50 & " = ?", Conexao)
        Comando.Parameters.AddWithValue("?", If(Codigo50, ""))
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of T)
        ' A document that is not there has no means of payment.
        If Leitor.Read() Then
            Dim Formas As String = Leitor(0) & ""
            Dim Moeda As String = Leitor(1) & ""
            ' A document without a rate was made in the base currency.
            Dim Cambio As Double = If(IsDBNull(Leitor(2)) OrElse CDbl(Leitor(2)) = 0, 1, Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Leitor(2), 4))
            For Each Forma In Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(Formas)
                Dim Meio As New T With {.NumeroOrdem = Lista.Count + 1, .CodigoFormaPgmto = Forma.CodigoAGT, .DesignacaoForma = Forma.Designacao,
                    .ValorPago = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Forma.Valor / Cambio, 2), .CodigoDaMoeda = Moeda, .NarracaoDaForma = "Através dos seguintes meios de pagamento:"}
                Meio.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Meio.ValorPago, False, Moeda, 4)
                Lista.Add(Meio)
            Next
        End If
        Conexao.Close()
        Return Lista
    End Function
End Class
