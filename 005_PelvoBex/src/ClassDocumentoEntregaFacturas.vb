''' <summary>
''' Builds the Portuguese note texts that go on sales documents, and routes the user into the
''' sale-entry screens. The first module holds three per-page product counts and three text
''' builders. The delivery narration picks a sentence from the date match, the home-delivery flag
''' and the final-consumer flag. The advance note appends an optional comment, and the observation
''' merges a manual note with a sentence about the origin document. The second module gates the sale
''' screens in a fixed order: the clock check in EMITIR_NOVA_FACTURA_RECIBO, then the
''' unfinished-sale check, then the cash state. Each screen opens with ShowDialog, so the caller
''' waits until it closes.
''' </summary>
Module ModuloRelatorio
    Public Numero_de_Produtos_por_pagina_01_Geral As Integer = 22
    Public Numero_de_Produtos_por_pagina_02_Geral As Integer = 25
    Public Numero_de_Produtos_por_pagina_03_Geral As Integer = 25

    ''' <summary>
    ''' Picks one of six sentences. The sale and delivery days are compared first, and only when
    ''' they differ does the sentence carry DateStr. Then EhAoDomicilio50 decides between the
    ''' buyer's premises and the document's place. For premises delivery, Eh_o_Consumidor_final50
    ''' decides whether LocalEntrega50 is quoted.
    ''' </summary>
    Public Function CRIAR_NARRACAO_DA_FACTURA(DataVenda50 As Date, DataEntrega50 As Date, LocalEntrega50 As String, EhAoDomicilio50 As Boolean, Eh_o_Consumidor_final50 As Boolean) As String
        Dim DateStr As String = ""

        ' Only the date part is converted to a string, using the current culture's short date
        ' format. At most its first 10 characters are kept.
        DateStr = Microsoft.VisualBasic.Left(DataEntrega50.ToShortDateString(), 10)

        Dim Mensagem1 As String = ""
        Dim Mensagem2 As String = ""
        Dim MensagemSelecionada As String = ""

        Mensagem2 = "" & ""

        ' Only the date parts are compared, so a sale and a delivery on the same
        ' day but at different times count as the same date.
        If DataVenda50.Date <> DataEntrega50.Date Then
            If EhAoDomicilio50 = True Then
                If Eh_o_Consumidor_final50 = True Then
                    Mensagem2 = ""
                    Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & DateStr
                    Mensagem2 = " e nas suas instalações."
                    MensagemSelecionada = Mensagem1 & Mensagem2
                Else
                    Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & DateStr
                    Mensagem2 = " e nas suas instalações, cito: [" & LocalEntrega50 & "]."
                    MensagemSelecionada = Mensagem1 & Mensagem2
                End If
            Else
                Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente no dia " & DateStr
                Mensagem2 = " e no local do documento."
                MensagemSelecionada = Mensagem1 & Mensagem2
            End If
        Else
            If EhAoDomicilio50 = True Then
                If Eh_o_Consumidor_final50 = True Then
                    Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente na data do documento"
                    Mensagem2 = " e nas suas instalações."
                    MensagemSelecionada = Mensagem1 & Mensagem2
                Else
                    Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente na data do documento"
                    Mensagem2 = " e nas suas instalações, cito: [" & LocalEntrega50 & "]."
                    MensagemSelecionada = Mensagem1 & Mensagem2
                End If
            Else
                ' Same day and no home delivery gives a single fixed sentence with nothing
                ' appended.
                Mensagem1 = "Os Bens/Serviços foram colocados à disposição do adquirente na data e local do documento."
                Mensagem2 = "" & ""
                MensagemSelecionada = Mensagem1 & Mensagem2
            End If
        End If

        Return MensagemSelecionada

    End Function


    ''' <summary>
    ''' Returns the advance-payment note only when Adiantamento50 is positive. The amount text comes
    ''' from Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE with IdMoeda50. ComentarioZona1 is added
    ''' on a new line when present.
    ''' </summary>
    Public Function CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM(IdEnco50 As String, Adiantamento50 As Double, IdMoeda50 As String, DataAdiantamento50 As String, ComentarioZona1 As String, ComentarioZona2 As String) As String
        Dim ElementoMensagem00 As String = ""
        Dim ElementoMensagem3 As String = ""

        ' And does not short-circuit, so both tests always run, and Length needs ComentarioZona1
        ' to be a real string. A comment equal to "VAZIO" in any letter case counts as no comment.
        If ComentarioZona1.Length > 0 And UCase(ComentarioZona1) <> "VAZIO" Then
            ElementoMensagem3 = ComentarioZona1
            ' The line break is set only together with a comment, so a note without a comment ends
            ' at the full stop with no trailing newline.
            ElementoMensagem00 = vbNewLine
        Else
            ElementoMensagem3 = ""
        End If

        Dim Mensagem As String = ""
        CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM = ""
        Dim Adiantamento55 As String = ""

        ' For zero or negative advances the function result stays the empty string assigned above.
        If Adiantamento50 > 0 Then
            Dim ElementoMensagem1 As String = ""
            Dim ElementoMensagem2 As String = ""
            Dim ElementoMensagem4 As String = ""

            Adiantamento55 = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Adiantamento50, True, IdMoeda50, 4)

            ElementoMensagem1 = "Nota: recebemos de vossas excelências o valor de " & Adiantamento55
            ElementoMensagem2 = " referente ao pagamento de nota de encomenda que gerou este documento"
            ElementoMensagem4 = "."

            ' Example: with ComentarioZona1 "Entrega parcial" the result is the "Nota: recebemos…"
            ' sentence ending in "documento.", a newline, then "Entrega parcial".
            Mensagem = ElementoMensagem1 & ElementoMensagem2 & ElementoMensagem4 & ElementoMensagem00 & ElementoMensagem3

            CRIAR_OBSERVACAO_DE_ADIANTAMENTO_E_ORIGEM = Mensagem

        Else
            Mensagem = "OBS: " & ElementoMensagem3
        End If

    End Function

    ''' <summary>
    ''' Combines up to two observations into one block. The first is the manual note; the second is
    ''' a sentence naming the origin document, worded by the current document type and by the origin
    ''' id's two-letter prefix.
    ''' </summary>
    Public Function CRIA_OBSERVACAO(IdTipoDoc50 As String, ObservacaoManual50 As String, IdDocOrigemAGT50 As String) As String
        Dim DocOrigem As String = ""
        Dim TipoDocOrigem As String = ""
        Dim IndicadorDobservacaoManual As Boolean = False
        Dim Indicadordaorigem As Boolean = False

        ' VB's UCase turns Nothing into "", and Nothing compares equal to "", so a missing note,
        ' an empty note and "VAZIO" in any case all count as absent.
        If UCase(ObservacaoManual50) <> "VAZIO" And ObservacaoManual50 <> "" Then IndicadorDobservacaoManual = True

        ' An origin is shown only when its id is neither "VAZIO" nor "0" and the current type is
        ' not "PP" in any case. Otherwise DocOrigem stays empty and the origin sentence is never
        ' used.
        If UCase(IdDocOrigemAGT50) <> "VAZIO" And IdDocOrigemAGT50 <> "0" And UCase(IdTipoDoc50) <> "PP" Then
            Indicadordaorigem = True
            ' The prefix decides the wording below; for example "NE123" gives "NE", and any prefix
            ' other than "NE" or "PP" falls to the generic "documento" sentence.
            DocOrigem = Microsoft.VisualBasic.Left(IdDocOrigemAGT50, 2)
        End If

        Dim DocImdeatoOrigemObs As String = ""
        Dim mensagemOrigemFr As String = ""
        Dim mensagemOrigemFr02 As String = ""


        Dim ObservacaoEmHarmoniaComADoc As String = ""
        Dim ObservacaoManualEmHarmoniaComADoc As String = ""
        Dim ObservacaoOrigemEmHarmoniaComADoc As String = ""
        Dim ObservacaoCorrecta As String = ""

        mensagemOrigemFr02 = " na Factura Pró-Forma"
        mensagemOrigemFr = "Este documento originou do documento nº " & IdDocOrigemAGT50 & "."

        ' This test is case-sensitive, so only exactly "FT" says "Factura"; every other type,
        ' including "ft", FR or VD, gets the "Factura Recibo" wording.
        If IdTipoDoc50 = "FT" Then
            If DocOrigem = "NE" Then
                mensagemOrigemFr = "Esta Factura foi emitida com base na Nota de Encomenda nº " & IdDocOrigemAGT50 & "."
            ElseIf DocOrigem = "PP" Then
                mensagemOrigemFr = "Esta Factura foi emitida com base" & mensagemOrigemFr02 & " nº " & IdDocOrigemAGT50 & "."
            Else
                mensagemOrigemFr = "Esta Factura foi emitida com base no documento nº " & IdDocOrigemAGT50 & "."
            End If
        Else
            If DocOrigem = "NE" Then
                mensagemOrigemFr = "Esta Factura Recibo foi emitida com base na Nota de Encomenda nº " & IdDocOrigemAGT50 & "."
            ElseIf DocOrigem = "PP" Then
                mensagemOrigemFr = "Esta Factura Recibo foi emitida com base" & mensagemOrigemFr02 & " nº " & IdDocOrigemAGT50 & "."
            Else
                mensagemOrigemFr = "Esta Factura Recibo foi emitida com base no documento nº " & IdDocOrigemAGT50 & "."
            End If
        End If

        DocImdeatoOrigemObs = mensagemOrigemFr

        Dim Nota As String = ""
        Dim DocImdeatoOrigemObs02 As String = ""
        Dim ObservacaoManualEmHarmoniaComADoc02 As String = ""

        ' With both parts present they are numbered (1) manual and (2) origin on separate lines. A
        ' single part gets an unnumbered "OBSERVAÇÃO:" label, and with neither the result is
        ' empty.
        If IndicadorDobservacaoManual = True And Indicadordaorigem = True Then
            ObservacaoManualEmHarmoniaComADoc02 = "OBSERVAÇÃO (1): " & ObservacaoManual50
            DocImdeatoOrigemObs02 = "OBSERVAÇÃO (2): " & DocImdeatoOrigemObs

            Nota = ObservacaoManualEmHarmoniaComADoc02 & vbNewLine & DocImdeatoOrigemObs02
        ElseIf IndicadorDobservacaoManual = True And Indicadordaorigem = False Then
            Nota = "OBSERVAÇÃO: " & ObservacaoManual50
        ElseIf IndicadorDobservacaoManual = False And Indicadordaorigem = True Then
            Nota = "OBSERVAÇÃO: " & DocImdeatoOrigemObs
        Else
            Nota = ""
        End If

        Return Nota


    End Function

End Module

Module ModuloVendas
#Region "VARIÁVEIS"
    Dim rr As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
    Dim rrSo As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Shared by the subs below: one asks it whether an unfinished sale exists, the other fetches
    ''' that sale.
    ''' </summary>
    Dim vd As New Lanrobex.Venda(dalbenia.String_de_Conexao)
    Dim ff1 As New Lanrobex.VendasDetalhes(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Stays "0" within this module and is handed to the new FR and VD screens through
    ''' rodapeUsername2.
    ''' </summary>
    Dim Usuario2 As String = "0"
#End Region


    ''' <summary>
    ''' Reopens the pending sale in a modal form chosen by OrigemDoDocumento. "P" uses the FR screen
    ''' for FT, FR and VD alike, and "M" uses the manual screen with the type placed in its combo.
    ''' "I" and any other value only show a message. The origin codes are compared case-sensitively.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim COdigoVendaAberto As New Lanrobex.Venda(dalbenia.String_de_Conexao)
        COdigoVendaAberto = vd.BUSCAR_VENDA_QUE_ESTA_ABERTA

        If COdigoVendaAberto.OrigemDoDocumento = "P" Then
            If UCase(COdigoVendaAberto.Tipo_de_documento) = "FT" Then
                Dim EstadoActivo As New FrmTelaDeVenda2021_FR

                EstadoActivo.ShowInTaskbar = False

                EstadoActivo.rodapeCodigoTipoDocumento.Text = COdigoVendaAberto.Tipo_de_documento
                ' Both the open-sale field and the invoice field receive the same Codigo_Venda,
                ' which is how the form is told to resume that sale rather than start a new one.
                EstadoActivo.rodapeCodigoDaVendaAberta.Text = COdigoVendaAberto.Codigo_Venda
                EstadoActivo.rodapeCodigoFactura.Text = COdigoVendaAberto.Codigo_Venda

                EstadoActivo.rodapeCodigoCliente.Text = COdigoVendaAberto.Codigo_Cliente

                EstadoActivo.ShowDialog()

            ElseIf UCase(COdigoVendaAberto.Tipo_de_documento) = "FR" Or UCase(COdigoVendaAberto.Tipo_de_documento) = "VD" Then
                Dim EstadoActivoFr As New FrmTelaDeVenda2021_FR

                EstadoActivoFr.ShowInTaskbar = False

                EstadoActivoFr.rodapeCodigoTipoDocumento.Text = COdigoVendaAberto.Tipo_de_documento
                EstadoActivoFr.rodapeCodigoDaVendaAberta.Text = COdigoVendaAberto.Codigo_Venda
                EstadoActivoFr.rodapeCodigoFactura.Text = COdigoVendaAberto.Codigo_Venda

                EstadoActivoFr.rodapeCodigoCliente.Text = COdigoVendaAberto.Codigo_Cliente

                EstadoActivoFr.ShowDialog()
            Else
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If


        ElseIf COdigoVendaAberto.OrigemDoDocumento = "M" Then
            Dim EstadoActivoMenual As New FrmTelaDeVenda2021_Manual

            EstadoActivoMenual.ShowInTaskbar = False

            EstadoActivoMenual.comboCodigoTipoDocumento.Text = COdigoVendaAberto.Tipo_de_documento
            EstadoActivoMenual.rodapeCodigoDaVendaAberta.Text = COdigoVendaAberto.Codigo_Venda
            EstadoActivoMenual.rodapeCodigoFactura.Text = COdigoVendaAberto.Codigo_Venda

            EstadoActivoMenual.rodapeCodigoCliente.Text = COdigoVendaAberto.Codigo_Cliente

            EstadoActivoMenual.ShowDialog()

        ElseIf COdigoVendaAberto.OrigemDoDocumento = "I" Then

            MessageBox.Show("Esta versão não integra documentos ainda!")

        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: no unfinished sale, then the cash state "ABERTO" in any case, then the
    ''' configured screen type. A new sale screen opens only after all pass.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA1(Tipo_de_documento80 As String)
        Dim Tpdc As String

        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Tpdc = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)

                ' The simple screen opens regardless of Tipo_de_documento80.
                If Tpdc = "SIMPLES" Then
                    Dim EstadoActivo As New F02TelaDeVendaMBrisalor
                    EstadoActivo.ShowInTaskbar = False
                    EstadoActivo.ShowDialog()
                Else
                    ' On the full screen FT is refused; only VD and FR open it, each with the type
                    ' preset in the footer. Any other value gets an error message.
                    If Tipo_de_documento80 = "FT" Then
                        MessageBox.Show("Esta opção é só para FR e VD")
                    ElseIf Tipo_de_documento80 = "VD" Then
                        Dim nada As New FrmTelaDeVenda2021_FR

                        nada.ShowInTaskbar = False

                        nada.rodapeCodigoTipoDocumento.Text = "VD"
                        nada.rodapeUsername2.Text = Usuario2
                        nada.ShowDialog()
                    ElseIf Tipo_de_documento80 = "FR" Then
                        Dim nada As New FrmTelaDeVenda2021_FR

                        nada.ShowInTaskbar = False

                        nada.rodapeCodigoTipoDocumento.Text = "FR"
                        nada.rodapeUsername2.Text = Usuario2
                        nada.ShowDialog()
                    Else
                        MessageBox.Show("Nenhma opção válida foi seleccionada")
                    End If

                End If

            Else
                Dim mpo As String = "Não foi pssível iniciar a venda.Tente novamente"

                MessageBox.Show(mpo, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mp01 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim mp02 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim mp03 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"

            Dim Mensagem As String = mp01 & vbNewLine & mp02 & mp03

            ' Answering Yes hands over to CONCLUIR_UMA_VENDA_ABERTA; answering No returns without
            ' opening any sale screen.
            If MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub


    Public Sub EMITIR_NOVA_FACTURA_RECIBO()
        ' New documents are allowed only while the last document's date is not later than the
        ' current clock time, so a clock set back blocks issuing.
        If Data_do_Ultimo_documento <= Now = True Then
            ENTRAR_NA_TELA_DE_VENDA1("FR")
        Else
            Dim data01 As String = ""
            Dim data02 As String = ""

            ' Both dates are converted implicitly to text with the current culture, and their
            ' first 10 characters are kept for the message.
            data01 = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
            data02 = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

            Dim mssg01 As String = "A data do sistema está anterior à data da emissão do último documento."
            Dim mssg02 As String = vbNewLine
            Dim mssg03 As String = vbNewLine & "Data actual do sistema: " & data01 & vbNewLine
            Dim mssg04 As String = "Data do Último documento: " & data02 & vbNewLine & vbNewLine
            Dim mssg05 As String = "Portanto, só poderá continuar a registar documentos após [: " & data02 & "]"

            Dim Mensagem As String = mssg01 & mssg02 & mssg03 & mssg04 & mssg05

            MessageBox.Show(Mensagem, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Module
