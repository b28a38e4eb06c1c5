''' <summary>
''' Writes the payments section of a SAF-T XML file that is under construction.
''' LISTAR_DOCUMENTOS_DE_VENDA loads receipts for a date range through Lanrobex.RecibosEmitidosAGT
''' and maps each one to a SaftPayment. ADICIONAR_TODOS then appends the entry count and the debit
''' and credit totals to the file at MODULOSAFT.Caminho_do_Saft_em_Criacao, followed by one Payment
''' element per receipt. The target node is found by position, so the file must already have the
''' expected structure when ADICIONAR_TODOS runs.
''' </summary>
Public Class SaftPayment

    Public Property PaymentRefNo As String
    Public Property Period As String
    Public Property TransactionDate As String
    Public Property TransationID As String
    Public Property PaymentType As String
    Public Property Description As String
    Public Property SystemID As String
    Public Property PaymentDate As String
    Public Property SourceID_Emissor As String
    Public Property SystemEntryDate As String
    Public Property CustomerID As String
    Public Property InvoiceDate As String
    Public Property DebitAmount As String
    Public Property CreditAmount As String
    Public Property Estado_Do_Recibo As String
    ''' <summary>
    ''' Untyped (Object) properties holding XML markup that ADICIONAR_TODOS inserts into each
    ''' Payment without escaping: Totais and Linhas go at the end, and Situacao and
    ''' Forma_de_pagamento go between SystemID and SourceID.
    ''' </summary>
    Public Property Totais
    Public Property Linhas

    Public Property Situacao
    Public Property Forma_de_pagamento


    ''' <summary>
    ''' Returns True whenever it finishes; errors from loading, parsing or saving the XML propagate
    ''' as exceptions. Because the totals are appended first, they come before every Payment element
    ''' in the target node.
    ''' </summary>
    Public Shared Function ADICIONAR_TODOS(Data_Inicio50 As Date, Data_Fim50 As Date) As Boolean
        Dim lista_geral As New List(Of SaftPayment)
        lista_geral = LISTAR_DOCUMENTOS_DE_VENDA(Data_Inicio50, Data_Fim50)

        '#################################################################
        Dim NumberOfEntries = 0
        Dim TotalDebit = 0.0
        Dim TotalCredit = 0.0

        '#################################################################

        For Each Documento_de_pagamento50 In lista_geral
            ' Every receipt is counted, including those in status A, but only the others add to
            ' the totals. Credits of 100, 50 and 30, with the second in status "a", give
            ' NumberOfEntries 3 and TotalCredit 130, since UCase makes the test case-insensitive.
            NumberOfEntries = NumberOfEntries + 1
            'Atribuindo o valor para calculo do total debit
            If UCase(Documento_de_pagamento50.Estado_Do_Recibo) <> "A" Then
                ' CDbl parses with the current culture, so the amount strings must be in a format
                ' that culture accepts.
                TotalDebit = TotalDebit + CDbl(Documento_de_pagamento50.DebitAmount)
                TotalCredit = TotalCredit + CDbl(Documento_de_pagamento50.CreditAmount)
            End If
        Next

        '#################################################################
        Dim XMLS As New Xml.XmlDocument
        ' Setting XmlResolver to Nothing stops external DTDs and entities from being resolved
        ' during Load.
        XMLS.XmlResolver = Nothing
        XMLS.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim Element_NumberOfEntries As Xml.XmlElement = XMLS.CreateElement("NumberOfEntries")
        Dim Elemento_de_TotalDebit As Xml.XmlElement = XMLS.CreateElement("TotalDebit")
        Dim Elemento_de_TotalCredit As Xml.XmlElement = XMLS.CreateElement("TotalCredit")


        Element_NumberOfEntries.InnerText = NumberOfEntries
        Elemento_de_TotalDebit.InnerText = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalDebit)
        Elemento_de_TotalCredit.InnerText = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(TotalCredit)


        ' The path is by index: the third child of the root, then its fourth child. Comments and
        ' other non-element nodes count in ChildNodes too, so any change in the file's layout
        ' moves the target.
        XMLS.DocumentElement.ChildNodes.Item(2).ChildNodes.Item(3).AppendChild(Element_NumberOfEntries)
        XMLS.DocumentElement.ChildNodes.Item(2).ChildNodes.Item(3).AppendChild(Elemento_de_TotalDebit)
        XMLS.DocumentElement.ChildNodes.Item(2).ChildNodes.Item(3).AppendChild(Elemento_de_TotalCredit)

        XMLS.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)


        '#################################################################

        For Each Documento_de_pagamento50 In lista_geral

            ' The file is loaded and saved once per receipt, so each Payment is on disk before the
            ' next one is added.
            Dim XMLs_2 As New Xml.XmlDocument
            XMLs_2.XmlResolver = Nothing
            XMLs_2.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

            Dim elemente_Payment As Xml.XmlElement = XMLs_2.CreateElement("Payment")

            ' Plain values go through SecurityElement.Escape, so characters such as < and & become
            ' entities. The four markup properties are concatenated as they are and must be
            ' well-formed fragments, or the InnerXml assignment throws. PaymentDate, InvoiceDate
            ' and the amounts are not written here.
            Dim SubXM_LSYM = "<PaymentRefNo>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.PaymentRefNo) & "</PaymentRefNo>" & _
                             "<Period>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.Period) & "</Period>" & _
                             "<TransactionID>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.TransationID) & "</TransactionID>" & _
                             "<TransactionDate>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.TransactionDate) & "</TransactionDate>" & _
                             "<PaymentType>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.PaymentType) & "</PaymentType>" & _
                            "<Description>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.Description) & "</Description>" & _
                            "<SystemID>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.SystemID) & "</SystemID>" & _
                            Documento_de_pagamento50.Situacao & Documento_de_pagamento50.Forma_de_pagamento & _
                                     "<SourceID>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.SourceID_Emissor) & "</SourceID>" & _
                                     "<SystemEntryDate>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.SystemEntryDate) & "</SystemEntryDate>" & _
                                     "<CustomerID>" & System.Security.SecurityElement.Escape(Documento_de_pagamento50.CustomerID) & "</CustomerID>" & _
                            Documento_de_pagamento50.Linhas & Documento_de_pagamento50.Totais


            elemente_Payment.InnerXml = SubXM_LSYM

            XMLs_2.DocumentElement.ChildNodes.Item(2).ChildNodes.Item(3).AppendChild(elemente_Payment)
            XMLs_2.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
        Next
        Return True
    End Function


    ''' <summary>
    ''' Maps each RecibosEmitidosAGT record to a SaftPayment, in the order returned. PaymentDate and
    ''' InvoiceDate both come from DataRegistoDiario, and SourceID takes the record's Username.
    ''' </summary>
    Public Shared Function LISTAR_DOCUMENTOS_DE_VENDA(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of SaftPayment)

        Dim Recibos_Emitidos_AGT As New Lanrobex.RecibosEmitidosAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista_de_recibos_original As New List(Of Lanrobex.RecibosEmitidosAGT)
        lista_de_recibos_original = Recibos_Emitidos_AGT.LISTAR_TODOS_PAGAMENTO(Data_Inicio50, Data_Fim50)
        '###############################################################

        Dim lista_saftryc_Payment As New List(Of SaftPayment)

        Dim NumberOfEntries = 0
        For Each x As Lanrobex.RecibosEmitidosAGT In lista_de_recibos_original
            NumberOfEntries = NumberOfEntries + 1

            Dim Documento_de_pagamento As New SaftPayment
            Documento_de_pagamento.PaymentRefNo = x.CodigoDocumentoAGT
            Documento_de_pagamento.Period = x.PeriodoContabilistico
            Documento_de_pagamento.TransactionDate = x.Data_Transacao
            Documento_de_pagamento.TransationID = x.Identificacao_da_transacao
            Documento_de_pagamento.PaymentType = x.CodigoTipoDocumento
            Documento_de_pagamento.PaymentDate = x.DataRegistoDiario
            Documento_de_pagamento.SourceID_Emissor = x.Username
            Documento_de_pagamento.SystemEntryDate = x.DataHoraGravacaoAGT
            Documento_de_pagamento.CustomerID = x.Codigo_do_Cliente
            Documento_de_pagamento.InvoiceDate = x.DataRegistoDiario
            Documento_de_pagamento.DebitAmount = x.Valor_Debito
            Documento_de_pagamento.CreditAmount = x.Valor_Credito

            Documento_de_pagamento.Totais = x.TotaisXML
            Documento_de_pagamento.Linhas = x.LinhaXML
            Documento_de_pagamento.Situacao = x.Situacao_DOc
            Documento_de_pagamento.Estado_Do_Recibo = x.Estado_do_Recibo

            Documento_de_pagamento.Forma_de_pagamento = x.Lista_de_Formas_de_pgmto_em_XML

            Documento_de_pagamento.Description = x.Descricao
            Documento_de_pagamento.SystemID = x.CodigoDocumentoSige

            lista_saftryc_Payment.Add(Documento_de_pagamento)
        Next

        Return lista_saftryc_Payment

    End Function

End Class
