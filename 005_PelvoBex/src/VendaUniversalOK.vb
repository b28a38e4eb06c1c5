''' <summary>
''' Merges several kinds of sales document (sales, proformas, orders, services, quotes, contra-sales
''' and receipts) into one common record with shared amounts, dates, state and document labels. The
''' period listing walks the configured commercial documents, asks the matching class for its
''' records in the date range, and stamps each record with that document's name, alias, code and
''' group number. The conversion function instead fetches one record by code and activity and copies
''' its fields across, deriving the cash-plus-bank total itself. Unrecognised codes show a message
''' box in both paths rather than throwing.
''' </summary>
Public Class VendaUniversalOK
    Public Property CodigoVendaSIGE As String
    Public Property CodigoVendaAGT As String

    ''' <summary>
    ''' Left unset by the VENDA/VD conversion branch, so it stays Nothing for plain merchandise
    ''' sales converted one at a time.
    ''' </summary>
    Public Property CodigoCliente As String
    Public Property ValorVendaSemImposto As Double
    Public Property ValorDescontoComercial As Double
    Public Property ValorDescontoFinanceiro As Double
    Public Property ValorDescontoTotal As Double
    Public Property ValorImposto As Double
    Public Property ValorLiquido As Double
    Public Property ValorCliente As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    ''' <summary>
    ''' Derived rather than read from the source: ValorCaixa plus ValorBanco. For example, 1500 cash
    ''' and 500 bank gives 2000.
    ''' </summary>
    Public Property ValorPagoAvista As Double


    Public Property DataVenda As Date
    ''' <summary>
    ''' Every conversion branch fills this from the same source value as DataVenda, so it only
    ''' carries a time of day if that source date does.
    ''' </summary>
    Public Property DataHoraVenda As DateTime
    Public Property Username As String
    Public Property NomeCliente As String

    Public Property EstadoAGT As String
    Public Property FoiAnulada As Boolean


    ''' <summary>
    ''' These four document fields are filled only by the period listing, from the
    ''' DocumentosComerciais entry being processed. The single-document conversion leaves them
    ''' unset.
    ''' </summary>
    Public Property DocumentoNome As String
    Public Property DocumentoNumeroOrdem As String
    Public Property DocumentoApelido As String
    Public Property DocumentoCodigo As String

    ''''' METODOS ESTATICOS'''''
    ''''''============================================================================''''''

    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaUniversalOK)
        ' Results are appended document by document, so the list is grouped in the order
        ' LISTAR_DOCUMENTOS_COMERCIAIS returns the documents, not by date.
        Dim MyList As New List(Of VendaUniversalOK)
        Dim ListaDeDocumentos As New List(Of DocumentosComerciais)
        ListaDeDocumentos = DocumentosComerciais.LISTAR_DOCUMENTOS_COMERCIAIS

        For Each item In ListaDeDocumentos
            ' Recreated empty on each pass so that an unrecognised code adds nothing, rather than
            ' re-adding the previous document's records.
            Dim ListaRetonada As New List(Of VendaUniversalOK)
            Dim VU As VendaUniversalOK
            'Desconta listando os codigos dos documentos
            If (item.Codigo = "VD" Or item.Codigo = "VENDA") Then
                ' The same date pair is passed to every document class. How the range bounds are
                ' treated is up to each class's own listing.
                Dim myVendas = VendaOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = myVendas
            ElseIf (item.Codigo = "FP" Or item.Codigo = "PROFORMA") Then
                Dim My_Vendas = VendaProformaOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            ElseIf (item.Codigo = "ENCO" Or item.Codigo = "ENCOMENDA") Then
                Dim My_Vendas = EncomendaOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            ElseIf (item.Codigo = "PS" Or item.Codigo = "SERVICO") Then
                Dim My_Vendas = VendaServicoOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            ElseIf (item.Codigo = "ORC" Or item.Codigo = "ORCAMENTO") Then
                Dim My_Vendas = VendaServicoProformaOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            ElseIf (item.Codigo = "NC" Or item.Codigo = "CONTRAVENDA") Then
                Dim My_Vendas = ContraVendaOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            ElseIf (item.Codigo = "RC" Or item.Codigo = "RECIBO" Or item.Codigo = "RE") Then
                ' Three spellings map to receipts here: RC, RECIBO and RE. The conversion function
                ' accepts the same three.
                Dim My_Vendas = ReciboEmitidoOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)
                ListaRetonada = My_Vendas
            Else
                ' The message is shown once per unrecognised document entry, and the loop
                ' continues with the other documents.
                MessageBox.Show("Tipo de actividade inválido!")
            End If

            For Each itm In ListaRetonada
                'Aqui convertemos apenas os campos necessários
                VU = New VendaUniversalOK
                ' Because VendaUniversalOK is a class, VU now refers to the listed object itself.
                ' The document labels below are written onto that instance, and the object created
                ' on the line above is dropped.
                VU = itm
                'Neste bloco de código convertemos campos do documento
                VU.DocumentoNome = item.Nome
                VU.DocumentoApelido = item.Apelido
                VU.DocumentoCodigo = item.Codigo
                ' NumeroGrupo is stored in DocumentoNumeroOrdem. That is the group number of the
                ' document type, shared by all its records, not a per-sale sequence.
                VU.DocumentoNumeroOrdem = item.NumeroGrupo
                MyList.Add(VU)

            Next


        Next


        Return MyList
    End Function

    ''' <summary>
    ''' Codigo50 is the document's own key, passed straight to the matching class's lookup.
    ''' Actividade50 is upper-cased before comparison, so "venda" and "VENDA" choose the same
    ''' branch. Each branch returns as soon as it has copied its fields.
    ''' </summary>
    Public Shared Function CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(ByVal Codigo50 As String,
                                                                    ByVal Actividade50 As String) As VendaUniversalOK
        'Aqui a conversao depende da actividade passada como parametro
        If (UCase(Actividade50) = "VENDA" Or UCase(Actividade50) = "VD") Then
            Dim VD As New VendaOK
            ' The instance created on the line above is replaced by the lookup result. Every field
            ' read below comes from what the lookup returns.
            VD = VendaOK.BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.Codigo_Venda
            myVU_OK.CodigoVendaAGT = VD.CodigovendaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            ' Here the sum is taken from the source object's fields, while the other branches add
            ' the already-copied fields. The result is the same because both hold identical
            ' values.
            myVU_OK.ValorPagoAvista = VD.ValorCaixa + VD.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_documento
            myVU_OK.FoiAnulada = VD.FoiAnulado
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            ' Every recognised branch sets the client name to the fixed placeholder "----" rather
            ' than looking up the client.
            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        ElseIf (UCase(Actividade50) = "PS" Or UCase(Actividade50) = "SERVIÇO" Or UCase(Actividade50) = "SERVICO") Then
            Dim VD As New VendaServicoOK
            VD = VendaServicoOK.BUSCAR_UMA_VENDA_DE_SERVICO23(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.CodigoVenda
            myVU_OK.CodigoVendaAGT = VD.NumeroDaFacturaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_documento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente
            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        ElseIf (UCase(Actividade50) = "ORC" Or UCase(Actividade50) = "ORCAMENTO") Then
            Dim VD As New VendaServicoProformaOK
            VD = VendaServicoProformaOK.BUSCAR_UMA_VENDA_DE_SERVICO23(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.CodigoVenda
            myVU_OK.CodigoVendaAGT = VD.NumeroDaFacturaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_documento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente
            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        ElseIf (UCase(Actividade50) = "FP" Or UCase(Actividade50) = "PROFORMA") Then
            Dim VD As New VendaProformaOK
            VD = VendaProformaOK.BUSCAR_UMA_VENDA(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.CodigoVendaProforma
            myVU_OK.CodigoVendaAGT = VD.CodigoVendaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            ' The source property is spelled ValorDescontFinanceiro on VendaProformaOK, unlike the
            ' other document classes.
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = 0
            myVU_OK.ValorCliente = myVU_OK.ValorLiquido
            myVU_OK.ValorBanco = 0
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_Documento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente
            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        ElseIf (UCase(Actividade50) = "ENCO" Or UCase(Actividade50) = "ENCOMENDA") Then
            Dim VD As New EncomendaOK
            VD = EncomendaOK.BUSCAR_UMA_ENCOMENDA(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.CodigoEncomenda
            myVU_OK.CodigoVendaAGT = VD.NumeroDaFacturaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_documento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente
            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        ElseIf (UCase(Actividade50) = "NC" Or UCase(Actividade50) = "CONTRAVENDA") Then
            Dim VD As New ContraVendaOK
            VD = ContraVendaOK.BUSCAR_UMA_VENDA1(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            ' The contra-sale's key comes from CodigoContaVenda, its own naming of the document
            ' code.
            myVU_OK.CodigoVendaSIGE = VD.CodigoContaVenda
            myVU_OK.CodigoVendaAGT = VD.NumeroDaFacturaAGT
            myVU_OK.ValorVendaSemImposto = VD.ValorVendaSemImposto
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.Estado_do_documento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            myVU_OK.DataVenda = VD.DataVenda
            myVU_OK.DataHoraVenda = VD.DataVenda
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente
            myVU_OK.NomeCliente = "----"
            Return myVU_OK

        ElseIf (UCase(Actividade50) = "RE" Or UCase(Actividade50) = "RC" Or UCase(Actividade50) = "RECIBO") Then
            Dim VD As New ReciboEmitidoOK
            VD = ReciboEmitidoOK.BUSCAR_UM_PAGAMENTO(Codigo50)
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = VD.CodigoRecibo
            myVU_OK.CodigoVendaAGT = VD.CodigoDocAGT
            ' A receipt has no pre-tax sale value, so its receipt amount is placed in
            ' ValorVendaSemImposto.
            myVU_OK.ValorVendaSemImposto = VD.ValorRecibo
            myVU_OK.ValorImposto = VD.ValorImposto
            myVU_OK.ValorDescontoComercial = VD.ValorDescontoComercial
            myVU_OK.ValorDescontoFinanceiro = VD.ValorDescontoFinanceiro
            myVU_OK.ValorDescontoTotal = VD.ValorDescontoTotal
            myVU_OK.ValorLiquido = VD.ValorLiquido
            myVU_OK.ValorCaixa = VD.ValorCaixa
            myVU_OK.ValorCliente = VD.ValorCliente
            myVU_OK.ValorBanco = VD.ValorBanco
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = VD.EstadoDoDocumento
            myVU_OK.FoiAnulada = VD.FoiAnulada
            ' Receipts are dated by DataRegistoDiario, so both the date and the date-time of the
            ' common record come from that registration date.
            myVU_OK.DataVenda = VD.DataRegistoDiario
            myVU_OK.DataHoraVenda = VD.DataRegistoDiario
            myVU_OK.Username = VD.Username
            myVU_OK.CodigoCliente = VD.CodigoCliente

            myVU_OK.NomeCliente = "----"
            Return myVU_OK
        Else
            ' Unknown activities still return an object rather than Nothing. After the message,
            ' callers receive a placeholder record with zero amounts, literal codes "00000" and
            ' "0000/00", and the current date and time.
            MessageBox.Show("TIPO DE ACTIVIDADE INVÁLIDA")
            Dim myVU_OK As New VendaUniversalOK
            myVU_OK.CodigoVendaSIGE = "00000"
            myVU_OK.CodigoVendaAGT = "0000/00"
            myVU_OK.ValorVendaSemImposto = 0
            myVU_OK.ValorImposto = 0
            myVU_OK.ValorDescontoComercial = 0
            myVU_OK.ValorDescontoFinanceiro = 0
            myVU_OK.ValorDescontoTotal = 0
            myVU_OK.ValorLiquido = 0
            myVU_OK.ValorCaixa = 0
            myVU_OK.ValorCliente = 0
            myVU_OK.ValorBanco = 0
            myVU_OK.ValorPagoAvista = myVU_OK.ValorCaixa + myVU_OK.ValorBanco
            myVU_OK.EstadoAGT = "N"
            ' The placeholder is flagged as cancelled, with state "N". Code that filters out
            ' cancelled sales will therefore skip it along with real cancellations.
            myVU_OK.FoiAnulada = True
            myVU_OK.DataVenda = Now.Date
            myVU_OK.DataHoraVenda = DateTime.Now
            myVU_OK.Username = "Vazio"
            myVU_OK.NomeCliente = "Vazio"
            Return myVU_OK
        End If

    End Function


End Class
