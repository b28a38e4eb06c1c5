' Builds the payment-method rows of a credit note report for one sale. LISTAR_TODOS_KILAPI_DADOS
' reads the stored payment text for the sale code from the database and passes it to
' Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA. Each parsed payment becomes one numbered row,
' and every row carries the same narration line. When the sale code fails the check, the same
' conversion runs over a fixed sample text instead, so the report still has rows. The connection
' is opened and closed within the one call, and no state is kept between calls.
Imports System.Data.OleDb
Imports Torvalor


''' <summary>
''' One row per payment method; NumeroOrdem is text taken from the 1-based loop index, and
''' ValorPagoTexto is the formatted form of ValorPago.
''' </summary>
Public Class NotaCreditoFormPgmtoRELATORIO
    Public Property NumeroOrdem As String          '00
    Public Property CodigoFormaPgmto As String       '01
    Public Property DesignacaoForma As String        '02
    Public Property ValorPago As Double              '03
    Public Property NarracaoDaForma As String        '04
    Public Property ValorPagoTexto As String          '05

    ''' <summary>
    ''' An empty list means the sale row was not found or its payment column was null; a rejected
    ''' code gives sample rows instead.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoFormPgmtoRELATORIO)

        Dim TUDO_CorrectoConvert As Boolean

        ' VB string comparison treats Nothing as "", so a null code fails this check just like "",
        ' "0" or any casing of "vazio", and goes to the sample branch.
        TUDO_CorrectoConvert = Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO"        'VERIFICAÇÕES

        If TUDO_CorrectoConvert = True Then

            Dim Produtos_de_ID_Venda As New List(Of NotaCreditoFormPgmtoRELATORIO)

            Dim X_Cliente_OleDbConnection As New OleDbConnection
            Dim X_Cliente_OleDbCommand As New OleDbCommand

            Dim Strings_Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

            'Create and open Cnn with Database
            With X_Cliente_OleDbConnection
                .ConnectionString = Strings_Conexao
                .Open()
            End With

            ' Left unassigned here; any path that reaches the parsing step below has passed the
            ' Read and null checks that set it.
            Dim Forma_de_Pgmto_EM_XML As String

            Try

            Dim SelectFields As String = "FormasDePagamento"

            Dim WhereClause As String = _
                   " WHeRE CodigoContraVenda = ?"

            Dim SQL_string As String = "SELECT " + SelectFields + " FROM " + "tb03ContraVendasMercadoria" + WhereClause + ""

            With X_Cliente_OleDbCommand
                .CommandText = SQL_string
                .CommandType = CommandType.Text
                .Connection = X_Cliente_OleDbConnection
                .Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)
            End With

            ' Returning from inside the Using still disposes the reader and then runs the Finally,
            ' so the connection is closed on the early return too.
            Using X_Cliente_Result As OleDbDataReader = X_Cliente_OleDbCommand.ExecuteReader

            ' Only the first matching row is used. If no row matches or the column is null,
            ' no payment rows are listed.
            If Not X_Cliente_Result.Read() OrElse X_Cliente_Result.IsDBNull(0) Then
                Return Produtos_de_ID_Venda
            End If

            Forma_de_Pgmto_EM_XML = X_Cliente_Result.GetString(0)

            End Using

            Finally
            X_Cliente_OleDbConnection.Close()
            End Try


            Dim Kilapi_Daddo_off As New List(Of Lanrobex.ModoPgmtoConverter)

            Kilapi_Daddo_off = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(Forma_de_Pgmto_EM_XML)

            Dim Index As Integer = 0

            Dim NarraçãoDaFormaDePgmto As String

            NarraçãoDaFormaDePgmto = "Através dos seguintes meios de pagamento:"

            For Each Kilapi_de_Pgmto In Kilapi_Daddo_off

                Index += 1
                With Produtos_de_ID_Venda
                    Dim FormaPgmto As New NotaCreditoFormPgmtoRELATORIO
                    ' The Integer converts implicitly to String, giving "1", "2" and so on with no
                    ' padding.
                    FormaPgmto.NumeroOrdem = Index
                    FormaPgmto.CodigoFormaPgmto = Kilapi_de_Pgmto.CodigoAGT
                    FormaPgmto.DesignacaoForma = Kilapi_de_Pgmto.Designacao
                    FormaPgmto.ValorPago = Kilapi_de_Pgmto.Valor
                    ' The currency name is read from NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO at call
                    ' time, so each row uses the value current at that moment.
                    FormaPgmto.ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(Kilapi_de_Pgmto.Valor, False, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda, 4)
                    FormaPgmto.NarracaoDaForma = NarraçãoDaFormaDePgmto
                    .Add(FormaPgmto)
                End With

            Next

            Return Produtos_de_ID_Venda

        Else

            Dim ListaTestada As New List(Of NotaCreditoFormPgmtoRELATORIO)

            ListaTestada = LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_da_Venda50)

            Return ListaTestada

        End If

    End Function


    ''' <summary>
    ''' Uses a fixed text with two payments (9000 and 3430) and builds the same row shape from it;
    ''' if the converter yields both entries, the rows get NumeroOrdem "1" and "2" and share the
    ''' narration string.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_KILAPI_DADOS_TESTE(ByVal Codigo_Recibo50 As String) As List(Of NotaCreditoFormPgmtoRELATORIO)

        'String EM XML para testar, adicionando um pgmto do cliente em NUMERÁRIO e outro pgmto do cliente via CARTÃO DE DÉBITO
        Dim Kilapi_DE_Pgmto_EM_XML = _
                        "<FormasdePagamento>" + _
                        "<Forma>" + "<Codigo>" + "NU" + "</Codigo>" + "<Nome>" + "Numerário" + "</Nome>" + "<Valor>" + "9000" + "</Valor>" + "</Forma>" + _
                        "<Forma>" + "<Codigo>" + "CD" + "</Codigo>" + "<Nome>" + "Cartão de Débito" + "</Nome>" + "<Valor>" + "3430" + "</Valor>" + "</Forma>" + _
                        "</FormasdePagamento>"

        Dim Produtos_de_ID_Venda As New List(Of NotaCreditoFormPgmtoRELATORIO)

        Dim NovoXML As String
        NovoXML = Kilapi_DE_Pgmto_EM_XML

        Dim Kilapi_Daddo_off As New List(Of Lanrobex.ModoPgmtoConverter)

        Kilapi_Daddo_off = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(NovoXML)

        Dim Index As Integer = 0

        Dim NarraçãoDaFormaDePgmto As String

        NarraçãoDaFormaDePgmto = "Através dos seguintes meios de pagamento:"

        For Each Kilapi_de_Pgmto In Kilapi_Daddo_off

            Index += 1
            With Produtos_de_ID_Venda
                Dim FormaPgmto As New NotaCreditoFormPgmtoRELATORIO
                FormaPgmto.NumeroOrdem = Index
                FormaPgmto.CodigoFormaPgmto = Kilapi_de_Pgmto.CodigoAGT
                FormaPgmto.DesignacaoForma = Kilapi_de_Pgmto.Designacao
                FormaPgmto.ValorPago = Kilapi_de_Pgmto.Valor
                ' This call passes True as the second argument, where the database path passes
                ' False.
                FormaPgmto.ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(Kilapi_de_Pgmto.Valor, True, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda, 4)
                FormaPgmto.NarracaoDaForma = NarraçãoDaFormaDePgmto
                .Add(FormaPgmto)
            End With

        Next

        Return Produtos_de_ID_Venda

    End Function

End Class
