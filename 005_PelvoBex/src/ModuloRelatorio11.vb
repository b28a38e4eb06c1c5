''' <summary>
''' Builds the Portuguese sentences printed on invoice documents: a delivery narration, a note about
''' an advance payment received, and an observation that joins a typed-in note with a reference to
''' the document this one came from. The three functions are independent of each other and of the
''' module's state. Each takes plain values and returns one string, which is empty when its advance
''' or observation has nothing to report. The three public page counts are shared, writable
''' module-level values.
''' </summary>
Module ModuloRelatorio11

    ''' <summary>
    ''' Products per page, one count per numbered layout; being public fields, any caller can change
    ''' them at run time.
    ''' </summary>
    Public Numero_de_Produtos_por_pagina_01_Geral As Integer = 22
    Public Numero_de_Produtos_por_pagina_02_Geral As Integer = 25
    Public Numero_de_Produtos_por_pagina_03_Geral As Integer = 25

    ''' <summary>
    ''' The wording is picked by three tests: whether the dates differ, whether delivery is at the
    ''' buyer's home, and whether the buyer is the final consumer. For example, sale on the 2nd,
    ''' delivery on the 5th, home delivery, not a final consumer, place "Armazém" gives "...no dia
    ''' &lt;short date of the 5th&gt; e nas suas instalações, cito: [Armazém]."
    ''' </summary>
    Function CRIAR_NARRACAO_DA_FACTURA(DataVenda50 As Date, DataEntrega50 As Date, LocalEntrega50 As String, EhAoDomicilio50 As Boolean, Eh_o_Consumidor_final50 As Boolean) As String
        ' Only the date part of the delivery date is printed, in the current culture's short date
        ' format, at most its first 10 characters.
        Dim Data50 = Microsoft.VisualBasic.Left(DataEntrega50.ToShortDateString(), 10)
        Dim TodoTexto = ""
        Dim TextoLocal As String
        TextoLocal = ""

        Dim TextoBaseFinal As String
        TextoBaseFinal = ""

        ' Only the date parts are compared, so two times on the same day count as one date and the
        ' shorter wording is used.
        If DataVenda50.Date <> DataEntrega50.Date Then
            ' A final consumer gets only the generic premises phrase, while any other buyer has
            ' LocalEntrega50 quoted in brackets.
            If EhAoDomicilio50 = True Then
                If Eh_o_Consumidor_final50 = True Then
                    TextoLocal = ""
                    TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & Data50
                    TextoLocal = " e nas suas instalações."
                    TextoBaseFinal = TodoTexto & TextoLocal
                Else
                    TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & Data50
                    TextoLocal = " e nas suas instalações, cito: [" & LocalEntrega50 & "]."
                    TextoBaseFinal = TodoTexto & TextoLocal
                End If
            Else
                ' Not delivered at home means the place printed on the document is the delivery
                ' place.
                TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & Data50
                TextoLocal = " e no local do documento."
                TextoBaseFinal = TodoTexto & TextoLocal
            End If
        Else
            If EhAoDomicilio50 = True Then
                If Eh_o_Consumidor_final50 = True Then
                    TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente na data do documento"
                    TextoLocal = " e nas suas instalações."
                    TextoBaseFinal = TodoTexto & TextoLocal
                Else
                    TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente na data do documento"
                    TextoLocal = " e nas suas instalações, cito: [" & LocalEntrega50 & "]."
                    TextoBaseFinal = TodoTexto & TextoLocal
                End If
            Else
                ' Same day and not at home folds date and place into one sentence, so no location
                ' suffix is added.
                TodoTexto = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento."
                TextoLocal = ""
                TextoBaseFinal = TodoTexto & TextoLocal
            End If
        End If

        Return TextoBaseFinal
    End Function

    Function CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM(IdProforma50 As Boolean, IdEnco50 As String, Adiantamento50 As Double, IdMoeda50 As String, DataAdiantamento50 As String) As String
        Dim textoPAdiantamento As String

        textoPAdiantamento = ""

        ' A zero or negative advance returns the empty string, so the caller prints no note.
        If Adiantamento50 > 0 Then
            Dim Back_Adiantamento50 As String
            ' The amount is formatted by the converter with the currency code, so the note shows
            ' it in the client's format.
            Back_Adiantamento50 = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Adiantamento50, True, IdMoeda50, 4)

            Dim TextoFinal50, TextoFinal2, TextoFinal3 As String
            TextoFinal2 = "Nota: recebemos de vossas excelências o valor de " & Back_Adiantamento50
            TextoFinal3 = " referente ao pagamento de nota de encomenda que gerou este documento"
            TextoFinal50 = TextoFinal2 & TextoFinal3 & "."

            textoPAdiantamento = TextoFinal50
        End If

        Return textoPAdiantamento
    End Function

    Function CRIA_OBSERVACAO(IdTipoDoc50 As String, ObservacaoManual50 As String, IdDocOrigemAGT50 As String) As String
        Dim TextoDaOrigemCar2, TextoManualCar2 As Boolean, EncoProforma50, DocOrigem50, textoFinal2, TextoComFacturaProforma50 As String
        EncoProforma50 = ""
        TextoDaOrigemCar2 = False
        TextoManualCar2 = False

        ' "VAZIO" in any letter case, or an empty string, means no manual note was typed.
        If UCase(ObservacaoManual50) <> "VAZIO" And ObservacaoManual50 <> "" Then TextoManualCar2 = True
        ' A reference of "VAZIO" or "0" counts as no origin, and a "PP" document never cites one.
        ' When an origin is cited, its first two characters pick the wording below.
        If UCase(IdDocOrigemAGT50) <> "VAZIO" And IdDocOrigemAGT50 <> "0" And UCase(IdTipoDoc50) <> "PP" Then
            TextoDaOrigemCar2 = True
            EncoProforma50 = Microsoft.VisualBasic.Left(IdDocOrigemAGT50, 2)
        End If

        TextoComFacturaProforma50 = " na Factura Pró-Forma"

        DocOrigem50 = "Este documento originou do documento nº " & IdDocOrigemAGT50 & "."
        ' Only an exact, case-sensitive "FT" uses the Factura wording, and every other type is
        ' worded as a Factura Recibo.
        If IdTipoDoc50 = "FT" Then
            If EncoProforma50 = "NE" Then
                DocOrigem50 = "Esta Factura foi emitida com base na Nota de Encomenda nº " & IdDocOrigemAGT50 & "."
            ElseIf EncoProforma50 = "PP" Then
                DocOrigem50 = "Esta Factura foi emitida com base" & TextoComFacturaProforma50 & " nº " & IdDocOrigemAGT50 & "."
            Else
                DocOrigem50 = "Esta Factura foi emitida com base no documento nº " & IdDocOrigemAGT50 & "."
            End If

        Else
            If EncoProforma50 = "NE" Then
                DocOrigem50 = "Esta Factura Recibo foi emitida com base na Nota de Encomenda nº " & IdDocOrigemAGT50 & "."
            ElseIf EncoProforma50 = "PP" Then
                DocOrigem50 = "Esta Factura Recibo foi emitida com base" & TextoComFacturaProforma50 & " nº " & IdDocOrigemAGT50 & "."
            Else
                DocOrigem50 = "Esta Factura Recibo foi emitida com base no documento nº " & IdDocOrigemAGT50 & "."
            End If
        End If

        textoFinal2 = ""

        ' Both parts present gives two numbered lines split by CRLF. For example, note "Entregar
        ' cedo" with origin "NE 7" on an FT gives "OBSERVAÇÃO (1): Entregar cedo", then
        ' "OBSERVAÇÃO (2): Esta Factura foi emitida com base na Nota de Encomenda nº NE 7."
        If TextoDaOrigemCar2 And TextoManualCar2 Then
            textoFinal2 = "OBSERVAÇÃO (1): " & ObservacaoManual50 & vbCrLf & "OBSERVAÇÃO (2): " & DocOrigem50
        ElseIf TextoDaOrigemCar2 And TextoManualCar2 = False Then
            textoFinal2 = "OBSERVAÇÃO: " & DocOrigem50

        ElseIf TextoDaOrigemCar2 = False And TextoManualCar2 Then
            textoFinal2 = "OBSERVAÇÃO: " & ObservacaoManual50
        Else
            ' When there is neither a manual note nor an origin, the observation is empty.
            textoFinal2 = ""
        End If

        Return textoFinal2
    End Function
End Module
