''' <summary>
''' Holds one stock movement in public string fields with placeholder defaults, and writes movements
''' into the XML file at MODULOSAFT.Caminho_do_Saft_em_Criacao. ADICIONAR_TODOS first appends the
''' movement-line count and the total quantity to the second child of the root's third child, and
''' saves. It then gets movements from LISTA_DE_MOVIMENTOS_DE_STOCK and passes each one to
''' ADICIONAR_UM_MOVIMENTO, which reloads the file, appends one StockMovement element to that same
''' node and saves again. The list returned here is always empty, so only the two totals are
''' written. Every step reads and rewrites the whole file, so calls on the same path must not
''' overlap.
''' </summary>
Public Class SaftStockMovement

    '--- ESTE MODULO E ESTA CLASSE NAO VAO SER UTEIS NO PROJECTO PORQUE A EMPRESA NAO TEM STOCKS.
    '?INDICADOR DO MOVIMENTO DE STOCK COM DOCUMNTOS DE REFERENCIA
    Public DocumentNumber As String = "001"                 'max(60)

    '--- STATUS DO DOCUMENTO] DOCUMENTO 
    Public MovementStatus As String = "AO"                  '?
    ''' <summary>
    ''' Every field keeps its default and is written exactly as it stands unless the caller assigns
    ''' a new value before calling ADICIONAR_UM_MOVIMENTO.
    ''' </summary>
    Public MovementStatusDate As String = "Corrente"        '?
    Public SourceID1 As String = "Luanda"                   'max(30)
    Public SourceBilling As String = "Avenida Eng. Torvalor"

    '--- HASH ---
    Public Hash10 As String = "Avenida Eng. Torvalor" '?NUMERO DE CERTIFICACAO DE SOFTWARE
    Public HashControl10 As String = "CYDARA"     '?

    '--- DADOS DA NOTA DE ENCOMENDA
    Public Periodo As String = "CYDARA"               '?
    Public MovementDate As String = "CYDARA"          '?
    Public MovementType As String = "CYDARA"          '?
    Public SystemEntryDate As String = "CYDARA"       '?
    ''' <summary>
    ''' Goes into the movement's CustomerID element. SourceID2 fills a second SourceID element,
    ''' apart from the one inside DocumentStatus.
    ''' </summary>
    Public CustomerID As String = "CYDARA"            'max(30)
    Public SourceID2 As String = "CYDARA"             'max(30)

    '--- DADOS DO CLIENTE DA NOTA DE ENCOMENDA
    Public AddressDetail1 As String = "CYDARA"        'max(100)
    ''' <summary>
    ''' Fields ending in 1 fill ShipTo, and the matching fields ending in 2 fill ShipFrom.
    ''' </summary>
    Public City1 As String = "CYDARA"                 'max(100)
    Public Country1 As String = "CYDARA"              'max(100)

    Public AddressDetail2 As String = "CYDARA"        'max(100)
    Public City2 As String = "CYDARA"                 'max(100)
    Public Country2 As String = "CYDARA"              'max(100)

    '--- DADOS DA MERCADORIAS COMPRADAS
    Public MovementStartTime As String = "CYDARA"
    ''' <summary>
    ''' Each movement carries exactly one Line element, built from these fields and the tax fields.
    ''' </summary>
    Public LineNumber As String = "CYDARA"            'max(6)
    Public ProductCode As String = "CYDARA"           'max(200)
    Public ProductDescription As String = "CYDARA"    'min(3)'max(200)
    Public Quantity As String = "CYDARA"
    Public UnitOfMeasure As String = "CYDARA"
    Public UnitPrice As String = "CYDARA"
    Public Description As String = "CYDARA"
    Public CreditAmount As String = "CYDARA"

    '--- DADOS DO IMPOSTO ----
    Public TaxType As String = "CYDARA"
    Public TaxCountryRegion As String = "CYDARA"
    Public TaxCode As String = "CYDARA"
    Public TaxPercentage As String = "CYDARA"

    '--- DADOS FINAIS DA FATURA ---
    Public TaxPayable As String = "CYDARA"
    ''' <summary>
    ''' Written under DocumentTotals, after the Line element.
    ''' </summary>
    Public NetTotal As String = "CYDARA"
    Public GrossTotal As String = "CYDARA"

    ''' <summary>
    ''' Field values are concatenated as raw markup without escaping. A value containing &lt; or
    ''' &amp; has to be valid XML already, or the InnerXml assignment throws and nothing is saved.
    ''' </summary>
    Public Shared Sub ADICIONAR_UM_MOVIMENTO(oo As SaftStockMovement)
        '--- CARREGA O DOCUMENTO COMPLETAMENTE ---
        Dim xmlfonte As New Xml.XmlDocument
        ' Loads the whole file anew on each call, so a movement appended by an earlier call is
        ' kept.
        xmlfonte.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim ElementoSaftStockMovement As Xml.XmlElement = xmlfonte.CreateElement("StockMovement")
        Dim InnerTextStockMovement As String = "<DocumentNumber>" & oo.DocumentNumber & "</DocumentNumber>" &
                                                "<DocumentStatus><MovementStatus>" & oo.MovementStatus & "</MovementStatus>" &
                                                "<MovementStatusDate>" & oo.MovementStatusDate & "</MovementStatusDate>" &
                                                "<SourceID>" & oo.SourceID1 & "</SourceID>" &
                                                "<SourceBilling>" & oo.SourceBilling & "</SourceBilling></DocumentStatus>" &
                                                "<Hash>" & oo.Hash10 & "</Hash>" &
                                                "<HashControl>" & oo.HashControl10 & "</HashControl>" &
                                                "<Period>" & oo.Periodo & "</Period>" &
                                                "<MovementDate>" & oo.MovementDate & "</MovementDate>" &
                                                "<MovementType>" & oo.MovementType & "</MovementType>" &
                                                "<SystemEntryDate>" & oo.SystemEntryDate & "</SystemEntryDate>" &
                                                "<CustomerID>" & oo.CustomerID & "</CustomerID>" &
                                                "<SourceID>" & oo.SourceID2 & "</SourceID>" & '-------FIM DOS DADOS DO DOCUMENTO.---
                                                "<ShipTo><Address><AddressDetail>" & oo.AddressDetail1 & "</AddressDetail>" & '------INICIO DOS DADOS DO CLIENTE---
                                                "<City>" & oo.City1 & "</City>" &
                                                "<Country>" & oo.Country1 & "</Country></Address></ShipTo>" &
                                                "<ShipFrom><Address><AddressDetail>" & oo.AddressDetail2 & "</AddressDetail>" &
                                                "<City>" & oo.City2 & "</City>" &
                                                "<Country>" & oo.Country2 & "</Country></Address></ShipFrom>" &
                                                "<MovementStartTime>" & oo.MovementStartTime & "</MovementStartTime><Line>" & '-----FIM DOS DADOS DO CLIENTE---
                                                "<LineNumber>" & oo.LineNumber & "</LineNumber>" & '--------INICIO DOS DADOS DO PRODUTO--
                                                "<ProductCode>" & oo.ProductCode & "</ProductCode>" &
                                                "<ProductDescription>" & oo.ProductDescription & "</ProductDescription>" &
                                                "<Quantity>" & oo.Quantity & "</Quantity>" &
                                                "<UnitOfMeasure>" & oo.UnitOfMeasure & "</UnitOfMeasure>" &
                                                "<UnitPrice>" & oo.UnitPrice & "</UnitPrice>" &
                                                "<Description>" & oo.Description & "</Description>" &
                                                "<CreditAmount>" & oo.CreditAmount & "</CreditAmount><Tax>" & '-FIM DOS DADOS DO PRODUTO---
                                                "<TaxType>" & oo.TaxType & "</TaxType>" & '--------INICIO DOS DADOS DO IMPOSTO---
                                                "<TaxCountryRegion>" & oo.TaxCountryRegion & "</TaxCountryRegion>" &
                                                "<TaxCode>" & oo.TaxCode & "</TaxCode>" &
                                                "<TaxPercentage>" & oo.TaxPercentage & "</TaxPercentage></Tax></Line>" & '-FIM DOS DADOS DO IMPOSTO---
                                                "<DocumentTotals><TaxPayable>" & oo.TaxPayable & "</TaxPayable>" & '----INICIO DOS DADOS DO FINAIS DA FATURA----
                                                "<NetTotal>" & oo.NetTotal & "</NetTotal>" &
                                                "<GrossTotal>" & oo.GrossTotal & "</GrossTotal></DocumentTotals>" '------FIM DOS DADOS DO FINAIS DA FATURA----

        ' Parsing happens here: the string has to form well-formed child elements, nested as
        ' DocumentStatus, ShipTo, ShipFrom, Line with Tax, and DocumentTotals.
        ElementoSaftStockMovement.InnerXml = InnerTextStockMovement
        ' Third child of the root, then its second child. Both have to exist, or the append fails.
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(1).AppendChild(ElementoSaftStockMovement)  '--- INSERE NO UL 
        xmlfonte.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
    End Sub

    ''' <summary>
    ''' Takes the count and the total as strings. The count is written unchanged. The total goes
    ''' through CDbl, which follows the current culture and throws on non-numeric text, before
    ''' COLOCAR_NO_FORMATO_AGT formats it.
    ''' </summary>
    Public Shared Function ADICIONAR_TODOS(NumberOfEntries50 As String, TotalDebit50 As String) As Boolean
        '--- CARREGA O DOCUMENTO COMPLETAMENTE ---
        Dim xmlfonte As New Xml.XmlDocument
        xmlfonte.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim elemento_NumberOfMovementLines As Xml.XmlElement = xmlfonte.CreateElement("NumberOfMovementLines")
        Dim elemento_TotalQuantityIssued As Xml.XmlElement = xmlfonte.CreateElement("TotalQuantityIssued")

        elemento_NumberOfMovementLines.InnerText = NumberOfEntries50
        ' For example, "1500" becomes 1500.0, which is then formatted by COLOCAR_NO_FORMATO_AGT.
        elemento_TotalQuantityIssued.InnerText = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(CDbl(TotalDebit50))

        ' Both totals are appended and saved before any movement is added, so they come before the
        ' StockMovement elements in the target node.
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(1).AppendChild(elemento_NumberOfMovementLines)
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(1).AppendChild(elemento_TotalQuantityIssued)

        ' The totals are saved at this point, so they stay in the file even if a later movement
        ' fails to write.
        xmlfonte.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        '------------------------------------------------------------------------------------
        '-------Aqui vou Criar uma lista de movimentos e para cada movimento chamo UM_MOVIMENTO
        '------------------------------------------------------------------------------------

        Dim lista_de_movimentos As New List(Of SaftStockMovement)
        ' The returned list is empty, so the loop below adds no StockMovement element.
        lista_de_movimentos = LISTA_DE_MOVIMENTOS_DE_STOCK() '--- obtem a lista de movimentos de stock.
        For Each movimento_de_stock As SaftStockMovement In lista_de_movimentos
            ADICIONAR_UM_MOVIMENTO(movimento_de_stock)
        Next

        ' Returns True whenever no exception occurs. A failure surfaces as an exception, never as
        ' False.
        Return True
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object. The caller's assignment to a List
    ''' depends on implicit conversion being allowed.
    ''' </summary>
    Public Shared Function LISTA_DE_MOVIMENTOS_DE_STOCK()
        Dim lista As New List(Of SaftStockMovement) '--- INICIALIZA A LISTA DE DOCUMENTOS DE STOCK.

        ' Nothing is added between creation and return, so the list always has zero items.
        Return lista
    End Function
End Class
