''' <summary>
''' Builds the payment-method rows printed on a service invoice or pro-forma report. The public
''' function reads one sale row holding the serialized payment list, the currency code and the
''' exchange rate. It parses the list with Lanrobex.ModoPgmtoConverter and turns each entry into one
''' instance of this class, with a converted amount and its formatted text. Sale codes "0", empty or
''' "VAZIO" instead go to a private function that builds the same kind of rows from a fixed
''' two-entry sample in "AOA". The Global* properties carry newline-joined running totals of dates,
''' codes, names and amounts, so a report can print every line from one field.
''' </summary>
Public Class FactServicoFormPagmtoRELATORIO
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

    ''' <summary>
    ''' The "VAZIO" comparison ignores case, while "0" and the empty string must match exactly;
    ''' every other code is looked up in the database.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(EhProForma50 As Boolean, Codigo_da_Venda50 As String) As List(Of PelvoBex.FactServicoFormPagmtoRELATORIO)
        '
        '------------------------------------- Fazendo pelo sistema novo PAGAMENTO NO FORMATO CELULAR---------------------
        '
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim vLinha, vFormasDePgmto, vCodigoMoeda As String
            Dim vFormasPagmtoList As List(Of Lanrobex.ModoPgmtoConverter)
            Dim vTabela As String = ""
            ' Pro-forma documents keep their header in a separate table that the same query reads,
            ' so only the table name changes.
            If EhProForma50 = True Then
                vTabela = "tb011VendasServicosProf"
            Else
                vTabela = "tb011VendasServicos"
            End If

            Dim Conn As New OleDb.OleDbConnection
            Dim Cmd As New OleDb.OleDbCommand
            Dim Reader As OleDb.OleDbDataReader
            Dim Qry, Where, Coluna As String
            Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conn.Open()
            Dim vTaxaDeCambio As Double
            Try
            ' The sale code is bound as an OLE DB positional parameter, not concatenated into the
            ' SQL; only the table name is concatenated, and it comes from the two fixed choices
            ' above.
            Where = " WHeRE CodigoVendaServico = ?"
            Coluna = "FormasDePagamento, CodigoMoeda, TaxaDeCambio"
            '
            'vamos selecionar todos os pagamentos, so numa tabela
            Qry = "SELECT " & Coluna & " FROM " & vTabela _
                               & "" & Where & ""
            Cmd.CommandText = Qry
            Cmd.CommandType = CommandType.Text
            Cmd.Connection = Conn
            Cmd.Parameters.AddWithValue("?", Codigo_da_Venda50)

            Reader = Cmd.ExecuteReader
            ' An unknown sale code yields an empty list, and the Finally block still closes the
            ' reader and connection before the return completes.
            If Not Reader.Read() Then Return New List(Of FactServicoFormPagmtoRELATORIO)
            '
            vFormasDePgmto = Reader(0)
            vCodigoMoeda = Reader(1)
            ' The exchange rate is rounded to 4 decimals before use because every amount below is
            ' divided by it.
            vTaxaDeCambio = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(Reader(2), 4)
            '
            '
            Finally
                If Reader IsNot Nothing Then Reader.Close()
                Conn.Close()
            End Try
            vFormasPagmtoList = New List(Of Lanrobex.ModoPgmtoConverter)
            '
            vFormasPagmtoList = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(vFormasDePgmto)
            '
            vLinha = "Através dos seguintes meios de pagamento:"
            Dim vListagem As New List(Of FactServicoFormPagmtoRELATORIO)
            Dim vCont As Integer = 0

            Dim GlobalDatas As String = ""
            Dim GlobalCodigos As String = ""
            Dim GlobalNomeDaForma As String = ""
            Dim GlobalValores As String = ""
            For Each vFmP In vFormasPagmtoList
                '
                vCont += 1
                Dim Obj As New FactServicoFormPagmtoRELATORIO
                ' NumeroOrdem is a String, so the counter becomes "1", "2" and so on, in list
                ' order.
                Obj.NumeroOrdem = vCont
                Obj.CodigoFormaPgmto = vFmP.CodigoAGT
                Obj.DesignacaoForma = vFmP.Designacao
                ' Stored amounts are divided by the sale's exchange rate and rounded to 2
                ' decimals; for example, an entry of 9000 with a rate of 2.5 gives 3600.00.
                Obj.ValorPago = Torvalor.Converter.DEFINIR_PRECISAO_DECIMAL(vFmP.Valor / vTaxaDeCambio, 2)
                Obj.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Obj.ValorPago, False, vCodigoMoeda, 4)
                Obj.CodigoDaMoeda = vCodigoMoeda
                Obj.NarracaoDaForma = vLinha
                ' The date is the current date when the report is built, not a value read from the
                ' sale.
                Obj.DataPagamento = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Now.Date)
                Dim vAuxiliar As String = ""
                ' The separator is chosen from the date text alone: once it holds more than one
                ' character, a CRLF goes before each new value in all four strings.
                If GlobalDatas.Length > 1 Then
                    vAuxiliar = vbCrLf
                End If

                GlobalDatas += vAuxiliar & Obj.DataPagamento
                GlobalCodigos += vAuxiliar & Obj.CodigoFormaPgmto
                GlobalNomeDaForma += vAuxiliar & Obj.DesignacaoForma
                GlobalValores += vAuxiliar & Obj.ValorPagoTexto
                '
                Obj.GlobalDatas = GlobalDatas
                Obj.GlobalCodigos = GlobalCodigos
                Obj.GlobalNomesDaForma = GlobalNomeDaForma
                Obj.GlobalValores = GlobalValores
                '
                vListagem.Add(Obj)
            Next
            Return vListagem
            '
        Else
            Dim vListagem As New List(Of FactServicoFormPagmtoRELATORIO)
            ' Placeholder codes get sample data in "AOA" instead of a database read.
            vListagem = LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_da_Venda50, "AOA")
            Return vListagem
        End If
    End Function
    Private Shared Function LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_Recibo50 As String, CodigoDaMoeda50 As String) As List(Of FactServicoFormPagmtoRELATORIO)
        ' These sample values are concatenated into the XML as text and parsed back by the same
        ' converter the real path uses.
        Dim vValor1 As Double = 9000.00
        Dim vvalor2 As Double = 3430.00
        Dim vFormasDePgmto As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>" & vValor1 & "</Valor></Forma><Forma><Codigo>CD</Codigo><Nome>Cartão de Débito</Nome><Valor>" & vvalor2 & "</Valor></Forma></FormasdePagamento>"
        '
        Dim vFormasPagmtoList As New List(Of Lanrobex.ModoPgmtoConverter)
        vFormasPagmtoList = Lanrobex.ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(vFormasDePgmto)
        '
        Dim vLinha As String = "Através dos seguintes meios de pagamento:"
        Dim vListagem As New List(Of FactServicoFormPagmtoRELATORIO)
        Dim vCont As Integer = 0


        For Each vFmP In vFormasPagmtoList
            vCont += 1
            Dim Obj As New FactServicoFormPagmtoRELATORIO
            Obj.NumeroOrdem = vCont
            Obj.CodigoFormaPgmto = vFmP.CodigoAGT
            Obj.DesignacaoForma = vFmP.Designacao
            ' The sample path takes the amount as it is, with no exchange-rate division, and
            ' leaves the date and Global* fields unset.
            Obj.ValorPago = vFmP.Valor
            Obj.ValorPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(vFmP.Valor, False, CodigoDaMoeda50, 4)
            Obj.NarracaoDaForma = vLinha
            vListagem.Add(Obj)
        Next
        '
        Return vListagem
    End Function
End Class
