''' <summary>
''' One WorkDocument entry, shaped like the stock movement but with WorkStatus, WorkDate, WorkType,
''' EACCode and TaxPointDate, and without ShipTo (its schema has none), ShipFrom or
''' MovementStartTime. Each field's default is written unchanged unless the caller overwrites it.
''' </summary>
Public Class SaftWorkDocument

    '?INDICADOR DO MOVIMENTO DE STOCK COM DOCUMNTOS DE REFERENCIA
    Public DocumentNumber As String = "001"                 'max(60)

    '--- STATUS DO DOCUMENTO] DOCUMENTO 
    Public WorkStatus As String = "AO"                  '?
    Public WorkStatusDate As String = "Corrente"       '?
    Public SourceID1 As String = "Luanda"                   'max(30)
    Public SourceBilling As String = "Avenida Eng. Torvalor"

    '--- HASH ---
    Public Hash10 As String = "Avenida Eng. Torvalor" '?NUMERO DE CERTIFICACAO DE SOFTWARE
    Public HashControl10 As String = "CYDARA"     '?

    '--- DADOS DO DOCUMENTO DE TRABALHO
    Public Periodo As String = "CYDARA"               '?
    Public WorkDate As String = "CYDARA"          '?
    Public WorkType As String = "CYDARA"          '?
    Public SourceID2 As String = "CYDARA"             'max(30)
    Public EACCode As String = "CYDARA"             '?
    Public SystemEntryDate As String = "CYDARA"       '?
    Public CustomerID As String = "CYDARA"            'max(30)


    '--- DADOS DO CLIENTE DA NOTA DE ENCOMENDA
    Public AddressDetail1 As String = "CYDARA"        'max(100)
    Public City1 As String = "CYDARA"                 'max(100)
    Public Country1 As String = "CYDARA"              'max(100)


    '--- DADOS DA MERCADORIAS COMPRADAS
    Public LineNumber As String = "CYDARA"            'max(6)
    Public ProductCode As String = "CYDARA"           'max(200)
    Public ProductDescription As String = "CYDARA"    'min(3)'max(200)
    Public Quantity As String = "CYDARA"
    Public UnitOfMeasure As String = "CYDARA"
    Public UnitPrice As String = "CYDARA"
    Public TaxPointDate As String = "CYDARA"
    Public Description As String = "CYDARA"
    Public CreditAmount As String = "CYDARA"

    '--- DADOS DO IMPOSTO ----
    Public TaxType As String = "CYDARA"
    Public TaxCountryRegion As String = "CYDARA"
    Public TaxCode As String = "CYDARA"
    Public TaxPercentage As String = "CYDARA"

    '--- DADOS FINAIS DA FATURA ---
    Public TaxPayable As String = "CYDARA"
    Public NetTotal As String = "CYDARA"
    Public GrossTotal As String = "CYDARA"

    ''' <summary>
    ''' Appends one WorkDocument, reloading and saving the whole file on each call. Fields are not
    ''' escaped, so each must already be valid XML text, or InnerXml throws and nothing is saved.
    ''' </summary>
    Public Shared Sub ADICIONAR_UM_MOVIMENTO(oo As SaftWorkDocument)
        '--- CARREGA O DOCUMENTO COMPLETAMENTE ---
        Dim xmlfonte As New Xml.XmlDocument
        xmlfonte.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim ElementoSaftWorkDocument As Xml.XmlElement = xmlfonte.CreateElement("WorkDocument")
        Dim InnerTextStockMovement As String = "<DocumentNumber>" & oo.DocumentNumber & "</DocumentNumber>" &
                                                "<DocumentStatus><WorkStatus>" & oo.WorkStatus & "</WorkStatus>" &
                                                "<WorkStatusDate>" & oo.WorkStatusDate & "</WorkStatusDate>" &
                                                "<SourceID>" & oo.SourceID1 & "</SourceID>" &
                                                "<SourceBilling>" & oo.SourceBilling & "</SourceBilling></DocumentStatus>" &
                                                "<Hash>" & oo.Hash10 & "</Hash>" &
                                                "<HashControl>" & oo.HashControl10 & "</HashControl>" &
                                                "<Period>" & oo.Periodo & "</Period>" &
                                                "<WorkDate>" & oo.WorkDate & "</WorkDate>" &
                                                "<WorkType>" & oo.WorkType & "</WorkType>" &
                                                "<SourceID>" & oo.SourceID2 & "</SourceID>" &
                                                "<EACCode>" & oo.EACCode & "</EACCode>" &
                                                "<SystemEntryDate>" & oo.SystemEntryDate & "</SystemEntryDate>" &
                                                "<CustomerID>" & oo.CustomerID & "</CustomerID>" &
                                                "<Line>" & '-----FIM DOS DADOS DO DDT---
                                                "<LineNumber>" & oo.LineNumber & "</LineNumber>" & '--------INICIO DOS DADOS DO PRODUTO--
                                                "<ProductCode>" & oo.ProductCode & "</ProductCode>" &
                                                "<ProductDescription>" & oo.ProductDescription & "</ProductDescription>" &
                                                "<Quantity>" & oo.Quantity & "</Quantity>" &
                                                "<UnitOfMeasure>" & oo.UnitOfMeasure & "</UnitOfMeasure>" &
                                                "<UnitPrice>" & oo.UnitPrice & "</UnitPrice>" &
                                                "<TaxPointDate>" & oo.TaxPointDate & "</TaxPointDate>" &
                                                "<Description>" & oo.Description & "</Description>" &
                                                "<CreditAmount>" & oo.CreditAmount & "</CreditAmount><Tax>" & '-FIM DOS DADOS DO PRODUTO---
                                                "<TaxType>" & oo.TaxType & "</TaxType>" & '--------INICIO DOS DADOS DO IMPOSTO---
                                                "<TaxCountryRegion>" & oo.TaxCountryRegion & "</TaxCountryRegion>" &
                                                "<TaxCode>" & oo.TaxCode & "</TaxCode>" &
                                                "<TaxPercentage>" & oo.TaxPercentage & "</TaxPercentage></Tax></Line>" & '-FIM DOS DADOS DO IMPOSTO---
                                                "<DocumentTotals><TaxPayable>" & oo.TaxPayable & "</TaxPayable>" & '----INICIO DOS DADOS DO FINAIS DA FATURA----
                                                "<NetTotal>" & oo.NetTotal & "</NetTotal>" &
                                                "<GrossTotal>" & oo.GrossTotal & "</GrossTotal></DocumentTotals>" '------FIM DOS DADOS DO FINAIS DA FATURA----

        ElementoSaftWorkDocument.InnerXml = InnerTextStockMovement
        ' Targets the third child of the third child of the root, the container right after the
        ' stock movement one. Indices count every node, so any node added before it shifts the
        ' target.
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(2).AppendChild(ElementoSaftWorkDocument)  '--- INSERE NO UL 
        xmlfonte.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)
    End Sub

    ''' <summary>
    ''' Writes NumberOfEntries, TotalDebit and TotalCredit in that order, then one WorkDocument per
    ''' listed item after them in the same container.
    ''' </summary>
    Public Shared Function ADICIONAR_TODOS(NumberOfEntries50 As String, TotalDebit50 As String, TotalCredit50 As String) As Boolean
        '--- CARREGA O DOCUMENTO COMPLETAMENTE ---
        Dim xmlfonte As New Xml.XmlDocument
        xmlfonte.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Dim elemento_NumberOfEntries As Xml.XmlElement = xmlfonte.CreateElement("NumberOfEntries")
        Dim elemento_TotalDebit As Xml.XmlElement = xmlfonte.CreateElement("TotalDebit")
        Dim elemento_TotalCredit As Xml.XmlElement = xmlfonte.CreateElement("TotalCredit")

        elemento_NumberOfEntries.InnerText = NumberOfEntries50
        ' CDbl reads both totals with the current culture before formatting. Empty or non-numeric
        ' text throws before anything is saved.
        elemento_TotalDebit.InnerText = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(CDbl(TotalDebit50))
        elemento_TotalCredit.InnerText = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(CDbl(TotalCredit50))

        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(2).AppendChild(elemento_NumberOfEntries)
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(2).AppendChild(elemento_TotalDebit)
        xmlfonte.DocumentElement.ChildNodes(2).ChildNodes(2).AppendChild(elemento_TotalCredit)

        ' Must be saved before the loop, since each document reloads the file from disk and would
        ' otherwise lose these totals.
        xmlfonte.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        '------------------------------------------------------------------------------------
        '-------Aqui vou Criar uma lista de movimentos e para cada movimento chamo UM_MOVIMENTO
        '------------------------------------------------------------------------------------

        Dim lista_de_movimentos As New List(Of SaftWorkDocument)
        ' LISTAR_WORK_DOCUMENT returns an empty list, so only the three totals end up in the file.
        lista_de_movimentos = LISTAR_WORK_DOCUMENT() '--- obtem a lista de movimentos de stock.
        For Each movimento_de_stock As SaftWorkDocument In lista_de_movimentos
            ADICIONAR_UM_MOVIMENTO(movimento_de_stock)
        Next

        ' Always returns True; any failure reaches the caller as an exception instead.
        Return True
    End Function

    Public Shared Function LISTAR_WORK_DOCUMENT()
        Dim objecto As New SaftWorkDocument '--- PARA IR BUSCAR O MOLDE DA FUNCAO NAO-SHARED. 
        Dim lista As New List(Of SaftWorkDocument) '--- INICIALIZA A LISTA DE DOCUMENTOS DE STOCK.

        Return lista
    End Function
End Class
