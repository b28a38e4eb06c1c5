' Rebuilds a sale that is missing from the sales tables, using the copy of the invoice stored in
' tb100DocumentosSaft. The entry point asks the user for the SAF-T document number, calls
' RESTAURAR and can then open the restored invoice in a form. RESTAURAR reads the SAF-T row and
' parses its product lines from XML. It then checks the totals and resolves the client, user, cash
' register, payments, currency and numbering. After the user confirms, it inserts one header row
' and one detail row per line inside a single transaction. Shared helpers wrap parameterized OleDb
' queries, XML fragment parsing and text and number conversion.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Public Class RestauroFacturaSaft
    
    ''' <summary>
    ''' Connection string kept from the constructor. RESTAURAR and LER_LINHAS_DO_XML each open their
    ''' own connection with it.
    ''' </summary>
    Private StConexao80 As String
    ''' <summary>
    ''' SAF-T numbers use a dot as the decimal separator, so NUMERO_AGT parses them with the
    ''' invariant culture, not the machine's culture.
    ''' </summary>
    Private Shared ReadOnly Ponto As CultureInfo = CultureInfo.InvariantCulture
    
    Public Sub New(ByVal String_de_conexao50 As String)
        Me.StConexao80 = String_de_conexao50
    End Sub
    
    ''' <summary>
    ''' Interactive entry point. An empty or whitespace-only answer cancels without touching the
    ''' database. An empty string returned by RESTAURAR means the restore was refused or cancelled,
    ''' and the reason was already shown. Any exception, including one rethrown after a rollback,
    ''' ends up in the error message box below.
    ''' </summary>
    Public Shared Sub EXECUTAR_COM_INPUTBOX()
        Dim titulo As String = "Restaurar factura a partir do SAF-T"
        Dim msg As String = "Informe o número da factura, tal como está no SAF-T"
        Dim exemplo As String = "(Ex.: FT FT7826S4960N/1)"
        
        Dim codigoDocumentoAGT As String = Trim(InputBox(msg & vbNewLine & exemplo, titulo, ""))
        If codigoDocumentoAGT = "" Then Exit Sub
        
        Try
            ' The restorer gets its connection string from the shared connection settings, so it
            ' works on the same database as the rest of the program.
            Dim restauro As New RestauroFacturaSaft(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim novoCodigoVenda As String = restauro.RESTAURAR(codigoDocumentoAGT)
            
            If novoCodigoVenda <> "" Then
                Dim aviso2 As String = "A factura " & codigoDocumentoAGT & " foi restaurada com o código interno " & novoCodigoVenda & "." & vbNewLine & vbNewLine & "Deseja visualizar a factura agora?"
                If MessageBox.Show(aviso2, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Dim frm As New FrmFacturaBig2023
                    frm.rodapeActividade.Text = "VD"
                    frm.rodapeVia.Text = "1"
                    frm.RodapeNumeroDaDuplicidade.Text = "1"
                    frm.rodapeEhProforma.Text = "False"
                    frm.rodapeCodigoFactura.Text = novoCodigoVenda
                    ' The document type shown in the form is the first two letters of what the
                    ' user typed, upper-cased. For example, "ft FT7826S4960N/1" gives "FT". This
                    ' relies on the input starting with the type code, as the example in the
                    ' prompt shows.
                    frm.rodapeCodigoTipoDocumento.Text = Left(codigoDocumentoAGT, 2).ToUpper()
                    frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Não foi possível restaurar a factura." & vbNewLine & vbNewLine & ex.Message, titulo, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    
    ''' <summary>
    ''' Returns the new internal sale code, or an empty string when any check fails or the user
    ''' declines a prompt. Each refusal shows its own warning first. One connection serves every
    ''' read. Nothing is written until the final confirmation, and all writes happen inside one
    ''' transaction near the end.
    ''' </summary>
    Public Function RESTAURAR(ByVal CodigoDocumentoAGT50 As String) As String
        Dim titulo As String = "Restaurar factura a partir do SAF-T"
        
        Using l_Cnn As New OleDbConnection(Me.StConexao80)
            l_Cnn.Open()
            
            ' =====================================================
            ' FASE 1 - LER A FACTURA DO SAF-T
            ' =====================================================
            Dim linhaSaft As DataRow = LER_UMA_LINHA(l_Cnn, Nothing, "SELECT * FROM tb100DocumentosSaft WHERE CodigoDocumento = ?", CodigoDocumentoAGT50)
            ' A missing SAF-T row is the first refusal. Every later step reads its columns through
            ' linhaSaft.
            If linhaSaft Is Nothing Then
                AVISAR("O documento " & CodigoDocumentoAGT50 & " não existe em tb100DocumentosSaft.", titulo)
                Return ""
            End If
            
            Dim CodigoTipoDocumento As String = UCase(TEXTO(linhaSaft("CodigoTipoDocumento")))
            ' Only goods-sale invoice types are restored. The type is upper-cased first, so "fr"
            ' is accepted as "FR".
            If CodigoTipoDocumento <> "FR" And CodigoTipoDocumento <> "FT" And CodigoTipoDocumento <> "VD" Then
                AVISAR("Só é possível restaurar FR, FT ou VD. Este documento é do tipo " & CodigoTipoDocumento & ".", titulo)
                Return ""
            End If
            
            ' Prevents a second restore. A sale already linked to this SAF-T number means the
            ' document exists in the goods sales table.
            If CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb03VendasMercadoria WHERE CodigoDoDocumentoNoSaft = ?", CodigoDocumentoAGT50) > 0 Then
                AVISAR("A factura " & CodigoDocumentoAGT50 & " já existe em tb03VendasMercadoria. Nada a restaurar.", titulo)
                Return ""
            End If

            ' Any error raised by this service-sales check is swallowed and the restore carries
            ' on. Only a successful count above zero stops it.
            Try
                If CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb011VendasServicos WHERE CodigoDoDocumentoNoSaft = ?", CodigoDocumentoAGT50) > 0 Then
                    AVISAR("O documento " & CodigoDocumentoAGT50 & " é uma prestação de serviço e existe em tb011VendasServicos.", titulo)
                    Return ""
                End If
            Catch
            End Try
            
            ' =====================================================
            ' FASE 2 - LER AS LINHAS DO XML
            ' =====================================================
            Dim linhas As List(Of LinhaSaft) = Me.LER_LINHAS_DO_XML(TEXTO(linhaSaft("ListaDeprodutosXML")))
            ' An empty, missing or "VAZIO" XML list parses to no lines, so the restore stops here.
            If linhas.Count = 0 Then
                AVISAR("O documento não tem linhas de produtos no SAF-T.", titulo)
                Return ""
            End If
            
            ' Each product must exist in tb03Produtos. The first missing one cancels the whole
            ' restore, and nothing has been written yet.
            For Each l As LinhaSaft In linhas
                If CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb03Produtos WHERE CodigoProduto = ?", l.CodigoProduto) = 0 Then
                    AVISAR("O produto " & l.CodigoProduto & " (" & l.Designacao & ") não existe em tb03Produtos." & vbNewLine & "O documento pode ser uma prestação de serviço. Restauro cancelado.", titulo)
                    Return ""
                End If
            Next
            
            ' =====================================================
            ' FASE 3 - RESPEITAR OS NÚMEROS DO SAF-T
            ' =====================================================
            Dim totalCalculadoAposDescontoComercial As Double = 0
            Dim ivaCalculado As Double = 0
            Dim totalSujeitoAImposto As Double = 0
            
            For Each l As LinhaSaft In linhas
                ' Line totals are rebuilt as (UnitPrice + SettlementAmount) × Quantity, because
                ' UnitPrice is stored in PrecoComDesconto and SettlementAmount in
                ' DescontoUnitario. Example: 90 + 10 at quantity 2 gives 200.
                totalCalculadoAposDescontoComercial += (l.PrecoComDesconto + l.DescontoUnitario) * l.Quantidade
                ' VAT is rounded per unit before multiplying. At 14%, a unit of 90 gives 12.60,
                ' and quantity 2 gives 25.20.
                ivaCalculado += IVA_UNITARIO(l) * l.Quantidade
                ' Only lines with a positive tax rate count towards the taxable base. This base is
                ' computed on the discounted price, so in the example above it would be 180.
                If l.TaxaImposto > 0 Then totalSujeitoAImposto += l.PrecoComDesconto * l.Quantidade
            Next
            
            totalCalculadoAposDescontoComercial = Math.Round(totalCalculadoAposDescontoComercial, 2)
            ivaCalculado = Math.Round(ivaCalculado, 2)
            totalSujeitoAImposto = Math.Round(totalSujeitoAImposto, 2)
            
            ' These are the SAF-T header totals that the recalculated sums are compared against.
            ' NUMERO rounds them to two decimals.
            Dim ValorSemImposto As Double = NUMERO(linhaSaft("ValorTotalSemDesconto"))
            Dim ValorDoImposto As Double = NUMERO(linhaSaft("ValorTotalDoImposto"))
            
            ' Diferença de arredondamento acumulada pelo SAF-T.
            ' Toleramos 1 cêntimo por cada linha, com mínimo de 5 cêntimos.
            Dim Tolerancia As Double = Math.Max(0.05, 0.01 * linhas.Count)
            
            ' With 3 lines the tolerance is 0.05, and with 12 lines it is 0.12. If either
            ' difference exceeds it, the user must confirm before continuing.
            If Math.Abs(totalCalculadoAposDescontoComercial - ValorSemImposto) > Tolerancia Or Math.Abs(ivaCalculado - ValorDoImposto) > Tolerancia Then
                Dim L_TotaisSaft As String = "Total das linhas: " & totalCalculadoAposDescontoComercial.ToString("#,##0.00") & " " & "  " & "SAF-T: " & ValorSemImposto.ToString("#,##0.00")
                Dim L_ivasSAft As String = "IVA das linhas: " & ivaCalculado.ToString("#,##0.00") & " " & "  " & "SAF-T: " & ValorDoImposto.ToString("#,##0.00")
                Dim aviso As String = "Os totais calculados não coincidem com o SAF-T:" & vbNewLine & L_TotaisSaft & vbNewLine & L_ivasSAft & vbNewLine & vbNewLine & "Deseja continuar mesmo assim?"

                If MessageBox.Show(aviso, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then
                    Return ""
                End If
            End If
            
            ' =====================================================
            ' FASE 4 - RECOLHER OS DADOS AUXILIARES
            ' =====================================================
            Dim CodigoDoCliente As String = TEXTO(linhaSaft("CodigoCliente"))
            ' The client must still exist, because its name, tax number, phones and default
            ' address are copied into the sale.
            Dim linhaCliente As DataRow = LER_UMA_LINHA(l_Cnn, Nothing, "SELECT Designacao, Contribuinte, Telefone1, Telefone2, EnderecoPadraoXML FROM tb01Clientes WHERE CodigoCliente = ?", CodigoDoCliente)
            
            If linhaCliente Is Nothing Then
                AVISAR("O cliente " & CodigoDoCliente & " não existe em tb01Clientes. Restauro cancelado.", titulo)
                Return ""
            End If

            Dim UsernameEmissor As String = TEXTO(linhaSaft("UsernameEmissorDaFactura"))
            Dim UsernameSaft As String = TEXTO(linhaSaft("UsuarioMesmo"))
            Dim DataHoraVenda As Date = linhaSaft("DataHoraDaVenda")
            Dim DataRegistoDiario As Date = CType(linhaSaft("DataRegistoDiario"), Date).Date
            Dim Total As Double = Math.Round(NUMERO_AGT(linhaSaft("GrossTotalNoHash")), 2)
            ' The full user name comes from the SAF-T user first, then from the issuing user. If
            ' neither is found, the issuing username itself is used.
            Dim NomeUtilizador As String = TEXTO(ESCALAR(l_Cnn, "SELECT NomeCompleto FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", UsernameSaft))
            If NomeUtilizador = "" Then
                NomeUtilizador = TEXTO(ESCALAR(l_Cnn, "SELECT NomeCompleto FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", UsernameEmissor))
            End If
            If NomeUtilizador = "" Then
                ' Último recurso: usa-se o username do emissor registado no SAF-T.
                NomeUtilizador = UsernameEmissor
            End If
            
            ' ---- Caixa e unidade de caixa ----
            ' Preferência 1: ligação feita na hora da emissão (tb08KilapiDado).
            ' Preferência 2: unidade de caixa que o utilizador tinha em DataRegistoDiario.
            Dim linhaKilapi As DataRow = LER_UMA_LINHA(l_Cnn, Nothing, "SELECT CodigoVendaOuPS, CodigoCaixaIndividual FROM tb08KilapiDado WHERE CodigoDocumentoAGT = ?", CodigoDocumentoAGT50)
            Dim CodigoCaixaIndividual As String = ""
            ' The link recorded at issue time gives the individual cash register directly, when
            ' that link exists and is not empty.
            If linhaKilapi IsNot Nothing Then CodigoCaixaIndividual = TEXTO(linhaKilapi("CodigoCaixaIndividual"))
            
            If CodigoCaixaIndividual = "" Then
                ' Fallback: the SAF-T user's most recent individual cash register opened on or
                ' before the registration day. Ties on the same day go to the highest Numeracao.
                CodigoCaixaIndividual = TEXTO(ESCALAR(l_Cnn, "SELECT TOP 1 CodigoCaixaIndividual FROM tb05CaixasIndividual WHERE UsuarioMesmo = ? AND DataRegistoDiario <= ? ORDER BY DataRegistoDiario DESC, Numeracao DESC", UsernameSaft, DataRegistoDiario))
            End If
            
            ' If no individual register row matches, the scalar result is empty and the restore
            ' stops. The parent register code is required in the sale header.
            Dim CodigoCaixa As String = TEXTO(ESCALAR(l_Cnn, "SELECT CodigoCaixa FROM tb05CaixasIndividual WHERE CodigoCaixaIndividual = ?", CodigoCaixaIndividual))
            If CodigoCaixa = "" Then
                AVISAR("Não foi possível identificar a caixa onde a factura foi emitida. Restauro cancelado.", titulo)
                Return ""
            End If

            ' ---- Pagamentos ----
            Dim PagoEmDinheiro As Double = 0
            Dim ValorPagoEmCheque As Double = 0
            Dim PagoPorTransferencia As Double = 0
            Dim FormasPgmt As String = TEXTO(linhaSaft("FormasDePagamento"))
            ' Each Payment element is classified by the account of its payment mechanism in
            ' tb100FormasDePgmto. "CAIXA" counts as cash and "BANCO" as the bank/cheque amount.
            ' Anything else, including a mechanism with no row, counts as transfer.
            For Each pag As XElement In LER_XML(FormasPgmt).Elements("Payment")
                Dim forma As String = TEXTO_XML(pag, "PaymentMechanism")
                Dim valor As Double = NUMERO_AGT(TEXTO_XML(pag, "PaymentAmount"))
                Select Case UCase(TEXTO(ESCALAR(l_Cnn, "SELECT Conta FROM tb100FormasDePgmto WHERE CodigoForma = ?", forma)))
                    Case "CAIXA"
                        PagoEmDinheiro += valor
                    Case "BANCO"
                        ValorPagoEmCheque += valor
                    Case Else
                        PagoPorTransferencia += valor
                End Select
            Next
            
            ' ---- Descontos e valor do cliente ----
            Dim DescontoFinanceiro As Double = 0
            Dim ValorDaVenda_Cliente As Double = 0
            ' Guarda o valor do cliente, para ser usado depois.
            ' Calcula de acordo com o tipo da factura.
            
            If CodigoTipoDocumento = "FT" Then
                PagoEmDinheiro = 0
                ValorPagoEmCheque = 0
                ValorDaVenda_Cliente = Total
            Else
                ' For FR and VD, the transfer share is what remains owed by the client. Whatever
                ' the payments leave uncovered becomes the financial discount, never below zero.
                ' Example: total 1000, cash 600 and transfer 300 give a client value of 300 and a
                ' discount of 100.
                ValorDaVenda_Cliente = Math.Round(PagoPorTransferencia, 2)
                DescontoFinanceiro = Math.Round(Total - (PagoEmDinheiro + ValorPagoEmCheque + PagoPorTransferencia), 2)
                If DescontoFinanceiro < 0 Then DescontoFinanceiro = 0
            End If

            ' ---- Moeda ----
            Dim linhaMoeda As System.Xml.Linq.XElement = LER_XML(TEXTO(linhaSaft("MoedaXML"))).Element("Currency")
            Dim CodigoMoeda As String = "AOA"
            Dim TaxaDeCambio As Double = 1
            ' Without a Currency element, the sale is stored in AOA at rate 1. A rate that is
            ' zero, negative or absent is forced to 1. A missing CurrencyCode inside an existing
            ' element leaves the code empty.
            If linhaMoeda IsNot Nothing Then
                CodigoMoeda = TEXTO_XML(linhaMoeda, "CurrencyCode")
                TaxaDeCambio = NUMERO_AGT(TEXTO_XML(linhaMoeda, "ExchangeRate"))
                If TaxaDeCambio <= 0 Then TaxaDeCambio = 1
            End If
            
            ' ---- Código e numeração da factura ----
            Dim CodigoVenda As String = ""
            Dim Numeracao As Integer = 0
            ' The sale code recorded at issue time is reused when it is not yet taken. A numeric
            ' part is derived only from codes starting with "00". For example, "00457" yields
            ' Numeracao 457 if that number is free.
            If linhaKilapi IsNot Nothing Then
                Dim candidato As String = TEXTO(linhaKilapi("CodigoVendaOuPS"))
                If candidato <> "" And CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb03VendasMercadoria WHERE CodigoVenda = ?", candidato) = 0 Then
                    CodigoVenda = candidato
                    Dim NumerosNoCodigo As String = If(candidato.StartsWith("00"), candidato.Substring(2), "")
                    If NumerosNoCodigo <> "" And IsNumeric(NumerosNoCodigo) Then
                        If CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb03VendasMercadoria WHERE Numeracao = ?", CInt(NumerosNoCodigo)) = 0 Then
                            Numeracao = CInt(NumerosNoCodigo)
                        End If
                    End If
                End If
            End If
            
            ' When no number could be taken from the code, the next number is MAX(Numeracao)+1,
            ' read outside the transaction. A reused code can therefore be paired with a freshly
            ' generated number.
            If Numeracao = 0 Then Numeracao = NOVA_NUMERACAO(l_Cnn, Nothing, "tb03VendasMercadoria")
            If CodigoVenda = "" Then
                ' A generated code follows the same "00" + number pattern. Example: Numeracao 58
                ' gives "0058". It is checked for collision before anything is written.
                CodigoVenda = "00" & Numeracao
                If CONTAR(l_Cnn, "SELECT COUNT(*) FROM tb03VendasMercadoria WHERE CodigoVenda = ?", CodigoVenda) > 0 Then
                    AVISAR("O código de venda " & CodigoVenda & " já está ocupado. Restauro cancelado.", titulo)
                    Return ""
                End If
            End If

            ' ---- Confirmação explícita antes de escrever ----
            Dim L_Doc As String = "Documento: " & CodigoDocumentoAGT50 & "   (código interno: " & CodigoVenda & ")"
            Dim L_Cli As String = String.Concat("Cliente: ", TEXTO(linhaCliente("Designacao")), "   Data: ", DataHoraVenda)
            Dim L_Total As String = "Linhas: " & linhas.Count & "   Total: " & Total.ToString("#,##0.00") & " " & CodigoMoeda
            Dim L_Caixa As String = "Caixa: " & CodigoCaixa & " / " & CodigoCaixaIndividual
            Dim prompt As String = L_Doc & vbNewLine & L_Cli & vbNewLine & L_Total & vbNewLine & L_Caixa & vbNewLine & vbNewLine & "Serão criados registos só em tb03VendasMercadoria e tb03DetalheVendaMercadorias." & vbNewLine & "Deseja restaurar?"

            ' This is the last point where the user can cancel. Everything before it only reads
            ' the database.
            If MessageBox.Show(prompt, titulo, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return ""
            
            ' ---- Locais de entrega e datas ----
            Dim EnderecoDeCargaXML As String = TEXTO(linhaSaft("EnderecoDeCaragaXML"))
            Dim EnderecoDeDescargaXML As String = TEXTO(linhaSaft("EnderecoDeDescargaXML"))
            ' "Aqui" is stored when the load and unload address XML are identical, including when
            ' both are empty. Otherwise "Ali" is stored.
            Dim LocalDeEntregaDosprodutos As String = If(EnderecoDeCargaXML = EnderecoDeDescargaXML, "Aqui", "Ali")
            Dim DataDaEntrega As Date = DataRegistoDiario
            ' The delivery date defaults to the registration day and is replaced by the shipping
            ' date when the SAF-T row has one.
            If IsDBNull(linhaSaft("DataEnvioDaMercadoria")) = False Then
                DataDaEntrega = linhaSaft("DataEnvioDaMercadoria")
            End If
            
            Dim AssinaturaDigital As String = TEXTO(linhaSaft("AssinaturaDigital"))
            ' Takes the characters at positions 0, 10, 20 and 30 of the signature. The signature
            ' must therefore have at least 31 characters, or Substring throws before anything is
            ' written.
            Dim QuatroDigitosDoHash As String = AssinaturaDigital.Substring(0, 1) & AssinaturaDigital.Substring(10, 1) & AssinaturaDigital.Substring(20, 1) & AssinaturaDigital.Substring(30, 1)
            
            ' =====================================================
            ' FASE 5 - ESCREVER EM tb03VendasMercadoria
            ' =====================================================
            Dim Campos As New List(Of KeyValuePair(Of String, Object))
            Campos.Add(CAMPO("Numeracao", Numeracao))
            Campos.Add(CAMPO("CodigoVenda", CodigoVenda))
            Campos.Add(CAMPO("CodigoCaixa", CodigoCaixa))
            Campos.Add(CAMPO("CodigoCliente", CodigoDoCliente))
            Campos.Add(CAMPO("NomeCliente", TEXTO(linhaCliente("Designacao"))))
            ' The stored sale value is the SAF-T header total, not the recalculated line sum, so
            ' an accepted mismatch keeps the SAF-T figure.
            Campos.Add(CAMPO("ValorVenda", ValorSemImposto))
            ' This is the taxable base computed from the parsed lines earlier. It is the one
            ' header value here that comes from the line sums rather than from the SAF-T header or
            ' the payment calculations.
            Campos.Add(CAMPO("ValorTributaval", totalSujeitoAImposto))
            Campos.Add(CAMPO("DataRegistoDiario", DataRegistoDiario))
            Campos.Add(CAMPO("DataHoraVenda", DataHoraVenda))
            Campos.Add(CAMPO("PrazoEmDias", NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_Proforma))
            Campos.Add(CAMPO("Username", UsernameEmissor))
            Campos.Add(CAMPO("ValorCliente", ValorDaVenda_Cliente))
            Campos.Add(CAMPO("ValorCaixa", Math.Round(PagoEmDinheiro, 2)))
            Campos.Add(CAMPO("ValorBanco", Math.Round(ValorPagoEmCheque, 2)))
            Campos.Add(CAMPO("DescontoComercial", NUMERO(linhaSaft("ValorTotalDoDesconto"))))
            Campos.Add(CAMPO("DescontoFinanceiro", DescontoFinanceiro))
            ' CInt throws if the fiscal year is null or not numeric. This would happen before the
            ' transaction starts.
            Campos.Add(CAMPO("AnoEconomico", CInt(linhaSaft("AnoFiscal"))))
            Campos.Add(CAMPO("ValorLiquidoEntregue", Math.Round(PagoEmDinheiro + ValorPagoEmCheque, 2)))
            Campos.Add(CAMPO("TaxaJuros", 0.0))
            Campos.Add(CAMPO("NumeroDePrestacoes", 0))
            Campos.Add(CAMPO("Confirmada", True))
            Campos.Add(CAMPO("CMV", 0.0))
            Campos.Add(CAMPO("ImpostoDeConsumo", ValorDoImposto))
            Campos.Add(CAMPO("Hora", DataHoraVenda.Hour))
            Campos.Add(CAMPO("Minuto", DataHoraVenda.Minute))
            Campos.Add(CAMPO("Segundo", DataHoraVenda.Second))
            Campos.Add(CAMPO("EstadoDoDocumento", TEXTO(linhaSaft("EstadoDoDocumento"))))
            Campos.Add(CAMPO("LancadaNaTesouraria", False))
            Campos.Add(CAMPO("LancadaNaContabilidade", False))
            Campos.Add(CAMPO("CodigoEncomenda", "0"))
            Campos.Add(CAMPO("ValorAdiantado", 0.0))
            ' The last-modification value is copied as text, exactly as stored in the SAF-T row.
            Campos.Add(CAMPO("DataDaUltimaModificacao", TEXTO(linhaSaft("DataDaUltimaModificacaoAGT"))))
            Campos.Add(CAMPO("MotivoDaAlteracaoDoEstado", "Finalização da venda"))
            Campos.Add(CAMPO("UsernameDoModificador", UsernameEmissor))
            Campos.Add(CAMPO("CodigoDeBarrasDaVenda", CodigoVenda))
            Campos.Add(CAMPO("TipoDeEmissao", CodigoTipoDocumento))
            Campos.Add(CAMPO("ValorAindaNaoLiquidado", ValorDaVenda_Cliente))
            Campos.Add(CAMPO("NifDoCliente", TEXTO(linhaCliente("Contribuinte"))))
            Campos.Add(CAMPO("TelefoneDoCliente", TEXTO(linhaCliente("Telefone1")) & "/" & TEXTO(linhaCliente("Telefone2"))))
            Campos.Add(CAMPO("CodigoDoDocumentoNoSaft", CodigoDocumentoAGT50))
            Campos.Add(CAMPO("NomeCompletoDoUtilizador", NomeUtilizador))
            Campos.Add(CAMPO("MotivoDaIsencao", "Nenhum"))
            Campos.Add(CAMPO("QuatroDigitosDoHash", QuatroDigitosDoHash))
            Campos.Add(CAMPO("DataEnvioDaMercadoria", DataDaEntrega))
            Campos.Add(CAMPO("FormasDePagamento", FormasPgmt))
            ' CStr formats the date with the current culture, so the stored text depends on the
            ' machine's regional settings.
            Campos.Add(CAMPO("DataDaEntrega", CStr(DataDaEntrega)))
            Campos.Add(CAMPO("EnderecoDeCargaXML", EnderecoDeCargaXML))
            Campos.Add(CAMPO("EnderecoDeDescargaXML", EnderecoDeDescargaXML))
            Campos.Add(CAMPO("MoradaDoCliente", TEXTO(linhaCliente("EnderecoPadraoXML"))))
            Campos.Add(CAMPO("OrigemDoDocumento", TEXTO(linhaSaft("OrigemDoDocumento"))))
            Campos.Add(CAMPO("CodigoMoeda", CodigoMoeda))
            Campos.Add(CAMPO("TaxaDeCambio", TaxaDeCambio))
            Campos.Add(CAMPO("AcordosXML", TEXTO(linhaSaft("AcordosXML"))))
            Campos.Add(CAMPO("OrderReferencesAGT", TEXTO(linhaSaft("OrderReferencesAGT"))))
            Campos.Add(CAMPO("ReferencesAGT", TEXTO(linhaSaft("ReferencesAGT"))))
            Campos.Add(CAMPO("CodigoActividadeEconomicaAGT", TEXTO(linhaSaft("CodigoCAE"))))
            Campos.Add(CAMPO("CaeNata", "VD"))
            Campos.Add(CAMPO("LocalDeEntregaDosprodutos", LocalDeEntregaDosprodutos))
            Campos.Add(CAMPO("EstadoDeRectificacaoPorNC", "N"))
            Campos.Add(CAMPO("VendaPadrao", False))
            Campos.Add(CAMPO("UsuarioMesmo", UsernameSaft))
            Campos.Add(CAMPO("FoiRectificada", False))
            Campos.Add(CAMPO("CodigoDaPreFactura", "Vazio"))
            Campos.Add(CAMPO("CodigoDaPreFacturaAGT", "Vazio"))
            Campos.Add(CAMPO("Observaca1", "Vazio"))
            Campos.Add(CAMPO("Observaca2", "Vazio"))
            Campos.Add(CAMPO("CodigoCaixaIndividual", CodigoCaixaIndividual))
            ' Expiry notification is switched on only for FT invoices, which are the ones left
            ' entirely owed by the client.
            Campos.Add(CAMPO("NotificarVencimento", CodigoTipoDocumento = "FT"))
            
            ' Campos de cálculo. O restauro não cria retenções.
            Campos.Add(CAMPO("ValorRetencaoNaFonte", 0.0))
            
            ' All global calculation totals are stored as zero. GlobalValorResidual is added
            ' separately below as the text "0".
            For Each campo As String In {"GlobalValorVendaBruta", "GlobalValorDescontoComercial", "GlobalValorLiquidoSemImposto", "GlobalValorImpostoIVA", "GlobalValorImpostoExtra", "GlobalValorImpostoTotal", "GlobalValorLiquidoComImposto", "GlobalValorRetencaoNaFonte", "GlobalValorRetencaoExtra", "GlobalValorRetencaoTotal", "GlobalValorDescontoFinanceiro", "GlobalValorLiquidoPorPagar", "GlobalValorLiquidadoNaFactura", "GlobalValorPorPagarDepois"}
                Campos.Add(RestauroFacturaSaft.CAMPO(campo, 0.0))
            Next
            Campos.Add(CAMPO("GlobalValorResidual", "0"))
            
            ' The electronic-invoicing and tax-table JSON fields receive the "Vazio" placeholder
            ' used elsewhere in this header.
            For Each campo As String In {"JsonDocumentoParaFE", "AgtCodigoRequisicaoNaFE", "AgtEstadoJalnevanNaFE", "AgtEstadoAgtNaFE", "AgtNumeroFacturaNaFE", "QuadroDeImpostosJSON", "QuadroDeRetencoesJSON", "QuadroDeIsencoesJSON", "QuadroDePagamentosJSON"}
                Campos.Add(RestauroFacturaSaft.CAMPO(campo, "Vazio"))
            Next
            
            Campos.Add(CAMPO("AgtFoiSubmetidoNaFE", False))
            Campos.Add(CAMPO("FoiEnviadoNoAngogestao", False))
            Campos.Add(CAMPO("AgtDescricaoMotivoEstado", "Sem descrição"))
            Campos.Add(CAMPO("FoiEfectivadaPP", False))
            Campos.Add(CAMPO("EhDocumentoDeCorreccao", False))
            Campos.Add(CAMPO("FoiSubstituido", False))
            
            ' The header and all detail rows are committed together. Any failure rolls back every
            ' insert and rethrows, so the caller's error box reports it and no partial sale
            ' remains.
            Dim t_Transaccao As OleDbTransaction = l_Cnn.BeginTransaction()
            Try
                Me.INSERIR(l_Cnn, t_Transaccao, "tb03VendasMercadoria", Campos)
                
                ' Detail numbering starts at MAX+1, read inside the transaction, and goes up by
                ' one per line. Example: with a current maximum of 41, the lines get 42, 43, and
                ' so on, with codes "AIt0042", "AIt0043".
                Dim NumeracaoDoItem As Integer = NOVA_NUMERACAO(l_Cnn, t_Transaccao, "tb03DetalheVendaMercadorias")
                For Each l As LinhaSaft In linhas
                    Dim CodigoDoItemVenda As String = "AIt00" & NumeracaoDoItem
                    ' The stored unit price is the price before the settlement discount. The
                    ' discount rate is the discount as a percentage of that price. Example: a
                    ' price of 100 with a discount of 10 gives a rate of 10.
                    Dim PrecoComDesconto As Double = Math.Round(l.PrecoComDesconto + l.DescontoUnitario, 2)
                    Dim TaxaDoDesconto As Double = 0
                    If PrecoComDesconto > 0 Then TaxaDoDesconto = Math.Round(l.DescontoUnitario / PrecoComDesconto * 100, 2)
                    
                    ' A missing product row or a null warranty becomes 0 further down, before the
                    ' detail row is built.
                    Dim TempoDeGarantia As Object = Me.ESCALAR_TX(l_Cnn, t_Transaccao, "SELECT TempoDeGarantia FROM tb03Produtos WHERE CodigoProduto = ?", l.CodigoProduto)
                    
                    ' Procura o nome do imposto pelo código AGT, tipo e taxa.
                    ' Se não existir, usa o código AGT como descrição.
                    Dim NomeDoImposto As String = TEXTO(Me.ESCALAR_TX(l_Cnn, t_Transaccao, "SELECT TOP 1 DescricaoDoImposto FROM tb100Impostos WHERE CodigoImpostoAGT = ? AND CodigoCategoriaImposto = ? AND TaxaDoImposto = ? ORDER BY Excluido, Numeracao DESC", l.TaxCode, l.TaxType, l.TaxaImposto))
                    If NomeDoImposto = "" Then NomeDoImposto = l.TaxCode
                    
                    Dim CamposLinha As New List(Of KeyValuePair(Of String, Object))
                    CamposLinha.Add(CAMPO("Numeracao", NumeracaoDoItem))
                    CamposLinha.Add(CAMPO("CodigoItemVenda", CodigoDoItemVenda))
                    CamposLinha.Add(CAMPO("CodigoVenda", CodigoVenda))
                    CamposLinha.Add(CAMPO("CodigoProduto", l.CodigoProduto))
                    CamposLinha.Add(CAMPO("PrecoUnitario", PrecoComDesconto))
                    CamposLinha.Add(CAMPO("Quantidade", l.Quantidade))
                    CamposLinha.Add(CAMPO("CMV", 0.0))
                    ' The per-unit VAT is the same rounded figure used in the total check, so the
                    ' stored lines agree with that calculation.
                    CamposLinha.Add(CAMPO("ImpostoDeConsumo", IVA_UNITARIO(l)))
                    CamposLinha.Add(CAMPO("TaxaDoImpostoDeConsumo", l.TaxaImposto))
                    ' The detail row's registration date receives the full sale date and time, not
                    ' the day-only value used in the header.
                    CamposLinha.Add(CAMPO("DataRegistoDiario", DataHoraVenda))
                    CamposLinha.Add(CAMPO("DesignacaoDoProduto", l.Designacao))
                    CamposLinha.Add(CAMPO("ValorDesconto", l.DescontoUnitario))
                    CamposLinha.Add(CAMPO("NomeUnidadeProduto", l.Unidade))
                    CamposLinha.Add(CAMPO("MotivoDaIsensao", l.MotivoIsencao))
                    CamposLinha.Add(CAMPO("CodigoMotivo", l.CodigoMotivo))
                    CamposLinha.Add(CAMPO("DescontoComercial", l.DescontoUnitario))
                    CamposLinha.Add(CAMPO("TempoDeGarantia", If(IsDBNull(TempoDeGarantia) Or TempoDeGarantia Is Nothing, 0, CInt(TempoDeGarantia))))
                    CamposLinha.Add(CAMPO("CodigoDoImposto", l.TaxCode))
                    CamposLinha.Add(CAMPO("NomeDoImposto", NomeDoImposto))
                    CamposLinha.Add(CAMPO("CodigoCategoriaImposto", l.TaxType))
                    CamposLinha.Add(CAMPO("MarcadoParaNc", False))
                    CamposLinha.Add(CAMPO("UsadoNaNc", False))
                    CamposLinha.Add(CAMPO("TaxaDoDesconto", TaxaDoDesconto))
                    CamposLinha.Add(CAMPO("TaxaRetencao", 0.0))
                    CamposLinha.Add(CAMPO("ValorUnitarioRetencao", 0.0))
                    CamposLinha.Add(CAMPO("NomeRetencao", "Sem retenção"))
                    CamposLinha.Add(CAMPO("CodigoTipoRetencaoAGT", "Padrao"))
                    CamposLinha.Add(CAMPO("DescricaoRetencaoAGT", "Sem retenção"))
                    CamposLinha.Add(CAMPO("CodigoTipoRetencao", "Padrao"))
                    
                    Me.INSERIR(l_Cnn, t_Transaccao, "tb03DetalheVendaMercadorias", CamposLinha)
                    NumeracaoDoItem += 1
                Next
                
                t_Transaccao.Commit()
            Catch
                t_Transaccao.Rollback()
                Throw
            End Try
            
            Return CodigoVenda
        End Using
    End Function
    
    ''' <summary>
    ''' Rounds VAT to cents for one unit of the discounted price. Example: 90 at 14% gives 12.60.
    ''' Callers multiply by quantity themselves.
    ''' </summary>
    Private Shared Function IVA_UNITARIO(ByVal Linha50 As LinhaSaft) As Double
        Return Math.Round(Linha50.PrecoComDesconto * Linha50.TaxaImposto / 100, 2)
    End Function
    
    ''' <summary>
    ''' Parses each Line element into a LinhaSaft. It opens a separate connection only to look up
    ''' exemption descriptions. Missing child elements become empty text, or 0 for numbers. A
    ''' non-numeric number raises an exception from NUMERO_AGT.
    ''' </summary>
    Private Function LER_LINHAS_DO_XML(ByVal ListaXML50 As String) As List(Of LinhaSaft)
        Dim linhas As New List(Of LinhaSaft)
        
        Using l_Cnn As New OleDbConnection(Me.StConexao80)
            l_Cnn.Open()
            
            For Each elemento As XElement In LER_XML(ListaXML50).Elements("Line")
                Dim L As New LinhaSaft
                L.CodigoProduto = TEXTO_XML(elemento, "ProductCode")
                L.Designacao = TEXTO_XML(elemento, "ProductDescription")
                L.Quantidade = NUMERO_AGT(TEXTO_XML(elemento, "Quantity"))
                L.Unidade = TEXTO_XML(elemento, "UnitOfMeasure")
                L.PrecoComDesconto = NUMERO_AGT(TEXTO_XML(elemento, "UnitPrice"))
                L.DescontoUnitario = NUMERO_AGT(TEXTO_XML(elemento, "SettlementAmount"))
                
                ' If a line has no Tax element, TEXTO_XML returns empty strings and the rate
                ' becomes 0.
                Dim tax As XElement = elemento.Element("Tax")
                L.TaxType = TEXTO_XML(tax, "TaxType")
                L.TaxCode = TEXTO_XML(tax, "TaxCode")
                L.TaxaImposto = NUMERO_AGT(TEXTO_XML(tax, "TaxPercentage"))
                
                L.CodigoMotivo = TEXTO_XML(elemento, "TaxExemptionCode")
                L.MotivoIsencao = TEXTO_XML(elemento, "TaxExemptionReason")
                
                ' Without an exemption code, the tax type is used as the code. The description is
                ' looked up by that type and defaults to "Sem Isenção".
                If L.CodigoMotivo = "" Then
                    L.CodigoMotivo = L.TaxType
                    L.MotivoIsencao = TEXTO(ESCALAR(l_Cnn, "SELECT Designacao FROM tb100MotivosDeIsencao WHERE CodigoMotivo = ?", L.TaxType))
                    If L.MotivoIsencao = "" Then L.MotivoIsencao = "Sem Isenção"
                End If
                
                linhas.Add(L)
            Next
        End Using
        
        Return linhas
    End Function
    
    ''' <summary>
    ''' The fragment is wrapped in a Raiz element, so several sibling elements such as multiple Line
    ''' or Payment entries parse as one tree. Blank, null or "VAZIO" (any case) input gives an empty
    ''' Raiz, whose Elements() yields nothing.
    ''' </summary>
    Private Shared Function LER_XML(ByVal Fragmento50 As String) As XElement
        If Fragmento50 Is Nothing OrElse Fragmento50.Trim() = "" OrElse UCase(Fragmento50.Trim()) = "VAZIO" Then
            Return New XElement("Raiz")
        End If
        
        ' An ampersand that does not start a known entity is escaped so Parse does not fail. "A &
        ' B" becomes "A &amp; B", while "&amp;" and "&#38;" stay as they are.
        Dim texto As String = Regex.Replace(Fragmento50, "&(?!(amp|lt|gt|quot|apos|#\d+|#x[0-9a-fA-F]+);)", "&amp;")
        Return XElement.Parse("<Raiz>" & texto & "</Raiz>")
    End Function
    
    ''' <summary>
    ''' Reads a direct child's trimmed text. A missing parent or child gives an empty string instead
    ''' of an exception.
    ''' </summary>
    Private Shared Function TEXTO_XML(ByVal Pai50 As XElement, ByVal Nome50 As String) As String
        If Pai50 Is Nothing Then Return ""
        Dim campo As XElement = Pai50.Element(Nome50)
        Return If(campo Is Nothing, "", campo.Value.Trim())
    End Function
    
    ''' <summary>
    ''' Parses with the invariant culture and NumberStyles.Float. "1234.50" gives 1234.5, while a
    ''' value with thousands separators such as "1,234.50" throws a FormatException. Empty, null or
    ''' DBNull input gives 0.
    ''' </summary>
    Private Shared Function NUMERO_AGT(ByVal Valor50 As Object) As Double
        Dim texto As String = TEXTO(Valor50)
        If texto = "" Then Return 0
        Return Double.Parse(texto, NumberStyles.Float, Ponto)
    End Function
    
    ''' <summary>
    ''' Used for numeric database columns. Null or DBNull gives 0, and any other value is converted
    ''' with CDbl and rounded to two decimals.
    ''' </summary>
    Private Shared Function NUMERO(ByVal Valor50 As Object) As Double
        If Valor50 Is Nothing OrElse IsDBNull(Valor50) Then Return 0
        Return Math.Round(CDbl(Valor50), 2)
    End Function
    
    ''' <summary>
    ''' Turns null and DBNull into an empty string. Callers test for "" to detect missing values
    ''' throughout the restore.
    ''' </summary>
    Private Shared Function TEXTO(ByVal Valor50 As Object) As String
        If Valor50 Is Nothing OrElse IsDBNull(Valor50) Then Return ""
        Return CStr(Valor50)
    End Function
    
    Private Shared Function CAMPO(ByVal Nome50 As String, ByVal Valor50 As Object) As KeyValuePair(Of String, Object)
        Return New KeyValuePair(Of String, Object)(Nome50, Valor50)
    End Function
    
    Private Shared Sub AVISAR(ByVal sms50 As String, ByVal Titulo50 As String)
        MessageBox.Show(sms50, Titulo50, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
    
    ''' <summary>
    ''' OleDb binds parameters by position, so the values must follow the order of the ? markers in
    ''' the SQL. The transaction may be Nothing for reads made outside it.
    ''' </summary>
    Private Shared Function CRIAR_COMANDO(ByVal Conexao50 As OleDbConnection, ByVal Transaccao50 As OleDbTransaction, ByVal Sql50 As String, ByVal Valores50() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(Sql50, Conexao50)
        cmd.Transaction = Transaccao50
        For Each valor As Object In Valores50
            cmd.Parameters.Add(CRIAR_PARAMETRO(valor))
        Next
        Return cmd
    End Function
    
    ''' <summary>
    ''' Chooses the OleDb type from the runtime type of the value. Strings longer than 255
    ''' characters become LongVarWChar. Any type not listed, such as Decimal or Long, falls back to
    ''' VarWChar. A null value is sent as DBNull.
    ''' </summary>
    Private Shared Function CRIAR_PARAMETRO(ByVal Valor50 As Object) As OleDbParameter
        Dim p As New OleDbParameter
        If TypeOf Valor50 Is Date Then
            p.OleDbType = OleDbType.Date
        ElseIf TypeOf Valor50 Is Boolean Then
            p.OleDbType = OleDbType.Boolean
        ElseIf TypeOf Valor50 Is Integer Then
            p.OleDbType = OleDbType.Integer
        ElseIf TypeOf Valor50 Is Double Then
            p.OleDbType = OleDbType.Double
        ElseIf TypeOf Valor50 Is String AndAlso CStr(Valor50).Length > 255 Then
            p.OleDbType = OleDbType.LongVarWChar
        Else
            p.OleDbType = OleDbType.VarWChar
        End If
        p.Value = If(Valor50 Is Nothing, DBNull.Value, Valor50)
        Return p
    End Function

    ''' <summary>
    ''' Scalar query outside any transaction. It returns the first column of the first row, or
    ''' Nothing when there are no rows.
    ''' </summary>
    Private Shared Function ESCALAR(ByVal Conexao50 As OleDbConnection, ByVal Sql50 As String, ParamArray Valores50() As Object) As Object
        Return ESCALAR_TX(Conexao50, Nothing, Sql50, Valores50)
    End Function

    Private Shared Function ESCALAR_TX(ByVal Conexao50 As OleDbConnection, ByVal Transaccao50 As OleDbTransaction, ByVal Sql50 As String, ParamArray Valores50() As Object) As Object
        Using cmd As OleDbCommand = CRIAR_COMANDO(Conexao50, Transaccao50, Sql50, Valores50)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Null or DBNull results count as 0, so an existence check reads "not found" rather than
    ''' failing.
    ''' </summary>
    Private Shared Function CONTAR(ByVal Conexao50 As OleDbConnection, ByVal Sql50 As String, ParamArray Valores50() As Object) As Integer
        Dim valor As Object = ESCALAR_TX(Conexao50, Nothing, Sql50, Valores50)
        If valor Is Nothing OrElse IsDBNull(valor) Then Return 0
        Return CInt(valor)
    End Function

    ''' <summary>
    ''' Returns the first row of the result or Nothing. The DataTable keeps the data, so the row
    ''' stays readable after the command and adapter are disposed.
    ''' </summary>
    Private Shared Function LER_UMA_LINHA(ByVal Conexao50 As OleDbConnection, ByVal Transaccao50 As OleDbTransaction, ByVal Sql50 As String, ParamArray Valores50() As Object) As DataRow
        Using cmd As OleDbCommand = CRIAR_COMANDO(Conexao50, Transaccao50, Sql50, Valores50)
            Dim tabela As New DataTable
            Using adaptador As New OleDbDataAdapter(cmd)
                adaptador.Fill(tabela)
            End Using
            If tabela.Rows.Count = 0 Then Return Nothing
            Return tabela.Rows(0)
        End Using
    End Function

    ''' <summary>
    ''' The next number is MAX(Numeracao)+1, and an empty table gives 1. The table name is
    ''' concatenated into the SQL, while values go through parameters.
    ''' </summary>
    Private Shared Function NOVA_NUMERACAO(ByVal Conexao50 As OleDbConnection, ByVal Transaccao50 As OleDbTransaction, ByVal Tabela50 As String) As Integer
        Dim valor As Object = ESCALAR_TX(Conexao50, Transaccao50, "SELECT MAX(Numeracao) FROM " & Tabela50)
        If valor Is Nothing OrElse IsDBNull(valor) Then Return 1
        Return CInt(valor) + 1
    End Function

    ''' <summary>
    ''' Builds INSERT INTO table ([a], [b]) VALUES (?, ?) from the pairs in their list order. The
    ''' brackets allow names that would otherwise clash with SQL keywords, and the values bind
    ''' positionally in the same order.
    ''' </summary>
    Private Shared Sub INSERIR(ByVal Conexao50 As OleDbConnection, ByVal Transaccao50 As OleDbTransaction, ByVal Tabela50 As String, ByVal Campos50 As List(Of KeyValuePair(Of String, Object)))
        Dim nomes As New List(Of String)
        Dim marcadores As New List(Of String)
        Dim valores As New List(Of Object)
        
        For Each campo As KeyValuePair(Of String, Object) In Campos50
            nomes.Add("[" & campo.Key & "]")
            marcadores.Add("?")
            valores.Add(campo.Value)
        Next
        
        Dim sql As String = "INSERT INTO " & Tabela50 & " (" & String.Join(", ", nomes.ToArray()) & ") " & "VALUES (" & String.Join(", ", marcadores.ToArray()) & ")"
        
        Using cmd As OleDbCommand = CRIAR_COMANDO(Conexao50, Transaccao50, sql, valores.ToArray())
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Holds one parsed SAF-T product line. PrecoComDesconto holds the XML UnitPrice and
    ''' DescontoUnitario holds SettlementAmount, so their sum is the price before the discount.
    ''' </summary>
    Private Class LinhaSaft
        Public CodigoProduto As String
        Public Designacao As String
        Public Quantidade As Double
        Public Unidade As String
        Public PrecoComDesconto As Double
        Public DescontoUnitario As Double
        Public TaxType As String
        Public TaxCode As String
        ''' <summary>
        ''' Tax percentage as a number, for example 14 for 14%. IVA_UNITARIO divides it by 100.
        ''' </summary>
        Public TaxaImposto As Double
        Public MotivoIsencao As String
        Public CodigoMotivo As String
    End Class
    
End Class
