' Builds the electronic-invoice submission JSON by string concatenation, with one method per
' fragment and the outer methods joining the inner fragments.
' DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON writes the submission header and calls
' DE_LISTA_DE_DOCUMENTOS_PARA__LISTA_DE_DOCUMENTOS_JSON. That method calls
' DE_DOCUMENTO_PARA_DOCUMENTO_JSON once per document, which picks the product-lines or the
' payment-receipt fragment by document type and then adds the totals and withholdings. Most
' fragments are bare "key": value text with no enclosing braces, so the caller adds the commas and
' braces around them; moving a comma or bracket inside one method means changing its caller as
' well. Product taxes are rendered separately by DE_LISTA_DE_IMPOSTOS_PARA_JSON beforehand and
' stored as text on each line, and all members are Shared with no state kept between calls.
Imports System.Text
Public Class ConverterFE

    ''' <summary>
    ''' Only backslash, double quote and line breaks are rewritten. Backslashes are doubled first so
    ''' that the backslashes added by the later replacements are not doubled again. CRLF is replaced
    ''' before lone CR and LF, so "a" CRLF "b" becomes a\nb with one \n rather than two. Nothing or
    ''' "" returns "".
    ''' </summary>
    Private Shared Function EscaparJson(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then Return "" Else Return valor.Replace("\", "\\").Replace("""", "\""").Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
    End Function

    ''' <summary>
    ''' Returns "withholdingTaxList": [...] with one object per retention, holding type, description
    ''' and amount, each escaped and written as a JSON string. Nothing or an empty list gives the
    ''' key with an empty array. DE_DOCUMENTO_PARA_DOCUMENTO_JSON puts this fragment last and
    ''' appends the document's closing brace straight after the bracket.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_RETENCOES_PARA_JSON(ByVal listaImpostos As List(Of RetencoesNaFonteDoDocumento)) As String
        ' JSON: [ { ... }, { ... } ]
        Dim sb As New StringBuilder()
        sb.Append("""withholdingTaxList"": [")

        sb.Append(vbCrLf)

        If listaImpostos IsNot Nothing AndAlso listaImpostos.Count > 0 Then
            For i As Integer = 0 To listaImpostos.Count - 1
                Dim encomendaFE = listaImpostos(i)

                sb.Append("{")
                sb.Append(vbCrLf)

                sb.Append("""withholdingTaxType"":""" & EscaparJson(encomendaFE.withholdingTaxType) & """,")
                sb.Append(vbCrLf)
                sb.Append("""withholdingTaxDescription"":""" & EscaparJson(encomendaFE.withholdingTaxDescription) & """,")
                sb.Append(vbCrLf)
                sb.Append("""withholdingTaxAmount"":""" & EscaparJson(encomendaFE.withholdingTaxAmount) & """")
                sb.Append(vbCrLf)

                sb.Append("}")

                ' The separator goes after every element except the last: with three retentions,
                ' commas follow items 0 and 1 only, so the array never ends in a trailing comma.
                If i < listaImpostos.Count - 1 Then
                    sb.Append(",")
                    sb.Append(vbCrLf)
                End If
            Next i
        End If
        ' No newline follows the "]", so the caller's "}" lands directly after the bracket.
        sb.Append(vbCrLf)
        sb.Append("]")

        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Returns the "taxes": [...] fragment. It is stored as text in LinhaDoDocumentoFE.taxesJSON
    ''' and inserted as is by DE_LISTA_DE_PRODUTOS_PARA_JSON, which supplies the comma after it.
    ''' Nothing or an empty list yields an empty array.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_IMPOSTOS_PARA_JSON(ByVal listaImpostos As List(Of TaxaDoProduto)) As String
        ' JSON: [ { ... }, { ... } ]
        Dim sb As New StringBuilder()
        sb.Append("""taxes"": [")

        sb.Append(vbCrLf)

        If listaImpostos IsNot Nothing AndAlso listaImpostos.Count > 0 Then
            For i As Integer = 0 To listaImpostos.Count - 1
                Dim encomendaFE = listaImpostos(i)

                sb.Append("{")
                sb.Append(vbCrLf)

                ' Only these five TaxaDoProduto values are written, all as JSON strings, including
                ' the percentage and the amount; taxExemptionCod is not part of the output.
                sb.Append("""taxType"":""" & EscaparJson(encomendaFE.taxType_Codigo_do_Imposto) & """,")
                sb.Append(vbCrLf)
                sb.Append("""taxCountryRegion"":""" & EscaparJson(encomendaFE.taxCountryRegion_Codigo_Pais_do_Imposto) & """,")
                sb.Append(vbCrLf)
                sb.Append("""taxCode"":""" & EscaparJson(encomendaFE.taxCode_Codigo_do_Imposto) & """,")
                sb.Append(vbCrLf)
                sb.Append("""taxPercentage"":""" & EscaparJson(encomendaFE.taxPercentage_Percentagem_do_Imposto) & """,")
                sb.Append(vbCrLf)
                sb.Append("""taxContribution"":""" & EscaparJson(encomendaFE.taxContribution_Valor_do_Imposto) & """")
                sb.Append(vbCrLf)

                sb.Append("}")

                ' Same rule as in the retention list: a comma after each tax object except the
                ' last.
                If i < listaImpostos.Count - 1 Then
                    sb.Append(",")
                    sb.Append(vbCrLf)
                End If
            Next i
        End If
        sb.Append(vbCrLf)
        sb.Append("]")

        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Returns "paymentReceipt": { "sourceDocuments": [...] }, with one object per invoice being
    ''' paid: lineNo, a nested sourceDocumentID holding originatingON and documentDate, then
    ''' debitAmount and creditAmount. Values go between quotes as they stand, with no EscaparJson
    ''' call. The declared return is Object and holds the concatenated String. An empty list gives
    ''' an empty sourceDocuments array; a Nothing list makes the For Each throw.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(ByVal Lista_de_Factura_a_serem_pagas50 As List(Of FacturaParaRecebidoFE))
        Dim header As String
        Dim header_followed_by_footer As Object
        Dim footer As String
        Dim TotalDocumento As String
        Dim TotalSemImposto As String
        TotalDocumento = "0"
        TotalSemImposto = "0"
        Dim total As Object = ""


        Dim Q50 As New List(Of FacturaParaRecebidoFE)
        ' Q50 takes the caller's list reference; the New List created on the line above is
        ' discarded and the list is not copied.
        Q50 = Lista_de_Factura_a_serem_pagas50
        Dim cont = 0

        ' JSON: [ { ... }, { ... } ]
        total &= """sourceDocuments"": ["

        For Each p In Q50
            Dim StringEnlinha As String
            Dim Linha1 As String
            Dim Linha2 As String
            Dim Linha2TOTAL As String
            Dim Linha3 As String
            Dim Linha4 As String
            Dim Linha5 As String
            Dim Linha6 As String
            Dim Linha7 As String
            Dim FACTURAS As String
            StringEnlinha = ""
            ' cont counts the items already written, so a comma and newline go before every item
            ' except the first; for two invoices the text is {...} followed by , newline {...}.
            If cont = 0 Then
                StringEnlinha = ""
            Else
                StringEnlinha = "," + vbCrLf
            End If

            Linha1 = "{" + vbCrLf
            Linha2 = """lineNo"": " + """" + p.lineNo + """," + vbCrLf
            Linha2TOTAL = """sourceDocumentID"": {" + vbCrLf
            Linha3 = """originatingON"": " + """" + p.originatingON + """," + vbCrLf
            ' documentDate is the last key of sourceDocumentID, so it has no trailing comma, and
            ' Linha5 closes that nested object with "}," before the amounts follow.
            Linha4 = """documentDate"": " + """" + p.documentDate + """" + vbCrLf
            Linha5 = "}," + vbCrLf
            Linha6 = """debitAmount"": " + """" + p.debitAmount + """," + vbCrLf
            ' creditAmount is the last key of the invoice object, so it has no comma and FACTURAS
            ' closes the object.
            Linha7 = """creditAmount"": " + """" + p.creditAmount + """" + vbCrLf
            FACTURAS = "}"

            Dim Linha12345678 As String
            Dim LinhaLISTA As String
            Linha12345678 = Linha1 + Linha2 + Linha2TOTAL + Linha3 + Linha4 + Linha5 + Linha6 + Linha7 + FACTURAS

            LinhaLISTA = StringEnlinha + Linha12345678
            total &= LinhaLISTA

            cont += 1


        Next


        ' The array is closed and then wrapped in the paymentReceipt braces. The result ends with
        ' "}" and no comma, and DE_DOCUMENTO_PARA_DOCUMENTO_JSON adds the comma before
        ' documentTotals.
        total &= vbCrLf + "]" + vbCrLf


        header = """paymentReceipt"": {" + vbCrLf
        footer = vbCrLf + "}"
        header_followed_by_footer = header & total & footer
        DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON = header_followed_by_footer

    End Function
    ''' <summary>
    ''' Returns "lines": [...], with one object per LinhaDoDocumentoFE, and uses the same
    ''' comma-before-all-but-the-first rule as the payment list. Unlike the other arrays here, no
    ''' newline follows the opening bracket. An empty list gives "lines": [ newline ]; a Nothing
    ''' list makes the For Each throw. Values are concatenated without escaping, apart from
    ''' taxesJSON, which is already-built text.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_PRODUTOS_PARA_JSON(ByVal Lista_de_Produtos50 As List(Of LinhaDoDocumentoFE))
        Dim header As String
        Dim header_followed_by_footer As Object
        Dim footer As String
        Dim total As Object = ""

        Dim Q50 As New List(Of LinhaDoDocumentoFE)
        Q50 = Lista_de_Produtos50
        Dim cont = 0


        ' JSON: [ { ... }, { ... } ]
        For Each p In Q50
            Dim StringEnlinha As String
            Dim Linha1 As String
            Dim Linha2 As String
            Dim Linha3 As String
            Dim Linha4 As String
            Dim Linha5 As String
            Dim Linha6 As String
            Dim Linha7 As String
            Dim Linha8 As String
            Dim Linha9 As String
            Dim Linha10 As String
            Dim Linha11 As String
            Dim Linha12 As String
            Dim Linha13 As String
            Dim Linha14 As String
            Dim Linha15 As String
            Dim Linha16 As String
            Dim FACTURAS As String
            Dim LinhaStringDoObjecto As String
            StringEnlinha = ""
            If cont = 0 Then
                StringEnlinha = ""
            Else
                StringEnlinha = "," + vbCrLf
            End If

            Linha1 = "{" + vbCrLf
            Linha2 = """lineNumber"": " + """" + p.lineNumber + """," + vbCrLf
            Linha3 = """referenceInfo"": {" + vbCrLf
            ' taxesJSON must already hold a complete "taxes": [...] fragment; only the comma after
            ' it is added here. If it is empty, this comma follows the one that closes
            ' referenceInfo, and the line object stops being valid JSON.
            LinhaStringDoObjecto = p.taxesJSON & "," & vbCrLf
            Linha4 = """reference"": " + """" + p.reference + """," + vbCrLf
            Linha5 = """reason"": " + """" + p.reason + """," + vbCrLf
            Linha6 = """referenceItemLineNo"": " + """" + p.referenceItemLineNo + """" + vbCrLf
            Linha7 = "}," + vbCrLf
            Linha8 = """productCode"": " + """" + p.productCode + """," + vbCrLf
            Linha9 = """productDescription"": " + """" + p.productDescription + """," + vbCrLf
            Linha10 = """quantity"": " + """" + p.quantity + """," + vbCrLf
            Linha11 = """unitOfMeasure"":" + """" + p.unitOfMeasure + """," + vbCrLf
            Linha12 = """unitPrice"":" + """" + p.unitPrice + """," + vbCrLf
            Linha13 = """unitPriceBase"":" + """" + p.unitPriceBase + """," + vbCrLf
            Linha14 = """debitAmount"": " + """" + p.debitAmount + """," + vbCrLf
            Linha15 = """creditAmount"": " + """" + p.creditAmount + """," + vbCrLf
            Linha16 = """settlementAmount"": " + """" + p.settlementAmount + """" + vbCrLf
            FACTURAS = "}"
            Dim Linha1234 As String
            Dim Linha5678 As String
            Dim LinhaLISTA As String
            ' The order of the pieces, not the order of the Linha variables, sets the key order:
            ' lineNumber, productCode, productDescription, quantity, unitOfMeasure, unitPrice,
            ' unitPriceBase, debitAmount, creditAmount, then referenceInfo, taxes and
            ' settlementAmount.
            Linha1234 = Linha1 + Linha2 + Linha8 + Linha9 + Linha10 + Linha11 + Linha12 + Linha13 + Linha14
            ' Linha15 (creditAmount) ends with a comma because referenceInfo follows it. Linha7
            ' closes referenceInfo with "}," before the taxes text, and settlementAmount is last,
            ' so it has no comma before FACTURAS closes the object.
            Linha5678 = Linha15 + Linha3 + Linha4 + Linha5 + Linha6 + Linha7 + LinhaStringDoObjecto + Linha16 + FACTURAS
            LinhaLISTA = StringEnlinha + Linha1234 + Linha5678

            total &= LinhaLISTA

            cont += 1


        Next


        ' The header adds only "lines": [ and the footer adds a newline and ], so the first line
        ' object follows the bracket on the same line.
        header = """lines"": ["
        footer = vbCrLf + "]"
        header_followed_by_footer = header & total & footer
        DE_LISTA_DE_PRODUTOS_PARA_JSON = header_followed_by_footer

    End Function

    ''' <summary>
    ''' Builds "documentTotals": { taxPayable, netTotal, grossTotal }, where grossTotal is the sum
    ''' of the two inputs. For example, 14 and 100 write "14", "100" and "114". CStr formats with
    ''' the current culture, so a fractional value such as 14.5 uses that culture's decimal
    ''' separator. All three values are written as JSON strings.
    ''' </summary>
    Public Shared Function DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON(ByVal TotalImposto50 As Double, TotalSemImposto50 As Double)
        Dim header As String
        Dim header_followed_by_footer As String

        Dim totalImposto As String
        totalImposto = CStr(TotalImposto50)

        Dim Total As String
        Total = CStr(TotalSemImposto50)
        Dim TotalBruto As String
        TotalBruto = CStr(TotalImposto50 + TotalSemImposto50)
        Dim footer As String
        header_followed_by_footer = ""


        Dim FACTURAS As String


        Dim TotalTaxPayable As String
        Dim TotalBrutoLinha As String


        header = """documentTotals"": {" + vbCrLf
        FACTURAS = """taxPayable"": " + """" + totalImposto + """," + vbCrLf
        ' The variable names do not match the keys: FACTURAS carries taxPayable, TotalTaxPayable
        ' carries netTotal and TotalBrutoLinha carries grossTotal.
        TotalTaxPayable = """netTotal"": " + """" + Total + """," + vbCrLf
        TotalBrutoLinha = """grossTotal"": " + """" + TotalBruto + """" + vbCrLf
        footer = "}"

        header_followed_by_footer = header + FACTURAS + TotalTaxPayable + TotalBrutoLinha + footer

        DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON = header_followed_by_footer

    End Function

    ''' <summary>
    ''' Turns one Documento into a JSON object made of ten header keys, then the lines or
    ''' paymentReceipt fragment, then documentTotals and withholdingTaxList. Every header line,
    ''' companyName included, ends with a comma, so the chosen fragment follows it directly.
    ''' </summary>
    Public Shared Function DE_DOCUMENTO_PARA_DOCUMENTO_JSON(ByVal UmDocumento50 As Documento)
        Dim header_followed_by_footer As String
        Dim Documento_Inteiro As String
        Dim LISTA_DE_PRODUTOS_CRIADO_JSON As Object
        Dim DOCUMENTO_TOTAL_CRIADO_JSON As Object

        'So para efeito de display
        Dim QUALQUER_COISA = New Documento
        QUALQUER_COISA = UmDocumento50

        Dim CABECALHO_DOCUMENTO_LINHA_COMUM As String
        Dim CABECALHO_DOCUMENTO_LINHA_ALTERNATIVO As String
        Dim CABECALHO_DOCUMENTO_inteiro As String
        Dim footer As String
        Dim LINHA_COMUM As String
        Dim CABECALHO_DOCUMENTO_linha_esquerda_original As String
        Dim CABECALHO_DOCUMENTO_linha_direita_original As String
        Dim CABECALHO_DOCUMENTO_LINHA_1_CENTRAL As String
        Dim CABECALHO_DOCUMENTO_linha2_esquerdo As String
        Dim CABECALHO_DOCUMENTO_linha2_centro As String
        Dim CABECALHO_DOCUMENTO_linha3_esquerda As String
        Dim CABECALHO_DOCUMENTO_linha3_centro As String
        Dim CABECALHO_DOCUMENTO_linha4_centro As String
        Dim CABECALHO_DOCUMENTO_linha5_direita As String
        Dim CABECALHO_DOCUMENTO_linha6_direita As String
        Dim CABECALHO_DOCUMENTO_linha7_direita As String


        LINHA_COMUM = "{" + vbCrLf
        '1
        CABECALHO_DOCUMENTO_linha_esquerda_original = """documentNo"": " + """" + QUALQUER_COISA.documentNo + """," + vbCrLf
        CABECALHO_DOCUMENTO_LINHA_1_CENTRAL = """documentStatus"": " + """" + QUALQUER_COISA.documentStatus + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha2_esquerdo = """jwsDocumentSignature"": " + """" + QUALQUER_COISA.jwsDocumentSignature + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha2_centro = """documentDate"": " + """" + QUALQUER_COISA.documentDate + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha3_esquerda = """documentType"":" + """" + QUALQUER_COISA.documentType + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha3_centro = """eacCode"":" + """" + QUALQUER_COISA.eacCode + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha4_centro = """systemEntryDate"":" + """" + QUALQUER_COISA.systemEntryDate + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha5_direita = """customerTaxID"": " + """" + QUALQUER_COISA.customerTaxID + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha6_direita = """customerCountry"": " + """" + QUALQUER_COISA.customerCountry + """," + vbCrLf
        CABECALHO_DOCUMENTO_linha7_direita = """companyName"": " + """" + QUALQUER_COISA.companyName + """," + vbCrLf
        ' The header is joined in two parts, but the keys come out in the order of the assignments
        ' above, from documentNo first to companyName last.
        CABECALHO_DOCUMENTO_LINHA_COMUM = LINHA_COMUM + CABECALHO_DOCUMENTO_linha_esquerda_original + CABECALHO_DOCUMENTO_LINHA_1_CENTRAL + CABECALHO_DOCUMENTO_linha2_esquerdo + CABECALHO_DOCUMENTO_linha2_centro + CABECALHO_DOCUMENTO_linha3_esquerda + CABECALHO_DOCUMENTO_linha3_centro + CABECALHO_DOCUMENTO_linha4_centro
        CABECALHO_DOCUMENTO_LINHA_ALTERNATIVO = CABECALHO_DOCUMENTO_linha5_direita + CABECALHO_DOCUMENTO_linha6_direita + CABECALHO_DOCUMENTO_linha7_direita

        CABECALHO_DOCUMENTO_inteiro = CABECALHO_DOCUMENTO_LINHA_COMUM + CABECALHO_DOCUMENTO_LINHA_ALTERNATIVO

        Dim Q50 As New List(Of LinhaDoDocumentoFE)
        ' Q50, QDOCS50 and QRETENCOES50 refer to the document's own lists; the New List objects
        ' created in their declarations are replaced at once.
        Q50 = QUALQUER_COISA.lines


        Dim QDOCS50 As New List(Of FacturaParaRecebidoFE)
        QDOCS50 = QUALQUER_COISA.sourceDocuments

        Dim QRETENCOES50 As New List(Of RetencoesNaFonteDoDocumento)
        QRETENCOES50 = QUALQUER_COISA.withholdingTaxList

        Dim LISTA_DE_Produtos_OU_doc_JSON As Object
        Dim LISTA_DE_FACTURASESPECIAIS_CRIADO_JSON As Object

        LISTA_DE_Produtos_OU_doc_JSON = ""
        ' Types AR, RC and RG get the paymentReceipt fragment built from sourceDocuments; any
        ' other value gets the lines fragment built from lines. Only one of the two lists is read
        ' per document, so for an RC document the lines list is never touched, and for any other
        ' type sourceDocuments is never touched.
        If QUALQUER_COISA.documentType <> "AR" And QUALQUER_COISA.documentType <> "RC" And QUALQUER_COISA.documentType <> "RG" Then
            LISTA_DE_PRODUTOS_CRIADO_JSON = DE_LISTA_DE_PRODUTOS_PARA_JSON(Q50)
            LISTA_DE_Produtos_OU_doc_JSON = LISTA_DE_PRODUTOS_CRIADO_JSON
        Else
            LISTA_DE_FACTURASESPECIAIS_CRIADO_JSON = DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(QDOCS50) 'ESTE CODIGO NAO GErA VALOR NULO PORQUE DA FABRICAçAO USEI STRING
            LISTA_DE_Produtos_OU_doc_JSON = LISTA_DE_FACTURASESPECIAIS_CRIADO_JSON
        End If

        Dim totais50 As Object
        ' taxPayable and netTotal are passed into the Double parameters; grossTotal is always
        ' computed there and never read from the document.
        totais50 = DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON(QUALQUER_COISA.taxPayable, QUALQUER_COISA.netTotal) 'ESTE CODIGO NAO GErA VALOR NULO PORQUE DA FABRICAçAO USEI STRING


        Dim RETENCOES_CRIADO_JSON As Object
        ' The withholding list is rendered for every document type, so a Nothing or empty
        ' withholdingTaxList still writes an empty array.
        RETENCOES_CRIADO_JSON = DE_LISTA_DE_RETENCOES_PARA_JSON(QRETENCOES50)

        footer = "}"
        ' The fragments are joined with a comma and newline. For example, a document of type FT
        ' becomes { header keys, "lines": [...], "documentTotals": {...}, "withholdingTaxList":
        ' [...]}, with the closing brace placed right after the last bracket.
        Documento_Inteiro = CABECALHO_DOCUMENTO_inteiro & LISTA_DE_Produtos_OU_doc_JSON & "," & vbCrLf & totais50 & "," & vbCrLf & RETENCOES_CRIADO_JSON & footer

        DE_DOCUMENTO_PARA_DOCUMENTO_JSON = Documento_Inteiro
    End Function



    ''' <summary>
    ''' Wraps the documents in "documents": [...], calling DE_DOCUMENTO_PARA_DOCUMENTO_JSON once per
    ''' item in list order. A comma goes before every object except the first. An empty list yields
    ''' the key, two line breaks and ]. A Nothing list makes the For Each throw.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_DOCUMENTOS_PARA__LISTA_DE_DOCUMENTOS_JSON(ByVal Lista_de_Produtos50 As List(Of Documento))

        Dim LISTA_DE_TODOS_DOCUMENTOS As New List(Of Documento)
        Dim TODOS_DOCUMENTOS_EM_JSON As Object = ""
        Dim DOCUMENTO_EM_JSON As Object

        Dim cont As Integer

        LISTA_DE_TODOS_DOCUMENTOS = Lista_de_Produtos50
        cont = 0

        TODOS_DOCUMENTOS_EM_JSON = TODOS_DOCUMENTOS_EM_JSON & """documents"": [" & vbCrLf

        For Each p In LISTA_DE_TODOS_DOCUMENTOS
            Dim ENLINHA_OU_NAO As String
            ENLINHA_OU_NAO = ""
            If cont = 0 Then
                ENLINHA_OU_NAO = ""
            Else
                ENLINHA_OU_NAO = "," + vbCrLf
            End If

            DOCUMENTO_EM_JSON = DE_DOCUMENTO_PARA_DOCUMENTO_JSON(p)


            TODOS_DOCUMENTOS_EM_JSON = TODOS_DOCUMENTOS_EM_JSON & ENLINHA_OU_NAO & DOCUMENTO_EM_JSON
            cont += 1

        Next

        ' The fragment ends with "]" and a newline and no comma, because it is the last member of
        ' the file object whose brace the caller appends.
        TODOS_DOCUMENTOS_EM_JSON = TODOS_DOCUMENTOS_EM_JSON & vbCrLf & "]" & vbCrLf


        DE_LISTA_DE_DOCUMENTOS_PARA__LISTA_DE_DOCUMENTOS_JSON = TODOS_DOCUMENTOS_EM_JSON

    End Function

    ''' <summary>
    ''' Produces the whole submission text: an opening brace, then schemaVersion, submissionUUID,
    ''' taxRegistrationNumber and submissionTimeStamp, then the softwareInfo object, then
    ''' numberOfEntries, then the documents array and the final brace. Header values go between
    ''' quotes as they stand.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON(ByVal Cabecalho50 As CabecalhoAGT, ByVal Lista_de_Documentos50 As List(Of Documento))

        Dim CABECALHO_TODOS_DOCJUnTOS_EM_JSON As String
        Dim LISTA_DE_DOCJSON_MAIS_CABECALHO As String


        Dim LinhaNumeroDeDocumentos As String


        Dim CABECALHO_EM_JSON As String


        Dim LinhaVersaoSchemaVersion As String
        Dim LinhaTimestamp As String

        Dim LinhaTaxRegistrationNumber As String


        Dim LinhaSubmissionUUID As String
        Dim LinhaProductID As String

        Dim LinhaSoftwareInfoDetaile As String
        Dim LinhaProductVersion As String
        Dim LinhaSoftwareValidationNumber As String
        Dim LinhaClosingSoftwareInfoDetail As String

        Dim LinhaSoftwareInfoHeader As String

        Dim LinhaJwsSoftwareSignature As String
        Dim LinhaClosingSoftwareInfoAndJwsSSignature As String

        Dim CABECALHO As CabecalhoAGT = Cabecalho50
        Dim documento_LISTA_JSON As Object


        LinhaVersaoSchemaVersion = """schemaVersion"": " + """" + CABECALHO.schemaVersion + """," + vbCrLf
        LinhaSubmissionUUID = """submissionUUID"": " + """" + CABECALHO.submissionUUID + """," + vbCrLf
        LinhaTaxRegistrationNumber = """taxRegistrationNumber"": " + """" + CABECALHO.taxRegistrationNumber + """," + vbCrLf
        LinhaTimestamp = """submissionTimeStamp"": " + """" + CABECALHO.submissionTimeStamp + """," + vbCrLf
        LinhaSoftwareInfoHeader = """softwareInfo"": {" + vbCrLf
        LinhaSoftwareInfoDetaile = """softwareInfoDetail"": {" + vbCrLf
        LinhaProductID = """productId"":" + """" + CABECALHO.productId + """," + vbCrLf
        LinhaProductVersion = """productVersion"": " + """" + CABECALHO.productVersion + """," + vbCrLf
        ' softwareValidationNumber is the last key of softwareInfoDetail and jwsSoftwareSignature
        ' is the last key of softwareInfo, so neither has a trailing comma, and each following
        ' "}," closes its object.
        LinhaSoftwareValidationNumber = """softwareValidationNumber"": " + """" + CABECALHO.softwareValidationNumber + """" + vbCrLf
        LinhaClosingSoftwareInfoDetail = "}," + vbCrLf
        LinhaJwsSoftwareSignature = """jwsSoftwareSignature"": " + """" + CABECALHO.jwsSoftwareSignature + """" + vbCrLf
        LinhaClosingSoftwareInfoAndJwsSSignature = "}," + vbCrLf
        ' numberOfEntries is copied from the header object as it stands and is not derived from
        ' Lista_de_Documentos50, so the caller has to set it to match; CRIAR_CABECALHO does not
        ' set it.
        LinhaNumeroDeDocumentos = """numberOfEntries"": " + """" + CABECALHO.numberOfEntries + """," + vbCrLf

        CABECALHO_TODOS_DOCJUnTOS_EM_JSON = LinhaVersaoSchemaVersion + LinhaSubmissionUUID + LinhaTaxRegistrationNumber + LinhaTimestamp
        CABECALHO_EM_JSON = LinhaSoftwareInfoHeader + LinhaSoftwareInfoDetaile + LinhaProductID + LinhaProductVersion + LinhaSoftwareValidationNumber + LinhaClosingSoftwareInfoDetail + LinhaJwsSoftwareSignature + LinhaClosingSoftwareInfoAndJwsSSignature + LinhaNumeroDeDocumentos

        ' Every header piece ends with a comma, so the documents fragment can follow the
        ' numberOfEntries line directly.
        LISTA_DE_DOCJSON_MAIS_CABECALHO = CABECALHO_TODOS_DOCJUnTOS_EM_JSON + CABECALHO_EM_JSON

        documento_LISTA_JSON = DE_LISTA_DE_DOCUMENTOS_PARA__LISTA_DE_DOCUMENTOS_JSON(Lista_de_Documentos50)
        ' The documents fragment already ends with a newline, so the closing brace goes on its own
        ' line.
        DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON = "{" & vbCrLf & LISTA_DE_DOCJSON_MAIS_CABECALHO & documento_LISTA_JSON & "}"


    End Function

    ''' <summary>
    ''' Builds the same header as DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON, repeating its
    ''' line-by-line construction. In place of real documents, it fills the documents array with one
    ''' fixed object. A change to the header layout has to be made in both methods for their output
    ''' to keep matching.
    ''' </summary>
    Public Shared Function CRIAR_SO_CABECALHO(ByVal Cabecalho50 As CabecalhoAGT) As Object
        Dim CABECALHO_EM_JSON As String


        Dim TUDO As String
        Dim TODOS_DOCUMENTOS_EM_JSON As String
        Dim TUDO2 As String

        TODOS_DOCUMENTOS_EM_JSON = """documents"": [" + vbCrLf

        Dim CABECALHO As CabecalhoAGT = Cabecalho50
        Dim LinhaVersaoSchemaVersion As String
        Dim LinhaTimestamp As String

        Dim LinhaTaxRegistrationNumber As String

        Dim LinhaNumeroDeDocumentos As String

        Dim LinhaSubmissionUUID As String
        Dim LinhaProductID As String

        Dim LinhaSoftwareInfoDetaile As String
        Dim LinhaProductVersion As String
        Dim LinhaSoftwareValidationNumber As String
        Dim LinhaClosingSoftwareInfoDetail As String

        Dim LinhaSoftwareInfoHeader As String

        Dim LinhaJwsSoftwareSignature As String
        Dim LinhaClosingSoftwareInfoAndJwsSSignature As String
        Dim TUDO22 As String
        Dim TUDO1 As String

        LinhaVersaoSchemaVersion = """schemaVersion"": " + """" + CABECALHO.schemaVersion + """," + vbCrLf
        LinhaSubmissionUUID = """submissionUUID"": " + """" + CABECALHO.submissionUUID + """," + vbCrLf
        LinhaTaxRegistrationNumber = """taxRegistrationNumber"": " + """" + CABECALHO.taxRegistrationNumber + """," + vbCrLf
        LinhaTimestamp = """submissionTimeStamp"": " + """" + CABECALHO.submissionTimeStamp + """," + vbCrLf
        LinhaSoftwareInfoHeader = """softwareInfo"": {" + vbCrLf
        LinhaSoftwareInfoDetaile = """softwareInfoDetail"": {" + vbCrLf
        LinhaProductID = """productId"":" + """" + CABECALHO.productId + """," + vbCrLf
        LinhaProductVersion = """productVersion"": " + """" + CABECALHO.productVersion + """," + vbCrLf
        LinhaSoftwareValidationNumber = """softwareValidationNumber"": " + """" + CABECALHO.softwareValidationNumber + """" + vbCrLf
        LinhaClosingSoftwareInfoDetail = "}," + vbCrLf
        LinhaJwsSoftwareSignature = """jwsSoftwareSignature"": " + """" + CABECALHO.jwsSoftwareSignature + """" + vbCrLf
        LinhaClosingSoftwareInfoAndJwsSSignature = "}," + vbCrLf
        LinhaNumeroDeDocumentos = """numberOfEntries"": " + """" + CABECALHO.numberOfEntries + """," + vbCrLf

        TUDO1 = LinhaVersaoSchemaVersion + LinhaSubmissionUUID + LinhaTaxRegistrationNumber + LinhaTimestamp
        TUDO2 = LinhaSoftwareInfoHeader + LinhaSoftwareInfoDetaile + LinhaProductID + LinhaProductVersion + LinhaSoftwareValidationNumber + LinhaClosingSoftwareInfoDetail + LinhaJwsSoftwareSignature + LinhaClosingSoftwareInfoAndJwsSSignature + LinhaNumeroDeDocumentos
        TUDO22 = TUDO1 + TUDO2

        Dim documentos As String
        Dim JuntaDocumentos As String
        Dim TUDO222 As String
        Dim LinhaCloserFechaLista As String
        Dim LinhaAlfa As String
        LinhaCloserFechaLista = "]" + vbCrLf
        ' The array's only element is an object whose single key Menata carries schemaVersion;
        ' with the schemaVersion of "1.0" that CRIAR_CABECALHO sets, this is {"Menata": "1.0"}.
        LinhaAlfa = "{" + vbCrLf + """Menata""" + ": " + """" + CABECALHO.schemaVersion + """" + vbCrLf + "}"
        JuntaDocumentos = LinhaAlfa + vbCrLf
        documentos = TODOS_DOCUMENTOS_EM_JSON + JuntaDocumentos + LinhaCloserFechaLista
        TUDO222 = TUDO22 + documentos

        ' The returned Object holds the String, which has the same outer braces and key order as
        ' the full file, up to the closing bracket of documents.
        CRIAR_SO_CABECALHO = "{" + vbCrLf + TUDO222 + "}"
    End Function

End Class
