' Handles what a user can do with a document selected in the sales grid: finish an open sale,
' issue a credit note or receipt, and print invoice copies, delivery notes and warranty letters.
' Each action reads the selected row by fixed cell index (6 for the sale or invoice code, 9 for
' the document type, 11 for the state), so every method here depends on that column order. The
' actions that create documents first need VERIFICAR_E_VALIDAR_CAIXA to pass and the clock to be
' no earlier than Data_do_Ultimo_documento, then open a modal form. Most of them call
' CARREGAR_TABELA_GERAL after the dialog closes. Printing either shows FrmFacturaBig2023 once per
' configured copy or calls ModuloFACTURINHA.CARREGAR_FACTURA, chosen by the size settings in
' NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.
Imports Lanrobex
Partial Public Class Fz03MenuVendaAdinheiro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Built once with the shared connection string when the control is created;
    ''' EMITIR_NOTA_DE_CREDITO uses it to ask whether an invoice still has items that a new note
    ''' could cover.
    ''' </summary>
    Dim ff1 As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Fetches the open sale through vd and picks the sale form from its origin code: "P" opens
    ''' FrmTelaDeVenda2021_FR for types FT, FR and VD; "M" opens the manual form; "I" and unknown
    ''' origins only show a message. EMITIR_NOTA_DE_CREDITO calls it when the user chooses to finish
    ''' the blocking sale.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        ' The object built here is replaced on the next line, so only the fields of the sale that
        ' BUSCAR_VENDA_QUE_ESTA_ABERTA returns are read.
        Dim vendaAberta As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        vendaAberta = vd.BUSCAR_VENDA_QUE_ESTA_ABERTA()

        ' The origin code is compared as stored, without UCase, while the document type below is
        ' upper-cased before each comparison.
        If vendaAberta.OrigemDoDocumento = "P" Then

            ' The FT branch and the FR/VD branch fill the same form in the same way. The sale code
            ' goes into both rodapeCodigoDaVendaAberta and rodapeCodigoFactura.
            If UCase(vendaAberta.Tipo_de_documento) = "FT" Then

                With New FrmTelaDeVenda2021_FR
                    .ShowInTaskbar = False
                    .rodapeCodigoTipoDocumento.Text = vendaAberta.Tipo_de_documento
                    .rodapeCodigoDaVendaAberta.Text = vendaAberta.Codigo_Venda
                    .rodapeCodigoFactura.Text = vendaAberta.Codigo_Venda
                    .rodapeCodigoCliente.Text = vendaAberta.Codigo_Cliente
                    .ShowDialog()
                    ' Runs only after the modal sale form closes, so the grid shows whatever that
                    ' form saved.
                    CARREGAR_TABELA_GERAL()
                End With

            ElseIf UCase(vendaAberta.Tipo_de_documento) = "FR" Or UCase(vendaAberta.Tipo_de_documento) = "VD" Then

                With New FrmTelaDeVenda2021_FR
                    .ShowInTaskbar = False
                    .rodapeCodigoTipoDocumento.Text = vendaAberta.Tipo_de_documento
                    .rodapeCodigoDaVendaAberta.Text = vendaAberta.Codigo_Venda
                    .rodapeCodigoFactura.Text = vendaAberta.Codigo_Venda
                    .rodapeCodigoCliente.Text = vendaAberta.Codigo_Cliente
                    .ShowDialog()
                    CARREGAR_TABELA_GERAL()
                End With

            Else
                ' Reached for a "P" sale whose type is not FT, FR or VD. The message says no open
                ' sale was found even though one was returned.
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If

        ElseIf vendaAberta.OrigemDoDocumento = "M" Then

            With New FrmTelaDeVenda2021_Manual
                .ShowInTaskbar = False
                ' The manual form takes the document type through its combo's Text rather than
                ' through a footer label.
                .comboCodigoTipoDocumento.Text = vendaAberta.Tipo_de_documento
                .rodapeCodigoDaVendaAberta.Text = vendaAberta.Codigo_Venda
                .rodapeCodigoFactura.Text = vendaAberta.Codigo_Venda
                .rodapeCodigoCliente.Text = vendaAberta.Codigo_Cliente
                .ShowDialog()
                CARREGAR_TABELA_GERAL()
            End With

        ElseIf vendaAberta.OrigemDoDocumento = "I" Then

            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else

            MessageBox.Show("Não foi definida a origem do documento!")
        End If

    End Sub

    ''' <summary>
    ''' Checks run in this order: the cash register is valid, the clock is not behind the last
    ''' document, exactly one row is selected, the document is not annulled, items remain for a
    ''' note, and no unfinished sale exists. Only when all pass does it open FrmNotaCredito10 for
    ''' the selected invoice.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_CREDITO()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            ' Blocks new documents while the system clock is earlier than the last document's
            ' date. The else branch shows both dates so the user can see the gap.
            If Data_do_Ultimo_documento <= Now Then
                If Tabela.SelectedRows.Count = 1 Then
                    Dim NumeroDaFactura As String = Tabela.SelectedRows(0).Cells(6).Value
                    Dim TipoDocumento As String = Tabela.SelectedRows(0).Cells(9).Value
                    Dim EstadoDoDocumento = UCase(Tabela.SelectedRows(0).Cells(11).Value)
                    ' A state counts as annulled when its upper-cased first character is "A". For
                    ' example, "anulado" becomes "ANULADO", which starts with "A", so this is
                    ' True; any state starting with another letter gives False.
                    Dim EhDocumentoAnulado As Boolean = Microsoft.VisualBasic.Left(EstadoDoDocumento, 1) = "A"
                    ' This query runs before the annulled check, so it is made even for documents
                    ' that the next test rejects.
                    Dim EXISTEM_ITENS As Boolean = ff1.EXISTEM_ITENS_PARA_A_NOTA(NumeroDaFactura)

                    If EhDocumentoAnulado = False Then
                        If EXISTEM_ITENS = True Then
                            ' An unfinished sale reported by ContraVenda blocks the note. The user
                            ' may answer Yes to reopen it through CONCLUIR_UMA_VENDA_ABERTA, but
                            ' no note is issued in that pass.
                            If ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
                                With New FrmNotaCredito10
                                    ' The literal "Novo" goes in as the counter-sale code and the
                                    ' selected invoice as the origin; "VENDA" tells the form the
                                    ' note comes from sales.
                                    .rodapeCodigoContraVenda.Text = "Novo"
                                    .rodapeVendaOrigem.Text = NumeroDaFactura
                                    .rodapeActividade.Text = "VENDA"
                                    .ShowDialog()
                                End With
                            Else
                                Dim msg1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                                Dim msg2 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim msg3 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
                                Dim MensagemDeAlerta As String = msg1 & vbCrLf & msg2 & msg3

                                If MessageBox.Show(MensagemDeAlerta, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    CONCLUIR_UMA_VENDA_ABERTA()
                                End If

                            End If
                            ' Runs after whichever dialog closed, the credit note or the reopened
                            ' sale, and also when the user answered No.
                            CARREGAR_TABELA_GERAL()
                        Else
                            Dim msg1 As String = "Esta factura não pode gerar nova nota de crédito!"
                            Dim msg2 As String = vbCrLf & "Porque já foi totalmente rectificada."
                            Dim AvisoFinal = msg1 & msg2
                            MessageBox.Show(AvisoFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim msg1 As String = "Este documento não pode gerar nota de crédito!"
                        Dim msg2 As String = vbCrLf & "Motivo: Já se encontra anulado"
                        Dim AvisoFinal = msg1 & msg2
                        MessageBox.Show(AvisoFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' Adjectivo is a class member set elsewhere; its text is put before the
                    ' prompt.
                    Dim Msg As String = Adjectivo & "Por favor seleccione um documento!"
                    MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim DataDoSistema As String
                Dim DataDoUltimoDoc As String

                ' Left(..., 10) turns the Date into a string in the current culture and keeps the
                ' first ten characters. With a day/month/four-digit-year culture, that keeps the
                ' date and drops the time.
                DataDoSistema = Microsoft.VisualBasic.Left(Now.Date, 10)
                DataDoUltimoDoc = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim AlertaSobreAIntegridade1 As String = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                Dim AlertaSobreAIntegridade2 As String = vbCrLf & "Data actual do sistema: " & DataDoSistema & vbCrLf
                Dim AlertaSobreAIntegridade3 As String = "Data do Último documento: " & DataDoUltimoDoc & vbCrLf & vbCrLf
                Dim AlertaSobreAIntegridade4 As String = "Portanto, só poderá continuar a registar documentos após [: " & DataDoUltimoDoc & "]"
                Dim MensagemFinal As String = AlertaSobreAIntegridade1 & AlertaSobreAIntegridade2 & AlertaSobreAIntegridade3 & AlertaSobreAIntegridade4
                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints through the same two routes as the other print methods, but labels the big-format
    ''' copy "1ª" and picks the big form only when the FT size setting is exactly "A4".
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA_SEM_TEXTO()
        If Tabela.SelectedRows.Count = 1 Then
            Dim CodigoDaVenda As String = Tabela.SelectedRows(0).Cells(6).Value
            Dim CodigoDaCompra As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim TIPO_DE_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(9).Value
            ' Stays "Nenhum" for any type other than FT or FR, such as VD, and is then passed to
            ' the big form as its model.
            Dim modeloDeDocumento As String = "Nenhum"


            If UCase(TIPO_DE_DOCUMENTO) = "FT" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            ElseIf UCase(TIPO_DE_DOCUMENTO) = "FR" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
            End If

            ' The loop sets the copy number and then shows the form modally, once per copy. A
            ' setting of 2 gives two dialogs numbered "1" and "2"; a setting of 0 or less shows
            ' none.
            Dim NumeroDasCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA) = "A4" Then
                With New FrmFacturaBig2023
                    .rodapeActividade.Text = "VD"
                    .rodapeCodigoFactura.Text = CodigoDaVenda
                    .rodapeVia.Text = "1ª"
                    .rodapeModelo.Text = modeloDeDocumento
                    .rodapeCodigoTipoDocumento.Text = TIPO_DE_DOCUMENTO
                    Dim Duplicidade As Integer = 0

                    ' One form instance is shown repeatedly; this works because a form closed
                    ' after ShowDialog is hidden rather than disposed.
                    While Duplicidade < NumeroDasCopias
                        Duplicidade = Duplicidade + 1
                        .RodapeNumeroDaDuplicidade.Text = CStr(Duplicidade)
                        .ShowDialog()
                    End While

                End With
            Else
                ' The small-format route always passes the FR size and FR model, even when the
                ' selected document is an FT.
                Dim VD As String = "VD"
                Dim DocV_VD As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA
                Dim DocVendaMing1 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                Dim VD1 As String = "FR"
                Dim ObjectivoNumerado1 As Integer = 1

                Dim NumeracaoDeVenda As Integer = 1
                ' Both numeric arguments are fixed at 1, as in the other two print methods.
                ModuloFACTURINHA.CARREGAR_FACTURA(VD, TIPO_DE_DOCUMENTO, CodigoDaVenda, NumeracaoDeVenda, DocV_VD, DocVendaMing1, ObjectivoNumerado1)

            End If
        Else
            Dim msg As String = "Por favor seleccione um documento!"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Here an FR in a non-A4 size takes the small-format path; an FT, as the sale screen prints it,
    ''' is always A4. The A4 path prints the copies labelled "2ª".
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim CodigoDaVenda As String = Tabela.SelectedRows(0).Cells(6).Value
            Dim CodigoDaCompra As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim TIPO_DE_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(9).Value
            Dim modeloDeDocumento As String = "Nenhum"

            If UCase(TIPO_DE_DOCUMENTO) = "FT" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            ElseIf UCase(TIPO_DE_DOCUMENTO) = "FR" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
            End If

            Dim NumeroDasCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
            ' Both sides are tested (And, not AndAlso). If the FR size is "A4", every type goes to
            ' the big form. If it is anything else, only FT goes to the big form and FR or VD go
            ' to CARREGAR_FACTURA.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA) <> "A4" And UCase(TIPO_DE_DOCUMENTO) <> "FT" Then
                Dim VD As String = "VD"
                Dim DocV_VD As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA
                Dim DocVendaMing1 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                Dim ObjectivoNumerado1 As Integer = 1

                Dim NumeracaoDeVenda As Integer = 1
                ModuloFACTURINHA.CARREGAR_FACTURA(VD, TIPO_DE_DOCUMENTO, CodigoDaVenda, NumeracaoDeVenda, DocV_VD, DocVendaMing1, ObjectivoNumerado1)
            Else
                With New FrmFacturaBig2023
                    .rodapeActividade.Text = "VD"
                    .rodapeCodigoFactura.Text = CodigoDaVenda
                    ' The only big-format path that labels its copies "2ª"; the other two use
                    ' "1ª".
                    .rodapeVia.Text = "2ª"
                    .rodapeModelo.Text = modeloDeDocumento
                    .rodapeCodigoTipoDocumento.Text = TIPO_DE_DOCUMENTO
                    Dim Duplicidade As Integer = 0

                    While Duplicidade < NumeroDasCopias
                        Duplicidade = Duplicidade + 1
                        .RodapeNumeroDaDuplicidade.Text = CStr(Duplicidade)
                        .ShowDialog()
                    End While
                End With
            End If
        Else
            Dim Msg As String = Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Prints the original copy; the size test below decides between the big form and
    ''' CARREGAR_FACTURA.
    ''' </summary>
    Private Sub FACTURA_PRIMEIRA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim CodigoDaVenda As String = Tabela.SelectedRows(0).Cells(6).Value
            Dim CodigoDaCompra As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim TIPO_DE_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(9).Value
            Dim modeloDeDocumento As String = "Nenhum"

            If UCase(TIPO_DE_DOCUMENTO) = "FT" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            ElseIf UCase(TIPO_DE_DOCUMENTO) = "FR" Then
                modeloDeDocumento = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
            End If

            Dim NumeroDasCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
            ' The three print methods each test a different size setting: this one checks the FT
            ' size for GRANDE or A4, the second copy checks the FR size for A4 (an FT is A4), and the textless
            ' one checks the FT size for A4 only. Changing a setting's values means checking all
            ' three.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA) = "GRANDE" Or UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA) = "A4" Then
                With New FrmFacturaBig2023
                    .rodapeActividade.Text = "VD"
                    .rodapeCodigoFactura.Text = CodigoDaVenda
                    .rodapeVia.Text = "1ª"
                    .rodapeModelo.Text = modeloDeDocumento
                    .rodapeCodigoTipoDocumento.Text = TIPO_DE_DOCUMENTO
                    Dim Duplicidade As Integer = 0

                    While Duplicidade < NumeroDasCopias
                        Duplicidade = Duplicidade + 1
                        .RodapeNumeroDaDuplicidade.Text = CStr(Duplicidade)
                        .ShowDialog()
                    End While
                End With
            Else
                ' The decision above used the FT size setting, but this route passes the FR size
                ' and FR model. An FT whose size is neither GRANDE nor A4 is printed with FR
                ' settings.
                Dim VD As String = "VD"
                Dim DocV_VD As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA
                Dim DocVendaMing1 As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
                Dim ObjectivoNumerado1 As Integer = 1

                Dim NumeracaoDeVenda As Integer = 1
                ModuloFACTURINHA.CARREGAR_FACTURA(VD, TIPO_DE_DOCUMENTO, CodigoDaVenda, NumeracaoDeVenda, DocV_VD, DocVendaMing1, ObjectivoNumerado1)
            End If

        Else
            Dim Msg As String = Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The invoice menu option prints a second copy, not an original.
    ''' </summary>
    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click

        FACTURA_SEGUNDA_VIA()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click

        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Each date picker reloads the grid on every change, so changing both the start and end dates
    ''' loads the grid twice.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' A delivery note uses type "SNE" with model "SNE06" and copy "1". Unlike the credit note and
    ''' receipt, it has no clock check and does not reload the grid afterwards.
    ''' </summary>
    Private Sub opcaoNotaDeEntrega_Click(sender As Object, e As EventArgs) Handles opcaoNotaDeEntrega.Click
            If VERIFICAR_E_VALIDAR_CAIXA() = True Then
                If Tabela.SelectedRows.Count = 1 Then
                    With New FrmNotasView2023
                        .rodapeActividade.Text = "VD"
                        .rodapeCodigoFactura.Text = Tabela.SelectedRows(0).Cells(6).Value
                        .rodapeVia.Text = "1"
                        .rodapeCodigoTipoDocumento.Text = "SNE"
                        .rodapeModelo.Text = "SNE06"
                        .ShowDialog()
                    End With
                Else
                    ' String.Concat over this one-element array just returns that message.
                    Dim Msg() As String = {"Por favor seleccione um documento!"}
                    Dim MsgFinal = String.Concat(Msg)
                    MessageBox.Show(MsgFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
    End Sub

    ''' <summary>
    ''' Same flow as the delivery note, but with type "SNG" and model "SNG01".
    ''' </summary>
    Private Sub opcaoCartaDeGarantia_Click(sender As Object, e As EventArgs) Handles opcaoCartaDeGarantia.Click
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If Tabela.SelectedRows.Count = 1 Then
                With New FrmNotasView2023
                    .rodapeActividade.Text = "VD"
                    .rodapeCodigoFactura.Text = Tabela.SelectedRows(0).Cells(6).Value
                    .rodapeVia.Text = "1"
                    .rodapeCodigoTipoDocumento.Text = "SNG"
                    .rodapeModelo.Text = "SNG01"
                    .ShowDialog()
                End With
            Else
                Dim Msg() As String = {"Por favor seleccione um documento!"}
                Dim MsgFinal = String.Concat(Msg)
                MessageBox.Show(MsgFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub NotaDeCréditoEmAndamentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotaDeCréditoEmAndamentoToolStripMenuItem.Click
        EMITIR_NOTA_DE_CREDITO()
    End Sub

    ''' <summary>
    ''' Unlike the credit note, this checks the selection before the clock. A receipt is offered
    ''' only for a non-annulled document whose column 8 value is PP or NP; any other value is
    ''' reported as already fully paid.
    ''' </summary>
    Private Sub EMITIR_RECIBO()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If Tabela.SelectedRows.Count = 1 Then
                If Data_do_Ultimo_documento <= Now Then
                    Dim MINHA_FACTURA_E_VENDA As String = Tabela.SelectedRows(0).Cells(6).Value
                    Dim EstadoDoDocumento = UCase(Tabela.SelectedRows(0).Cells(11).Value)
                    Dim EhDocumentoAnulado As Boolean = Microsoft.VisualBasic.Left(EstadoDoDocumento, 1) = "A"

                    If EhDocumentoAnulado = False Then

                        If Tabela.SelectedRows.Count = 1 Then
                            If Tabela.SelectedRows.Count = 1 Then

                                ' Reads column 8, not the column 9 that the print methods use for
                                ' the document type.
                                Dim TIPO_DE_DOCUMENTO As String = UCase(Tabela.SelectedRows(0).Cells(8).Value)
                                ' The upper-cased string is converted to Date implicitly using the
                                ' current culture. A cell that is not a recognisable date raises
                                ' InvalidCastException here.
                                Dim DataEmissaoFactura As Date = UCase(Tabela.SelectedRows(0).Cells(5).Value)
                                If TIPO_DE_DOCUMENTO = "PP" Or TIPO_DE_DOCUMENTO = "NP" Then
                                    With New FrmReciboPagamento23
                                        .ShowInTaskbar = False
                                        .rodapeCodigoVenda.Text = MINHA_FACTURA_E_VENDA
                                        ' ToString formats the date in the current culture,
                                        ' including the time part.
                                        .legendaDataEmissaoFactura.Text = DataEmissaoFactura.ToString
                                        ' Column 10 supplies the client code and column 1 the code
                                        ' shown as rodapeCodigoVendaAGT. The print methods read
                                        ' that same column 1 as CodigoDaCompra.
                                        .rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(10).Value
                                        .rodapeCodigoVendaAGT.Text = Tabela.SelectedRows(0).Cells(1).Value
                                        .rodapeTipoActividade.Text = "Venda"
                                        ' "Novo" is passed as the receipt code, as the credit note
                                        ' does for its counter-sale code.
                                        .rodapeCodigoRecibo.Text = "Novo"
                                        .ShowDialog()
                                        CARREGAR_TABELA_GERAL()
                                    End With

                                Else
                                    Dim Msg() As String = {"Esta factura já foi totalmente paga!"}
                                    Dim MsgFinal = String.Concat(Msg)
                                    MessageBox.Show(MsgFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If

                            End If

                        Else
                            Dim Msg() As String = {"Por favor seleccione um documento!"}
                            Dim MsgFinal = String.Concat(Msg)
                            MessageBox.Show(MsgFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        ' Uses the same "first letter A" annulled rule as the credit note.
                        Dim msg1 As String = "Esta factura não pode gerar recibo!"
                        Dim msg2 As String = vbCrLf & "Porque já foi anulada."
                        Dim AvisoFinal = msg1 & msg2
                        MessageBox.Show(AvisoFinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim DataDoSistema As String
                    Dim DataDoUltimoDoc As String

                    ' Builds the same clock warning as EMITIR_NOTA_DE_CREDITO, from the current
                    ' date and Data_do_Ultimo_documento.
                    DataDoSistema = Microsoft.VisualBasic.Left(Now.Date, 10)
                    DataDoUltimoDoc = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                    Dim AlertaSobreAIntegridade1 As String = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                    Dim AlertaSobreAIntegridade2 As String = vbCrLf & "Data actual do sistema: " & DataDoSistema & vbCrLf
                    Dim AlertaSobreAIntegridade3 As String = "Data do Último documento: " & DataDoUltimoDoc & vbCrLf & vbCrLf
                    Dim AlertaSobreAIntegridade4 As String = "Portanto, só poderá continuar a registar documentos após [: " & DataDoUltimoDoc & "]"
                    Dim MensagemFinal As String = AlertaSobreAIntegridade1 & AlertaSobreAIntegridade2 & AlertaSobreAIntegridade3 & AlertaSobreAIntegridade4
                    MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' Only reached when the cash check passed but the row count is not exactly one.
                Dim Msg As String = Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

End Class
