' Reads the sales documents for a date range from an OleDb table and writes them into the SAF-T
' XML file that is being built on disk. LISTAR_TODAS_VENDAS runs one parameterised SELECT and maps
' each row by column position into a SaftInvoce. ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA takes that
' list, adds NumberOfEntries, TotalDebit and TotalCredit under a fixed node of the file, then
' appends one Invoice element per document. The file path comes from
' MODULOSAFT.Caminho_do_Saft_em_Criacao, so that file must already exist with the expected node
' tree before the call.
Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor

''' <summary>
''' Holds one sales document row. Most values stay as strings in their final XML form, so the writer
''' can concatenate them without further formatting.
''' </summary>
Public Class SaftInvoce

    Public Property InvoiceNo As String
    Public Property InvoiceType As String
    Public Property EACCode As String
    Public Property InvoiceDate As String
    Public Property InvoiceStatus As String
    Public Property InvoiceStatusDate As String
    Public Property Aux_Reason As String
    Public Property SourceID_1_Modificador As String
    Public Property SourceID_2_Criador As String
    Public Property Hash10 As String
    Public Property HashControl10 As String
    Public Property SystemEntryDate As String
    Public Property CustomerID As String
    Public Property EnderecoDeCargaAGT As EnderecoAGT
    Public Property EnderecoDeDescargaAGT As EnderecoAGT
    ''' <summary>
    ''' Raw XML text for the line items, taken unchanged from the database and placed unescaped
    ''' inside the Invoice element.
    ''' </summary>
    Public Property LISTA_DE_ITENS As Object
    ''' <summary>
    ''' The three totals are copied straight into DocumentTotals, so they must already be in the
    ''' output number format.
    ''' </summary>
    Public Property TaxPayableJaNoFormatoAGT As String
    Public Property NetTotalJaNoFormatoAGT As String
    Public Property GrossTotalJaNoFormatoAGT As String
    Public Property DebitAmount As String
    Public Property CreditAmount As String
    Public Property FiscalYear As Integer
    Public Property Period1 As Integer
    Public Property Serie_code_1 As String
    Public Property DataEnvio As Date
    Public Property SourceBilling As String
    Public Property SelfBillingIndicator As Integer
    Public Property CashVATSchemeIndicator As Integer
    Public Property ThirdPartiesBillingIndicator As Integer
    ''' <summary>
    ''' Currency, agreements and payment-method XML fragments; each is written only if it passes the
    ''' filters in ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA.
    ''' </summary>
    Public Property MoedaExtrangeiraXML As Object
    Public Property AcordosXML As Object
    Public Property Forma_de_pgamentoXML_AGT As Object



    ''' <summary>
    ''' Returns every document whose DataRegistoDiario falls between the two dates, both inclusive,
    ''' ordered by DataHoraDaVenda. An empty range gives an empty list, not Nothing.
    ''' </summary>
    Public Shared Function LISTAR_TODAS_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of SaftInvoce)


        Dim ConSAF_VENDAS As New OleDbConnection
        Dim CmDSAf_VENDASS As New OleDbCommand

        ' The connection is opened before the reader is made and is closed in the Finally block
        ' below.
        ConSAF_VENDAS.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConSAF_VENDAS.Open()

        Dim G1, G2, G3, G4, G5, G6 As String
        Dim Gpreco2, sql, SQL_WHERE As String

        ' The column order fixes the ordinals read in the loop. G1 holds 0 to 4, G2 5 to 9, G3 10
        ' to 14, G4 15 to 19, G5 20 to 26, G6 27 to 29, and the four static totals 30 to 33.
        ' Adding or moving a column shifts every later ordinal.
        G1 = "DS.CodigoDocumento, DS.CodigoTipoDocumento, DS.CodigoCAE, DS.DataRegistoDiario, DataHoraDaVenda,"
        G2 = "DS.EstadoDoDocumento, DS.DataDaUltimaModificacaoAGT, DS.MotivoDaAlteracaoDoEstado, DS.UsernameUltimoModificador, UsernameEmissorDaFactura,"
        G3 = "DS.AssinaturaDigital,  DS.VersaoDaChave, DS.DataDaAssinaturaDigital, DS.CodigoCliente, DS.EnderecoDeCaragaXML,"
        G4 = "DS.EnderecoDeDescargaXML, DS.ListaDeprodutosXML, DS.ValorTotalSemDesconto, DS.ValorTotalDoDesconto, DS.ValorTotalDoImposto,"
        G5 = "DS.ValorDebito, DS.ValorCredito, DS.AnoFiscal, DS.PeriodoTributario, DS.CodigoSerie, DS.DataEnvioDaMercadoria, DS.FormasDePagamento,"
        G6 = "DS.OrigemDoDocumento, DS.MoedaXML, DS.AcordosXML,"

        ' G6 ends with a comma, so this last group joins the list without one of its own.
        Dim GPrecoNOHAASH As String = "GrossTotalNoHash, NetTotalEstatico, ImpostoEstatico, DescontoEstatico"

        Dim Gimpost As String = ""

        Gpreco2 = G1 + G2 + G3 + G4 + G5 + G6 + GPrecoNOHAASH + Gimpost


        SQL_WHERE = ""


        Dim WHEREASF_VENDAS As String
        Dim FROM_tb100 As String

        FROM_tb100 = "tb100DocumentosSaft as DS"

        ' CDATE converts the stored text to a date so that BETWEEN compares dates and not strings.
        WHEREASF_VENDAS = " where (CDATE(DS.DataRegistoDiario) BETWEEN ? AND ?)" & SQL_WHERE & ""

        sql = ("SELECT " & Gpreco2 & " FROM " & FROM_tb100 & "" _
            & WHEREASF_VENDAS & " order by DS.DataHoraDaVenda ASC")

        CmDSAf_VENDASS.CommandText = sql
        CmDSAf_VENDASS.CommandType = System.Data.CommandType.Text
        CmDSAf_VENDASS.Connection = ConSAF_VENDAS
        ' OleDb binds ? markers by position, not by name, so the start date must be added before
        ' the end date.
        CmDSAf_VENDASS.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        CmDSAf_VENDASS.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50

        Dim DRrSAF_VENDASS As OleDbDataReader
        Dim lista As New List(Of SaftInvoce)
        DRrSAF_VENDASS = CmDSAf_VENDASS.ExecuteReader()
        Try

        Dim i As Double = 0
        Dim EntryDate As Date



        Dim netToal, impost As Double


        ' Each column is converted implicitly into a typed property. A NULL in a column read into
        ' a String, Integer or Date property makes the conversion fail and stops the whole read.
        While DRrSAF_VENDASS.Read
            Dim F As New SaftInvoce

            ' Hash10, HashControl10 and SystemEntryDate are filled from the signature, key-version
            ' and signature-date columns, at ordinals 10 to 12.
            F.InvoiceNo = DRrSAF_VENDASS(0)
            F.InvoiceType = DRrSAF_VENDASS(1)
            F.EACCode = DRrSAF_VENDASS(2)
            F.InvoiceDate = (ConversaoPARAELIMINAR.FORMATAR_DATA_AAAA_MM_DD(DRrSAF_VENDASS(3)))
            EntryDate = DRrSAF_VENDASS(4)
            F.InvoiceStatus = DRrSAF_VENDASS(5)
            F.InvoiceStatusDate = (DRrSAF_VENDASS(6))
            F.Aux_Reason = DRrSAF_VENDASS(7)
            F.SourceID_1_Modificador = DRrSAF_VENDASS(8)
            F.SourceID_2_Criador = DRrSAF_VENDASS(9)
            F.Hash10 = DRrSAF_VENDASS(10)
            F.HashControl10 = DRrSAF_VENDASS(11)
            F.SystemEntryDate = DRrSAF_VENDASS(12)
            F.CustomerID = DRrSAF_VENDASS(13)

            ' The two address columns are kept as raw objects until the end of the loop, where
            ' they are turned into EnderecoAGT values.
            Dim xmlend1, xmlend2 As Object
            xmlend1 = DRrSAF_VENDASS(14)
            xmlend2 = DRrSAF_VENDASS(15)


            F.LISTA_DE_ITENS = DRrSAF_VENDASS(16)

            Dim CLI, ST2, DESC As Double
            CLI = DRrSAF_VENDASS(17)
            ST2 = DRrSAF_VENDASS(18)
            DESC = DRrSAF_VENDASS(19)

            impost = CLI - ST2  ' ja coloquei este campo no historico das factura as 
            netToal = impost + DESC

            '' valor para o total

            F.DebitAmount = DRrSAF_VENDASS(20).ToString.Replace(".", ",")
            ' The debit and credit values have "." replaced by ",", so 12.5 becomes "12,5". The
            ' totals loop parses them back with CDbl, so the comma must be the decimal separator
            ' of the running culture.
            F.CreditAmount = DRrSAF_VENDASS(21).ToString.Replace(".", ",")


            F.FiscalYear = DRrSAF_VENDASS(22)
            F.Period1 = DRrSAF_VENDASS(23)
            F.Serie_code_1 = DRrSAF_VENDASS(24)
            ' DataEnvioDaMercadoria, at ordinal 25, must convert to Date.
            F.DataEnvio = (DRrSAF_VENDASS(25))

            F.Forma_de_pgamentoXML_AGT = DRrSAF_VENDASS(26)

            F.SourceBilling = DRrSAF_VENDASS(27)
            F.MoedaExtrangeiraXML = DRrSAF_VENDASS(28)
            F.AcordosXML = DRrSAF_VENDASS(29)
            F.GrossTotalJaNoFormatoAGT = DRrSAF_VENDASS(30)
            F.NetTotalJaNoFormatoAGT = DRrSAF_VENDASS(31)
            F.TaxPayableJaNoFormatoAGT = DRrSAF_VENDASS(32)

            Dim FR_ANULLATION As String = DRrSAF_VENDASS(33)


            ' The three special-regime indicators are always 0 for every document read here.
            F.SelfBillingIndicator = 0
            F.CashVATSchemeIndicator = 0
            F.ThirdPartiesBillingIndicator = 0
            '   MANCANDO OS CAMPOS DE MOEDA EXTRANGEIRA
            F.EnderecoDeCargaAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(xmlend1)
            ' Loading goes to ShipFrom and unloading goes to ShipTo when the XML is written.
            F.EnderecoDeDescargaAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(xmlend2)

            lista.Add(F)
        End While


        Finally
            ' Runs on both normal exit and exceptions during the read loop, so the reader and
            ' connection are released before the list is returned or the error propagates.
            DRrSAF_VENDASS.Close()
            ConSAF_VENDAS.Close()
        End Try
        Return lista

    End Function


    ''' <summary>
    ''' Writes the summary elements and then every invoice into the file. It returns True on every
    ''' path that finishes, and failures surface only as exceptions.
    ''' </summary>
    Public Shared Function ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA(Data_Inicio50 As Date, Data_fim50 As Date) As Boolean


        Dim lista As New List(Of SaftInvoce)


        lista = LISTAR_TODAS_VENDAS(Data_Inicio50, Data_fim50)

        ' Declared as String but incremented numerically, so after three documents it holds "3"
        ' for NumberOfEntries. It counts every document, whatever its status.
        Dim indice As String = 0


        '     LISTA DE TODAS AS VENDAS

        Dim auxDEBITO As Double = 0
        Dim auxCredito As Double = 0

        For Each i As SaftInvoce In lista

            indice += 1
            ' Only status "N", in either case, adds to the totals. For three documents where one
            ' has status "A", NumberOfEntries is 3 and the totals cover the other two.
            If UCase(i.InvoiceStatus) = "N" Then
                auxDEBITO += CDbl(i.DebitAmount)
                auxCredito += CDbl(i.CreditAmount)

            End If
        Next

        ' The file is loaded from disk so the new elements are added to what earlier steps have
        ' already written.
        Dim doc As New Xml.XmlDocument

        '     OBTER OS BOXCADOS ANTERIORES
        doc.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim nodo_Nentries, nodo_TotalDeb, nodo_TotalCred As Xml.XmlElement
        nodo_Nentries = doc.CreateElement("NumberOfEntries")
        nodo_TotalDeb = doc.CreateElement("TotalDebit")
        nodo_TotalCred = doc.CreateElement("TotalCredit")
        '      teminar de contruir o xml
        Dim TotalDeticoStr, TotalAcreditoStr As String


        nodo_Nentries.InnerText = indice
        TotalDeticoStr = Converter.COLOCAR_NO_FORMATO_AGT(auxDEBITO)
        TotalAcreditoStr = Converter.COLOCAR_NO_FORMATO_AGT(auxCredito)


        nodo_TotalDeb.InnerText = TotalDeticoStr
        nodo_TotalCred.InnerText = TotalAcreditoStr


        ' The target is the first child of the root's third child. The summary is appended before
        ' any Invoice, so in that node it comes ahead of all invoices. A file with a different
        ' layout gives the wrong parent or an out-of-range failure.
        doc.DocumentElement.ChildNodes(2).ChildNodes(0).AppendChild(nodo_Nentries)
        doc.DocumentElement.ChildNodes(2).ChildNodes(0).AppendChild(nodo_TotalDeb)
        doc.DocumentElement.ChildNodes(2).ChildNodes(0).AppendChild(nodo_TotalCred)
        ' The file is saved here, before the invoice loop starts, so the summary stays in the file
        ' even if a later invoice fails.
        doc.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        For Each i As SaftInvoce In lista

            ' Each pass reloads the file, appends one invoice and saves again, so the file is
            ' rewritten once per document. Invoices written before a failure stay in the file.
            doc = New Xml.XmlDocument
            doc.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)
            Dim node As Xml.XmlElement

            Dim forma_peamneto, Moeda_extrangeira, accord As Object
            Dim str As String

            Moeda_extrangeira = ""

            ' Any currency fragment that mentions AOA is treated as local currency and left out.
            Dim naoEhAOA As Boolean = i.MoedaExtrangeiraXML.ToString.Contains("AOA") = False

            ' A fragment is skipped when it is "VAZIO" in any case, empty or "0". For example,
            ' "vazio" or "0" adds nothing to DocumentTotals.
            If UCase(i.MoedaExtrangeiraXML) <> "VAZIO" And naoEhAOA And i.MoedaExtrangeiraXML <> "" And i.MoedaExtrangeiraXML <> "0" Then
                Moeda_extrangeira = i.MoedaExtrangeiraXML

            End If
            accord = ""
            ' Agreements use the same empty markers as the currency fragment but have no AOA
            ' check.
            If UCase(i.AcordosXML) <> "VAZIO" And i.AcordosXML <> "" And i.AcordosXML <> "0" Then
                accord = i.AcordosXML

            End If
            ' Payment methods follow the same filter. The surviving fragments are appended after
            ' GrossTotal in the order currency, agreements, payments.
            forma_peamneto = ""
            If UCase(i.Forma_de_pgamentoXML_AGT) <> "VAZIO" And i.Forma_de_pgamentoXML_AGT <> "" And i.Forma_de_pgamentoXML_AGT <> "0" Then
                forma_peamneto = i.Forma_de_pgamentoXML_AGT

            End If
            ' Plain-text values are escaped. The item list, currency, agreements and payments
            ' go in as ready-made XML, so each must already be valid XML text. The first SourceID
            ' holds the last modifier, the second the issuer.
            node = doc.CreateElement("Invoice")
            ' Only the invoice number, the two SourceIDs, the customer ID and the address parts
            ' are escaped. The status, hashes, dates, type and totals are inserted as they are, so
            ' they must not contain XML special characters.
            str = "<InvoiceNo>" & System.Security.SecurityElement.Escape(i.InvoiceNo) & "</InvoiceNo>" & _
                                        "<DocumentStatus>" & _
                                            "<InvoiceStatus>" & "" & i.InvoiceStatus & "" & "</InvoiceStatus>" & _
                                            "<InvoiceStatusDate>" & "" & i.InvoiceStatusDate & "" & "</InvoiceStatusDate>" & _
                                            "<SourceID>" & "" & System.Security.SecurityElement.Escape(i.SourceID_1_Modificador) & "" & "</SourceID>" & _
                                            "<SourceBilling>" & "" & i.SourceBilling & "" & "</SourceBilling>" & _
                                         "</DocumentStatus>" & _
                                         "<Hash>" & "" & i.Hash10 & "" & "</Hash>" & _
                                         "<HashControl>" & "" & i.HashControl10 & "" & "</HashControl>" & _
                                         "<Period>" & "" & i.Period1 & "" & "</Period>" & _
                                         "<InvoiceDate>" & "" & ConversaoPARAELIMINAR.FORMATAR_DATA_AAAA_MM_DD(i.InvoiceDate) & "" & "</InvoiceDate>" & _
                                         "<InvoiceType>" & "" & i.InvoiceType & "" & "</InvoiceType>" & _
                                         "<SpecialRegimes>" & _
                                             "<SelfBillingIndicator>" & "" & i.SelfBillingIndicator & "" & "</SelfBillingIndicator>" & _
                                             "<CashVATSchemeIndicator>" & "" & i.CashVATSchemeIndicator & "" & "</CashVATSchemeIndicator>" & _
                                             "<ThirdPartiesBillingIndicator>" & "" & i.ThirdPartiesBillingIndicator & "" & "</ThirdPartiesBillingIndicator>" & _
                                         "</SpecialRegimes>" & _
                                         "<SourceID>" & "" & System.Security.SecurityElement.Escape(i.SourceID_2_Criador) & "" & "</SourceID>" & _
                                         "<EACCode>" & "" & i.EACCode & "" & "</EACCode>" & _
                                         "<SystemEntryDate>" & "" & i.SystemEntryDate & "" & "</SystemEntryDate>" & _
                                         "<CustomerID>" & "" & System.Security.SecurityElement.Escape(i.CustomerID) & "" & "</CustomerID>" & _
                                          "<ShipTo>" & _
                                              "<Address>" & _
                                                   "<AddressDetail>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeDescargaAGT.EnderecoCompleto) & "" & "</AddressDetail>" & _
                                                   "<City>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeDescargaAGT.Cidade) & "" & "</City>" & _
                                                   "<Country>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeDescargaAGT.CodigoPais) & "" & "</Country>" & _
                                              "</Address>" & _
                                          "</ShipTo>" & _
                                          "<ShipFrom>" & _
                                              "<Address>" & _
                                                  "<AddressDetail>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeCargaAGT.EnderecoCompleto) & "" & "</AddressDetail>" & _
                                                  "<City>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeCargaAGT.Cidade) & "" & "</City>" & _
                                                  "<Country>" & "" & System.Security.SecurityElement.Escape(i.EnderecoDeCargaAGT.CodigoPais) & "" & "</Country>" & _
                                              "</Address>" & _
                                        "</ShipFrom>" & i.LISTA_DE_ITENS & _
                                        "<DocumentTotals>" & _
                                           "<TaxPayable>" & i.TaxPayableJaNoFormatoAGT & "</TaxPayable>" & _
                                           "<NetTotal>" & i.NetTotalJaNoFormatoAGT & "</NetTotal>" & _
                                           "<GrossTotal>" & i.GrossTotalJaNoFormatoAGT & "</GrossTotal>" & Moeda_extrangeira & accord & forma_peamneto & _
                                        "</DocumentTotals>"

            ' Parsing happens here. Malformed text in the item list or any fragment throws an
            ' XmlException, and the current invoice is not saved.
            node.InnerXml = str

            ' Uses the same parent as the summary elements, so the invoices follow them in
            ' document order.
            doc.DocumentElement.ChildNodes(2).ChildNodes(0).AppendChild(node)

            ' Saving inside the loop means the file on disk always ends with the last invoice that
            ' was appended successfully.
            doc.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
        Next

        ' Reached only when every document was written.
        Return True


    End Function
End Class
