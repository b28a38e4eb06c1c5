''' <summary>
''' Builds the XML fragments of a receipt-style payment document and stores each fragment as a
''' string in an untyped property. CRIAR1 creates a fresh instance that shares this object's
''' connection string and fills Linhas, Formas_pagamento, Situacao_do_documento and Totais by
''' calling one builder for each. Only the lines builder reads data, through
''' ReciboEmitidoDetalhe.LISTAR_ITENS; the other three builders are shared and work only from their
''' arguments. Amounts and dates go through Torvalor.Converter, while descriptions and reasons go
''' through SecurityElement.Escape. Each fragment is the direct concatenation of its elements, with
''' no separators and no wrapper.
''' </summary>
Public Class DetalheDetalhado
    Property Linhas()
    Property Formas_pagamento()
    Property Situacao_do_documento()
    Property Totais()
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' The result is a new object R, not Me, so calling CRIAR1 leaves this instance's properties
    ''' untouched. D is a separate instance that exists only to run CRIAR_LINHAS_DO_PAGAMENTO with
    ''' the same connection string. TopDeVendasNoMenuProduto50 is passed to the lines builder
    ''' unchanged.
    ''' </summary>
    Function CRIAR1(Codigo_Recibo50 As String, Forma_de_pagamento50 As String, Data_pagamento50 As Date, Estado50 As String, Data_Estado_comprina_AGT50 As String, Razao_Estado50 As String, Imposto50 As Double, Total_sem_Imposto50 As Double, UsernameEstado50 As String, Origem_Doc50 As String, TopDeVendasNoMenuProduto50 As Integer) As DetalheDetalhado
        Dim D = New DetalheDetalhado(Me.String_de_conexao_local80)
        Dim R = New DetalheDetalhado(Me.String_de_conexao_local80)
        R.Linhas = D.CRIAR_LINHAS_DO_PAGAMENTO(Codigo_Recibo50, TopDeVendasNoMenuProduto50)
        R.Formas_pagamento = Criar_formas_de_pagamentos(Forma_de_pagamento50, Data_pagamento50)
        R.Situacao_do_documento = Criar_Situacao_do_documento(Estado50, Data_Estado_comprina_AGT50, Razao_Estado50, UsernameEstado50, Origem_Doc50)
        R.Totais = Criar_totais(Imposto50, Total_sem_Imposto50)

        Return R
    End Function


    ''' <summary>
    ''' Produces one Line element for each item that LISTAR_ITENS returns for the receipt code, in
    ''' list order, and joins them into a single string. An empty list returns an empty string, not
    ''' Nothing.
    ''' </summary>
    Function CRIAR_LINHAS_DO_PAGAMENTO(Codigo_Recibo50 As String, TopDeVendasNoMenuProduto50 As Integer)
        Dim Linhas As Object = ""
        Dim RecibosEmitidosDetalhe = New ReciboEmitidoDetalhe(Me.String_de_conexao_local80)
        Dim Lista = New List(Of ReciboEmitidoDetalhe)
        Lista = RecibosEmitidosDetalhe.LISTAR_ITENS(Codigo_Recibo50, TopDeVendasNoMenuProduto50)
        Dim NumeroDaLinha = 0
        Dim Todas = ""
        For Each RED In Lista
            ' Line numbers restart at 1 on each call and follow list order, so three items give
            ' LineNumber 1, 2 and 3.
            NumeroDaLinha = NumeroDaLinha + 1
            Dim Numero_linha = NumeroDaLinha
            Dim Pagamento_Creditado = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(RED.Credito)
            Dim Parte As String = _
             "<Line>" &
                "<LineNumber>" & Numero_linha & "</LineNumber>" &
                "<SourceDocumentID>" &
                    "<OriginatingON>" & RED.IdInvoiceDeOrigemAGT & "</OriginatingON>" &
                    "<InvoiceDate>" & Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(RED.DataDocOrigem) & "</InvoiceDate>" &
                    "<Description>" & System.Security.SecurityElement.Escape(RED.DescricaoDaLinha) & "</Description>" &
                "</SourceDocumentID>" &
                "<SettlementAmount>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(RED.DescontoFinanceiro) & "</SettlementAmount>" &
                "<CreditAmount>" & Pagamento_Creditado & "</CreditAmount>" &
             "</Line>"
            Todas = Todas & Parte
        Next
        Linhas = Todas
        Return Linhas
    End Function


    ''' <summary>
    ''' The payment-forms text is parsed into a list by ModoPgmtoConverter.DE_TEXTO_PARA_LISTA. Each
    ''' entry becomes one PaymentMethod element with its own mechanism code and amount, and every
    ''' entry receives the same Data_Pagamento50 date.
    ''' </summary>
    Private Shared Function Criar_formas_de_pagamentos(TextoDasFormas50 As String, Data_Pagamento50 As Date)
        Dim Hoje As Date = Now.Date
        Dim F As Object
        Dim Lista = New List(Of ModoPgmtoConverter)
        Lista = ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(TextoDasFormas50)
        Dim Contador = 0
        Dim Todos = ""
        For Each [Mod] In Lista
            Contador = Contador + 1
                Dim Parte As String = _
            "<PaymentMethod>" &
                          "<PaymentMechanism>" & [Mod].CodigoAGT & "</PaymentMechanism>" &
                          "<PaymentAmount>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT([Mod].Valor) & "</PaymentAmount>" &
                          "<PaymentDate>" & Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(Data_Pagamento50) & "</PaymentDate>" &
                      "</PaymentMethod>"
            Todos = Todos & Parte
        Next
        F = Todos
        Return F
    End Function

    ''' <summary>
    ''' Unlike the other builders, the status date is inserted exactly as the string given and is
    ''' not reformatted. Only the reason text passes through SecurityElement.Escape.
    ''' </summary>
    Public Shared Function Criar_Situacao_do_documento(Estado50 As String, Data_Estado_Comprida_AGT50 As String, Razao50 As String, Username50 As String, Origem_do_Docomento50 As String)
        Dim Resultado As String
        Dim Total As Object


        Resultado = "<DocumentStatus>" &
                                 "<PaymentStatus>" & Estado50 & "</PaymentStatus>" &
                                 "<PaymentStatusDate>" & Data_Estado_Comprida_AGT50 & "</PaymentStatusDate>" &
                                 "<Reason>" & System.Security.SecurityElement.Escape(Razao50) & "</Reason>" &
                                 "<SourceID>" & Username50 & "</SourceID>" &
                                 "<SourcePayment>" & Origem_do_Docomento50 & "</SourcePayment>" &
                              "</DocumentStatus>"

        Total = Resultado
        Return Total
    End Function

    Private Shared Function Criar_totais(Imposto50 As Double, Total_sem_Imposto50 As Double)
        ' The gross value is summed as Double before any formatting. For example, tax 14 and net
        ' 100 give 114, and each of the three values is then formatted separately.
        Dim FinalCom_imposto As Double = Imposto50 + Total_sem_Imposto50
        Dim Resultado As String
        Dim Total As Object

        Resultado = "<DocumentTotals>" &
                                 "<TaxPayable>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(Imposto50) & "</TaxPayable>" &
                                 "<NetTotal>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(Total_sem_Imposto50) & "</NetTotal>" &
                                 "<GrossTotal>" & Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(FinalCom_imposto) & "</GrossTotal>" &
                              "</DocumentTotals>"
        Total = Resultado
        Return Total
    End Function
End Class
