' Loads, rectifies and reverses sales of several kinds through one class, choosing the table or
' loader class from an activity code. The constructor stores the connection string and the
' activity code. ACTUALIZAR_ESTADO_DE_RECTIFICACAO and BUSCAR_UMA_VENDA_OU_UMA_PS branch on the
' stored code on every call. REGISTAR_ANULAMENTO_NA_TESOURARIA instead builds its own instance
' from the activity it is given. It loads the sale through that instance's
' BUSCAR_UMA_VENDA_OU_UMA_PS and then posts a negative entry through Gastos, so the lookup must
' return cash and bank amounts for the reversal to be correct.
Imports System.Data.OleDb
Public Class VendaCompartilhada
    ''' <summary>
    ''' Set only by the constructor and passed unchanged to every OleDbConnection, Venda, loader and
    ''' Gastos object that this class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Public and read again on every call, so changing it after construction changes the branch
    ''' taken by the next call. Most tests upper-case it first, so "venda" and "VENDA" take the same
    ''' branch.
    ''' </summary>
    Public Property CodigoActividade As String

    ''' <summary>
    ''' Cria um nova instancia para a classe Venda Compartilhada
    ''' </summary>
    ''' <param name="String_de_conexao_local50">Indica o modo de conexão com o banco de dados</param>
    ''' <param name="TipoDeActividade50">Indica o tipo de actividade realizada: Venda, Prestacao de Serviço, outros.</param>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal TipoDeActividade50 As String)
        ' No check is made here: an unknown activity code is accepted and only matters later,
        ' where the update shows a message and returns False and the lookup falls through to the
        ' order branch.
        String_de_conexao_local80 = String_de_conexao_local50
        CodigoActividade = TipoDeActividade50
    End Sub

    ''' <summary>
    ''' Actualiza o Estado de rectificação de uma venda VENDA ou PRESTAÇÃO DE SERVIÇO
    ''' </summary>
    ''' <param name="Codigo_Venda50">Indroduza código identificador da venda</param>
    ''' <param name="Estado50">Indique o estado que pretende colocar na venda</param>
    ''' <param name="Estado_Rectificacao_T_P80">Indique o estado a que pretende colocar nos documento filhos (T)- Total, (P)- Parcial</param>
    ''' <returns>Retorna verdadeiro se operação for bem sucedida, caso contrário, falso. Pode introduzir uma mensagem de erro</returns>
    Public Function ACTUALIZAR_ESTADO_DE_RECTIFICACAO(ByVal Codigo_Venda50 As String, ByVal Estado50 As String, ByVal Estado_Rectificacao_T_P80 As String) As Boolean
        ' Only "VENDA" and "PS", in any letter case, get past this test; every other code goes to
        ' the message box at the end and returns False without touching the database.
        If UCase(CodigoActividade) = "VENDA" Or UCase(CodigoActividade) = "PS" Then 'VENDA
            Dim Coluna_De_Ordenacao = ""
            Dim Tabela As String = ""
            Dim NOTIFICAR As Boolean
            Dim Expressao As String
            Dim Comando_SQL As String

            ' The table name and key column are chosen from fixed literals, so only these names
            ' are ever spliced into the SQL text below.
            If UCase(CodigoActividade) = "VENDA" Then
                Tabela = "tb03VendasMercadoria"
                Coluna_De_Ordenacao = "CodigoVenda"
            ElseIf CodigoActividade = "ENCO" Or CodigoActividade = "ENCOMENDA" Then 'ENCOMENDA
                Tabela = "tb03Encomendas"
                Coluna_De_Ordenacao = "CodigoVenda"
            Else 'PS
                Tabela = "tb011VendasServicos"
                Coluna_De_Ordenacao = "CodigoVendaServico"
            End If

            ' Notification is switched on only for a partial rectification ("P"); "T", an empty
            ' string or any other value leaves it False.
            NOTIFICAR = False
            If Estado_Rectificacao_T_P80 = "P" Then NOTIFICAR = True

            Dim LIGACAO As New OleDbConnection
            Dim COMANDO As New OleDbCommand
            LIGACAO.ConnectionString = String_de_conexao_local80 'StringDeConexao
            ' Starts at 0, so if the update changes nothing the method returns False.
            Dim REGISTOS_AFECTADOS As Integer
            Try
            ' The connection is opened inside Try so that Finally still runs if Open throws; there
            ' is no Catch, so the exception reaches the caller instead of a False result.
            LIGACAO.Open()
            ' The Boolean is concatenated into the SQL text, where Visual Basic writes it as True
            ' or False, and it is not passed as a parameter.
            Expressao = "EstadoDeRectificacaoPorNC = ?, NotificarVencimento = " & NOTIFICAR & ""
            Comando_SQL = "UPDATE " & Tabela & " SET " & Expressao & " WHERE " & Coluna_De_Ordenacao & " = ?"
            COMANDO.CommandText = Comando_SQL
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = LIGACAO
            ' OleDb binds "?" markers by position, not by name, so these two AddWithValue calls
            ' must stay in the same order as the markers: state first, then code. If() replaces
            ' Nothing with an empty string so the parameter always has a value.
            COMANDO.Parameters.AddWithValue("@Estado", If(Estado50, ""))
            COMANDO.Parameters.AddWithValue("@Codigo", If(Codigo_Venda50, ""))
            ' The UPDATE runs through ExecuteReader; RecordsAffected on the reader gives the
            ' number of changed rows, and disposing the reader through Using releases it before
            ' the connection is closed.
            Using LEITOR = COMANDO.ExecuteReader
                REGISTOS_AFECTADOS = LEITOR.RecordsAffected
            End Using
            Finally
                ' Runs on success and on failure, so the command is always disposed and the
                ' connection closed before the result is checked.
                COMANDO.Dispose()
                LIGACAO.Close()
            End Try
            ' Success means exactly one row: 0 (no matching code) and 2 or more (duplicate codes)
            ' both return False.
            If REGISTOS_AFECTADOS = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            ' Shows a message and returns False, with no database access.
            MessageBox.Show("Não definiu o tipo de actividade. deve ser: VENDA ou PS")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Retorna todas as operações realizadas em uma venda em VENDA (Mercadoria) ou PS(Serviço)
    ''' </summary>
    ''' <param name="Codigo_da_Venda50">Indroduza código identificador da venda</param>
    Public Function BUSCAR_UMA_VENDA_OU_UMA_PS(ByVal Codigo_da_Venda50 As String) As Venda
        ' "VENDA" or "VD" in any case selects goods sales, and the whole result comes from
        ' Venda.BUSCAR_UMA_VENDA_DE_MERCADORIA23.
        If UCase(CodigoActividade) = "VENDA" Or UCase(CodigoActividade) = "VD" Then
            Dim Venda_de_mercadoria13 As New Venda(String_de_conexao_local80)
            Dim Resultado As New Venda(String_de_conexao_local80)
            Resultado = Venda_de_mercadoria13.BUSCAR_UMA_VENDA_DE_MERCADORIA23(Codigo_da_Venda50)
            Return Resultado
        ElseIf UCase(CodigoActividade) = "PS" Or UCase(CodigoActividade) = "SERVIÇO" Then
            ' For "PS" or "SERVIÇO", the service sale is loaded into VendaServicoMecanico013REAL23
            ' and then copied field by field into a new Venda, so callers always get the same
            ' type.
            Dim Prestacao_de_servico444 As New Venda(String_de_conexao_local80)

            ' Passed as False to both VendaServicoMecanico013REAL23 constructors.
            Dim Verficar_se_idtipodocumento_pertence_a_uma_venda12 As Boolean = False
            Dim Venda_de_servico_mecanico453 As New VendaServicoMecanico013REAL23(String_de_conexao_local80, Verficar_se_idtipodocumento_pertence_a_uma_venda12)
            Dim Resultado_de_servico53 As New VendaServicoMecanico013REAL23(String_de_conexao_local80, Verficar_se_idtipodocumento_pertence_a_uma_venda12)
            Resultado_de_servico53 = Venda_de_servico_mecanico453.BUSCAR_UMA_VENDA_DE_SERVICO23(Codigo_da_Venda50)
            ' Service sales have no sale number of their own, so 1 is stored here.
            Prestacao_de_servico444.Numero_venda = 1 'Não há
            ' Several source names differ from the Venda names, for example ValorAPrazo,
            ' NifCliente, OrigemDocumento and CaeAGT. A field added to Venda needs a matching line
            ' here and in the order branch, or it stays at its default.
            Prestacao_de_servico444.Codigo_Venda = Resultado_de_servico53.Codigo_Venda
            Prestacao_de_servico444.Codigo_Cliente = Resultado_de_servico53.Codigo_Cliente
            Prestacao_de_servico444.Nome_Cliente = Resultado_de_servico53.Nome_Cliente
            Prestacao_de_servico444.Valor_Total_sem_imposto = Resultado_de_servico53.Valor_Total_sem_imposto
            Prestacao_de_servico444.ValorTributavel = Resultado_de_servico53.ValorTributavel
            Prestacao_de_servico444.DataVenda = Resultado_de_servico53.DataVenda
            Prestacao_de_servico444.Prazo_em_dias = Resultado_de_servico53.Prazo_em_dias
            Prestacao_de_servico444.Username = Resultado_de_servico53.Username
            Prestacao_de_servico444.Valor_a_prazo = Resultado_de_servico53.ValorAPrazo
            Prestacao_de_servico444.Valor_a_caixa = Resultado_de_servico53.Valor_a_caixa
            Prestacao_de_servico444.Valor_a_banco = Resultado_de_servico53.Valor_a_banco
            Prestacao_de_servico444.Valor_Desconto_Comercial = Resultado_de_servico53.DescontoComercial
            Prestacao_de_servico444.Valor_Desconto_Financeiro = Resultado_de_servico53.DescontoFinanceiro
            Prestacao_de_servico444.AnoEconomico = Resultado_de_servico53.AnoEconomico
            Prestacao_de_servico444.Valor_Entregue = Resultado_de_servico53.Valor_Entregue
            Prestacao_de_servico444.Valor_Liquido = Resultado_de_servico53.Valor_Liquido
            Prestacao_de_servico444.Taxa_de_Juros = Resultado_de_servico53.Taxa_de_Juros
            Prestacao_de_servico444.Numero_de_prestacoes = Resultado_de_servico53.Numero_de_prestacoes
            Prestacao_de_servico444.Foi_Confirmada = Resultado_de_servico53.Foi_Confirmada
            Prestacao_de_servico444.CMV = Resultado_de_servico53.CMV
            Prestacao_de_servico444.Valor_Total_IVA = Resultado_de_servico53.Valor_Total_IVA
            ' Recomputed here and not copied, so it always equals net plus VAT; for example, 1000
            ' without tax and 140 VAT give 1140.
            Prestacao_de_servico444.Valor_Total_Com_imposto = Prestacao_de_servico444.Valor_Total_sem_imposto + Prestacao_de_servico444.Valor_Total_IVA
            Prestacao_de_servico444.Hora_Venda = Resultado_de_servico53.Hora_Venda
            Prestacao_de_servico444.Minuto_Venda = Resultado_de_servico53.Minuto_Venda
            Prestacao_de_servico444.Estado_do_documento = Resultado_de_servico53.Estado_do_documento
            Prestacao_de_servico444.Lancado_na_tesouraria = Resultado_de_servico53.Lancado_na_tesouraria
            Prestacao_de_servico444.Lancado_na_Contabilidade = Resultado_de_servico53.Lancado_na_Contabilidade
            Prestacao_de_servico444.Codigo_Encomenda = Resultado_de_servico53.Codigo_Encomenda
            Prestacao_de_servico444.Valor_adiantado = Resultado_de_servico53.Valor_adiantado
            Prestacao_de_servico444.DataUltimaModificacao = Resultado_de_servico53.DataUltimaModificacao
            Prestacao_de_servico444.Motivo_da_modificacao = Resultado_de_servico53.Motivo_da_modificacao
            Prestacao_de_servico444.UsernameUltimaModificacao = Resultado_de_servico53.UsernameUltimaModificacao
            Prestacao_de_servico444.Codigo_de_barras = Resultado_de_servico53.Codigo_de_barras
            Prestacao_de_servico444.segundo = Resultado_de_servico53.segundo
            Prestacao_de_servico444.Tipo_de_documento = Resultado_de_servico53.Tipo_de_documento
            Prestacao_de_servico444.Valor_Residual = Resultado_de_servico53.Valor_Residual
            Prestacao_de_servico444.NifDoCliente = Resultado_de_servico53.NifCliente
            Prestacao_de_servico444.TelefoneDoCliente = Resultado_de_servico53.TelefoneCliente
            Prestacao_de_servico444.NumeroDaFacturaAGT = Resultado_de_servico53.NumeroDaFacturaAGT
            Prestacao_de_servico444.Data_de_entrega_da_mercadoria = Resultado_de_servico53.Data_de_entrega_da_mercadoria
            Prestacao_de_servico444.EnderecoDeCargaXML = Resultado_de_servico53.EnderecoDeCargaXML
            Prestacao_de_servico444.EnderecoDeDescargaXML = Resultado_de_servico53.EnderecoDeDescargaXML
            Prestacao_de_servico444.MoradaDoClienteXML = Resultado_de_servico53.MoradaDoClienteXML
            Prestacao_de_servico444.OrigemDoDocumento = Resultado_de_servico53.OrigemDocumento
            Prestacao_de_servico444.CodigoMoeda = resultado_de_servico53.CodigoMoeda
            Prestacao_de_servico444.TaxaMoeda = resultado_de_servico53.TaxaMoeda
            Prestacao_de_servico444.CodigoCAE = resultado_de_servico53.CaeAGT
            Prestacao_de_servico444.EstadoDeRectificacao = Resultado_de_servico53.EstadoDeRectificacao
            ' True only when the state is "T" (total) in either case; "P", empty or any other
            ' value gives False.
            Prestacao_de_servico444.Foi_Rectificada = UCase(Prestacao_de_servico444.EstadoDeRectificacao) = "T" 'Tipo de venda -> Mercadoria, PS, ON, NC
            ' Change is the amount handed over minus the net value: 5000 given for 4560 net gives
            ' 440, and a smaller amount handed over gives a negative result.
            Prestacao_de_servico444.Valor_Troco = Prestacao_de_servico444.Valor_Entregue - Prestacao_de_servico444.Valor_Liquido
            Dim Extenso22 As New Torvalor.NumeroPorExtenso
            ' The amount in words is built from the total with tax computed above, not from
            ' Valor_Liquido.
            Prestacao_de_servico444.Valor_Liquido_Extenso = Extenso22.CONVERTER_PARA_EXTENSO_AOA(Prestacao_de_servico444.Valor_Total_Com_imposto)
            Return Prestacao_de_servico444
        Else
            ' Every other activity code, including "ENCO", "ENCOMENDA" and unknown values, ends
            ' here and is read as an order through Encomenda444.BUSCAR_UMA_ENCOMENDA.
            Dim Prestacao_de_servico444 As New Venda(String_de_conexao_local80)
            Dim Verficar_se_idtipodocumento_pertence_a_uma_venda14 As Boolean = False
            Dim Encomenda22 As New Encomenda444(String_de_conexao_local80)
            Dim Resultado22 As New Encomenda444(String_de_conexao_local80)
            Resultado22 = Encomenda22.BUSCAR_UMA_ENCOMENDA(Codigo_da_Venda50)
            ' The same fixed sale number as in the service branch.
            Prestacao_de_servico444.Numero_venda = 1 'Não há
            Prestacao_de_servico444.Codigo_Venda = Resultado22.Codigo_Venda
            Prestacao_de_servico444.Codigo_Cliente = Resultado22.Codigo_Cliente
            Prestacao_de_servico444.Nome_Cliente = Resultado22.Nome_Cliente
            Prestacao_de_servico444.Valor_Total_sem_imposto = Resultado22.Valor_Total_sem_imposto
            Prestacao_de_servico444.ValorTributavel = Resultado22.ValorTributavel
            Prestacao_de_servico444.DataVenda = Resultado22.DataVenda
            Prestacao_de_servico444.Prazo_em_dias = Resultado22.Prazo_em_dias
            Prestacao_de_servico444.Username = Resultado22.Username
            Prestacao_de_servico444.Valor_a_prazo = Resultado22.Valor_a_prazo
            Prestacao_de_servico444.Valor_a_caixa = Resultado22.Valor_a_caixa
            Prestacao_de_servico444.Valor_a_banco = Resultado22.Valor_a_banco
            ' The order source is not read for discounts; both are stored as 0.
            Prestacao_de_servico444.Valor_Desconto_Comercial = 0
            Prestacao_de_servico444.Valor_Desconto_Financeiro = 0
            Prestacao_de_servico444.AnoEconomico = Resultado22.AnoEconomico
            Prestacao_de_servico444.Valor_Entregue = Resultado22.Valor_Entregue
            Prestacao_de_servico444.Valor_Liquido = Resultado22.Valor_Liquido
            Prestacao_de_servico444.Taxa_de_Juros = Resultado22.Taxa_de_Juros
            Prestacao_de_servico444.Numero_de_prestacoes = Resultado22.Numero_de_prestacoes
            Prestacao_de_servico444.Foi_Confirmada = Resultado22.Foi_Confirmada
            Prestacao_de_servico444.CMV = Resultado22.CMV
            Prestacao_de_servico444.Valor_Total_IVA = Resultado22.Valor_Total_IVA
            ' As in the service branch, the total with tax, the rectified flag, the change and the
            ' amount in words are derived here rather than copied.
            Prestacao_de_servico444.Valor_Total_Com_imposto = Prestacao_de_servico444.Valor_Total_sem_imposto + Prestacao_de_servico444.Valor_Total_IVA
            Prestacao_de_servico444.Hora_Venda = Resultado22.Hora_Venda
            Prestacao_de_servico444.Minuto_Venda = Resultado22.Minuto_Venda
            Prestacao_de_servico444.Estado_do_documento = Resultado22.Estado_do_documento
            Prestacao_de_servico444.Lancado_na_tesouraria = Resultado22.Lancado_na_tesouraria
            Prestacao_de_servico444.Lancado_na_Contabilidade = Resultado22.Lancado_na_Contabilidade
            Prestacao_de_servico444.Codigo_Encomenda = Resultado22.Codigo_Encomenda
            Prestacao_de_servico444.Valor_adiantado = Resultado22.Valor_adiantado
            Prestacao_de_servico444.DataUltimaModificacao = Resultado22.DataUltimaModificacao
            Prestacao_de_servico444.Motivo_da_modificacao = Resultado22.Motivo_da_modificacao
            Prestacao_de_servico444.UsernameUltimaModificacao = Resultado22.UsernameUltimaModificacao
            Prestacao_de_servico444.Codigo_de_barras = Resultado22.Codigo_de_barras
            Prestacao_de_servico444.segundo = Resultado22.segundo
            Prestacao_de_servico444.Tipo_de_documento = Resultado22.Tipo_de_documento
            Prestacao_de_servico444.Valor_Residual = Resultado22.Valor_Residual
            Prestacao_de_servico444.NifDoCliente = Resultado22.NifDoCliente
            Prestacao_de_servico444.TelefoneDoCliente = Resultado22.TelefoneDoCliente
            Prestacao_de_servico444.NumeroDaFacturaAGT = Resultado22.NumeroDaFacturaAGT
            Prestacao_de_servico444.Data_de_entrega_da_mercadoria = Resultado22.Data_de_entrega_da_mercadoria
            Prestacao_de_servico444.EnderecoDeCargaXML = Resultado22.EnderecoDeCargaXML
            Prestacao_de_servico444.EnderecoDeDescargaXML = Resultado22.EnderecoDeDescargaXML
            Prestacao_de_servico444.MoradaDoClienteXML = Resultado22.MoradaDoClienteXML
            Prestacao_de_servico444.OrigemDoDocumento = Resultado22.OrigemDoDocumento
            Prestacao_de_servico444.CodigoMoeda = Resultado22.CodigoMoeda
            Prestacao_de_servico444.TaxaMoeda = Resultado22.TaxaMoeda
            Prestacao_de_servico444.CodigoCAE = Resultado22.CodigoCAE
            Prestacao_de_servico444.EstadoDeRectificacao = Resultado22.EstadoDeRectificacao
            Prestacao_de_servico444.Foi_Rectificada = UCase(Prestacao_de_servico444.EstadoDeRectificacao) = "T" 'Tipo de venda -> Mercadoria, PS, ON, NC
            Prestacao_de_servico444.Valor_Troco = Prestacao_de_servico444.Valor_Entregue - Prestacao_de_servico444.Valor_Liquido
            Dim Extenso222 As New Torvalor.NumeroPorExtenso
            Prestacao_de_servico444.Valor_Liquido_Extenso = Extenso222.CONVERTER_PARA_EXTENSO_AOA(Prestacao_de_servico444.Valor_Total_Com_imposto)
            Return Prestacao_de_servico444
        End If
    End Function

    ''' <summary>
    ''' Registar o falor da venda, caso a mesma tenha sido anulada, na Tesouraria
    ''' </summary>
    ''' <param name="IdActividade50">O identificador da actividade 'VD', 'PS', 'ON', 'NC'</param>
    ''' <param name="Codigo_Venda50"> Introduza o código da venda</param>
    ''' <param name="CodigoAGT50"> Introduza o código modelo da factura (Identificador da factura na AGT)</param>
    ''' <param name="Motivo50">Introduza o motivo de lançamento do gasto</param>
    ''' <param name="Username50">Identifica o usuário que realizou a operaçao</param>
    ''' <param name="IdTipoDocumento50">Introduza o tipo de Factura. EX: 'FT' - Factura ao Consumidor Final, 'FR' - Factura a Cheque, etc.</param>
    ''' <param name="IdCaixa50">Identificador da Caixa a laçar os gastos. Se for 0 lança todos os gastos no caixa geral, caso contrário, procura o caixa individual segundo o id.</param>
    ''' <param name="IdCaixaIndividual50">Identificador da Caixa individual onde os gastos serão lançados, caso seja zero (0) lança todos os gastos no caixa geral.</param>
    ''' <returns>Retorna verdadeiro se operação for bem sucedida e, caso contrário, falso</returns>
    ''' <remarks>Esta função não actualiza o estado de Lançamento na Tesouraria do Documento em Venda, ela faz referencia apenas aos movimentos</remarks>
    Public Function REGISTAR_ANULAMENTO_NA_TESOURARIA(ByVal IdActividade50 As String, ByVal Codigo_Venda50 As String, ByVal CodigoAGT50 As String, Motivo50 As String, Username50 As String, ByVal IdTipoDocumento50 As String, ByVal IdCaixa50 As String,
                                           ByVal IdCaixaIndividual50 As String) As Boolean
        ' Fixed values passed to Gastos.ADICIONAR: every reversal is filed as a sale under the
        ' revenue category.
        Dim TipoDocumento = "Venda"
        Dim CategoriaDoGrupo = "Receita"
        Dim ResgistoNaTesouraria As String
        Dim IdMovimento = "0"
        Dim PermitirSaldoNegativo As Boolean
        ' A separate instance built from IdActividade50, so the lookup branch depends on that
        ' argument and not on this object's CodigoActividade.
        Dim CodigoVenda As New VendaCompartilhada(String_de_conexao_local80, IdActividade50)
        ''CONSULTAR
        Dim Venda22 As New Venda(String_de_conexao_local80)
        Venda22 = CodigoVenda.BUSCAR_UMA_VENDA_OU_UMA_PS(Codigo_Venda50)
        ' Only bank and cash amounts are reversed; for example, 300 by bank and 700 in cash give
        ' 1000, and any amount on credit (Valor_a_prazo) is left out.
        Dim ValorALancar As Double = Venda22.Valor_a_banco + Venda22.Valor_a_caixa
        ''ANULAMENTO
        If Venda22.Lancado_na_tesouraria = True And ValorALancar > 0 And Not UCase(IdTipoDocumento50) = "FT" Then
            ' Reached only when the sale was already posted to the treasury, the bank and cash
            ' total is above zero, and the document type is not "FT" in any letter case.
            Dim Gastos_de_factura_ao_consumidor3 As New Gastos(String_de_conexao_local80)
            ' Passed as False to ADICIONAR for every reversal.
            PermitirSaldoNegativo = False
            ' All amounts are negated so the expense entry cancels the original receipt. For
            ' example, bank 300 and cash 700 give -300 and -700, and the total is minus their
            ' sum, -1000.
            Dim ValorAnulado As Double = -ValorALancar
            Dim ValorAnuladoEmBanco = -(Venda22.Valor_a_banco)
            Dim ValorANuladoEmCaixa = -(Venda22.Valor_a_caixa)
            ' The note carries the invoice number so the reversal can be matched to the document
            ' it cancels.
            Dim ObservacoesGastos As String = ("Anulamento da factura nº [" & Venda22.NumeroDaFacturaAGT & "]")
            ' Posted with today's date at midnight (Now.Date), not the sale date. The customer and
            ' invoice number come from the loaded sale, the movement id is "0", and the False
            ' argument that follows the category is fixed for every reversal.
            ResgistoNaTesouraria = Gastos_de_factura_ao_consumidor3.ADICIONAR(IdCaixa50, IdCaixaIndividual50, Venda22.Codigo_Cliente, Venda22.NumeroDaFacturaAGT, ValorAnulado, Now.Date, Username50, CDbl(ValorAnuladoEmBanco),
                                                                           CDbl(ValorANuladoEmCaixa), ObservacoesGastos, TipoDocumento, CategoriaDoGrupo, False, PermitirSaldoNegativo, IdMovimento)
            ' ADICIONAR signals success by returning a non-empty string; an empty string is taken
            ' as failure.
            If ResgistoNaTesouraria.Length > 0 Then
                Dim Mensagem_de_sucesso As String = "O Registo na tesouraria foi realizado com sucesso!"
                MessageBox.Show(Mensagem_de_sucesso, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A confirmation is shown to the user before returning True.
                Return True
            Else
                ' At this point the sale is treated as already cancelled, and only the treasury
                ' entry has failed, which the message reports.
                Dim Mensagem_de_erro As String = "A venda foi anulada, mas o registo na tesouraria falhou!"
                MessageBox.Show(Mensagem_de_erro, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Else
            ' Nothing to reverse also counts as success: the sale was never posted, its bank and
            ' cash total is zero or less, or it is an "FT" document.
            Return True
        End If
    End Function
End Class
