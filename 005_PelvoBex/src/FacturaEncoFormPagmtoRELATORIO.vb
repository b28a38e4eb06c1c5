''' <summary>
''' Builds the payment-method rows of a sale report. LISTAR_TODOS_KILAPI_DADOS reads the sale's
''' payment-methods text, currency code and exchange rate from tb03Encomendas. It has
''' Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA split that text into items and turns each item
''' into one instance, whose amount is divided by the rate and formatted with the currency. Each row
''' also carries newline-joined lists of dates, codes, names and amounts, built up to and including
''' that row. A sale code of "0", empty or "VAZIO" hands the work to
''' LISTAR_TODOS_KILAPI_DADOS_TESTE, which builds rows from fixed text in "AOA".
''' </summary>
Public Class FacturaEncoFormPagmtoRELATORIO
    Public Property NumeroOrdem As String
    Public Property CodigoFormaPgmto As String
    Public Property DesignacaoForma As String
    Public Property ValorPago As Double
    Public Property NarracaoDaForma As String


    Public Property ValorPagoTexto As String
    Public Property CodigoDaMoeda As String
    Public Property DataPagamento As String
    Public Property GlobalDatas As String
    Public Property GlobalCodigos As String
    Public Property GlobalNomesDaForma As String
    Public Property GlobalValores As String


    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(Codigo_da_Venda50 As String) As List(Of FacturaEncoFormPagmtoRELATORIO)
        ' A Nothing code compares equal to "" in Visual Basic string comparison, so it also takes
        ' the fallback branch, and UCase makes "VAZIO" match in any casing.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then


            Dim OleDbConnection1 As New OleDb.OleDbConnection
            Dim OleDbCommand1 As New OleDb.OleDbCommand

            OleDbConnection1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            OleDbConnection1.Open()
            Try
            Dim Condicao As String
            ' OleDb binds ? placeholders by position, so the parameter name added below is only a
            ' label.
            Condicao = " WHeRE CodigoVenda = ?"

            Dim Atributos, SQL As String
            Atributos = "FormasDePagamento, CodigoMoeda, TaxaDeCambio"
            SQL = "SELECT " & Atributos & " FROM tb03Encomendas" & Condicao & ""

            OleDbCommand1.CommandText = SQL
            OleDbCommand1.CommandType = CommandType.Text
            OleDbCommand1.Connection = OleDbConnection1
            OleDbCommand1.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)

            Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand1.ExecuteReader

            ' Only the first matching row is used; with no match Read returns False and reading
            ' Item throws, and the Finally still closes the connection.
            OleDbDataReader.Read()

            Dim CodigosDosMeiosDoPagamento As String = OleDbDataReader.Item(0)
            Dim CodigoDaMoeda As String = OleDbDataReader.Item(1)
            Dim TaxaDeCambio As Double = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(OleDbDataReader.Item(2), 4)


            ' Closing here also ends the reader, so all three columns must be read before this
            ' point; the second Close in Finally on an already closed connection is harmless.
            OleDbConnection1.Close()

            Dim formas_de_pagmto As New List(Of Lanrobex.ModoPgmtoConverter)
            formas_de_pagmto = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(CodigosDosMeiosDoPagamento)

            Dim NarracaoDaForma As String = "Através dos seguintes meios de pagamento:"

            Dim FormaEncoFormPagmtoListA As New List(Of FacturaEncoFormPagmtoRELATORIO)
            Dim xxx As Integer = 0

            Dim GlobalDatas, GlobalCodigos, GlobalNomesDaForma, GlobalValores As String
            GlobalDatas = ""
            GlobalCodigos = ""
            GlobalNomesDaForma = ""
            GlobalValores = ""

            For Each itemForma As Lanrobex.ModoPgmtoConverter In formas_de_pagmto
                xxx = xxx + 1

                Dim objForma As New FacturaEncoFormPagmtoRELATORIO

                objForma.NumeroOrdem = xxx
                objForma.CodigoFormaPgmto = itemForma.CodigoAGT
                objForma.DesignacaoForma = itemForma.Designacao
                ' The stored amount is divided by the 4-decimal rate before
                ' DEFINIR_PRECISAO_DECIMAL is applied with 2: a stored 9000 at a rate of 400 gives
                ' 22.5.
                objForma.ValorPago = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(itemForma.Valor / TaxaDeCambio, 2)
                objForma.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(objForma.ValorPago, False, CodigoDaMoeda, 4)
                objForma.CodigoDaMoeda = CodigoDaMoeda
                objForma.NarracaoDaForma = NarracaoDaForma
                ' The date is the current day when the report is built, not a value stored with
                ' the sale.
                objForma.DataPagamento = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Now().Date)
                Dim Separador As String = ""
                ' The separator stays empty until GlobalDatas holds more than one character, so
                ' the first value gets none and, once a formatted date is there, each later value
                ' is preceded by a newline.
                If GlobalDatas.Length > 1 Then Separador = vbNewLine

                GlobalDatas = GlobalDatas & Separador & objForma.DataPagamento
                GlobalCodigos = GlobalCodigos & Separador & objForma.CodigoFormaPgmto
                GlobalNomesDaForma = GlobalNomesDaForma & Separador & objForma.DesignacaoForma
                GlobalValores = GlobalValores & Separador & objForma.ValorPagoTexto


                ' Each row gets the lists as they stand after its own values were appended, so
                ' only the last row holds all of them: with codes A then B, row 1 has "A" and row
                ' 2 has "A", newline, "B".
                objForma.GlobalDatas = GlobalDatas
                objForma.GlobalCodigos = GlobalCodigos
                objForma.GlobalNomesDaForma = GlobalNomesDaForma
                objForma.GlobalValores = GlobalValores


                FormaEncoFormPagmtoListA.Add(objForma)
            Next
            Return FormaEncoFormPagmtoListA
            Finally
                OleDbConnection1.Close()
            End Try

        Else

            Dim ListaDeFormasDePagamento As New List(Of FacturaEncoFormPagmtoRELATORIO)
            ListaDeFormasDePagamento = LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_da_Venda50, "AOA")

            Return ListaDeFormasDePagamento
        End If

    End Function

    Public Shared Function LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_Recibo50 As String, CodigoDaMoeda50 As String) As List(Of FacturaEncoFormPagmtoRELATORIO)

        ' Fixed input for the converter: two Forma items, NU worth 9000 and CD worth 3430.
        Dim novastring2 As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>" & 9000 & "</Valor></Forma><Forma><Codigo>CD</Codigo><Nome>Cartão de Débito</Nome><Valor>" & 3430 & "</Valor></Forma></FormasdePagamento>"
        Dim novastring1 As String = novastring2

        Dim formas_de_pagmto As New List(Of Lanrobex.ModoPgmtoConverter)

        formas_de_pagmto = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(novastring1)

        Dim NarracaoDaForma As String = "Através dos seguintes meios de pagamento:"

        Dim FormaEncoFormPagmtoListA As New List(Of FacturaEncoFormPagmtoRELATORIO)
        Dim xxx As Integer = 0
        For Each itemForma As Lanrobex.ModoPgmtoConverter In formas_de_pagmto
            xxx = xxx + 1

            Dim objForma As New FacturaEncoFormPagmtoRELATORIO

            objForma.NumeroOrdem = xxx
            objForma.CodigoFormaPgmto = itemForma.CodigoAGT
            objForma.DesignacaoForma = itemForma.Designacao
            ' With no exchange rate on this path the amount is taken unchanged, and CodigoDaMoeda,
            ' DataPagamento and the Global lists stay unset.
            objForma.ValorPago = itemForma.Valor
            objForma.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(itemForma.Valor, False, CodigoDaMoeda50, 4)
            objForma.NarracaoDaForma = NarracaoDaForma

            FormaEncoFormPagmtoListA.Add(objForma)
        Next

        Return FormaEncoFormPagmtoListA


    End Function


End Class
