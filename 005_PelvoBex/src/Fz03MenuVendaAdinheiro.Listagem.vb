Partial Public Class Fz03MenuVendaAdinheiro
    Inherits System.Windows.Forms.UserControl
    '
    '        Este módulo trata de LISTAR todas as facturas possíveis pelo caixa
    '


    Dim rrSo As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vd As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    '=================================================================
    '
    '            codigo para carregar a lista de vendas - Sub rotina
    '
    '=================================================================
    'Chamar esta sub rotina em vez de carregar manualmente
    Private Sub CARREGAR_TABELA_GERAL()
        Dim ficheiroVendaResumo As Lanrobex.VerVendasGerenteRESUMO
        Dim dataInicial As Date
        Dim dataFinal As Date
        Dim listaVendasResumo As List(Of Lanrobex.VerVendasGerenteRESUMO)
        Dim dadosProVendaResumo As Lanrobex.VerVendasGerenteRESUMO
        Dim numeroDaColuna As Integer

        ' "Vazio" is what gets sent when no cashier is chosen. The combo text replaces it only
        ' when it is non-empty.
        Dim user As String = "Vazio"
        '///////////////////////////////////////////////////////
        'Caso tenha escolhido um nome nos filtros, vai desimar o valor padrão
        Dim comboFuncionariosFiltro As Boolean = comboFuncionarios.Text <> "" And comboFuncionarios.Text <> String.Empty
        If comboFuncionariosFiltro = True Then
            user = comboFuncionarios.Text
        End If

        'Caso Contrario vai tomar o valor padrão

        '///////////////////////////////////////////////////////

        dataInicial = textoDataInicio.Value.Date
        dataFinal = textoDataFim.Value.Date


        'Para evitar uma chamada de todo o modulo de conexão 
        'nada melhor que chamar apenas os campos precisos
        'queremos: DATA     |ID VENDA   |CLIENTE    | 
        '         DATA HORA |VALOR LIQ. | COD.DOCS ...
        ficheiroVendaResumo = New Lanrobex.VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        listaVendasResumo = New List(Of Lanrobex.VerVendasGerenteRESUMO)

        'Agora vamos buscar a lista de vendas

        listaVendasResumo = ficheiroVendaResumo.LISTAR_VENDAS(dataInicial, dataFinal, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.VENDA_Numero_de_Vendas_no_menu, user)

        'agora vamos adicionar a cada linha uma venda
        numeroDaColuna = 1
        ' The grid is cleared before the loop, so an exception while adding rows leaves only part
        ' of the result on screen.
        Tabela.Rows.Clear()
        For Each dadosProVendaResumo In listaVendasResumo

            'Aqui vou ter as comparações e preencher uma string com information necessária
            Dim codigoDespachoNumero As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeroDaColuna, 3)
            Dim codigoVenda As String = dadosProVendaResumo.Id_Venda
            Dim clienteNome As String = dadosProVendaResumo.None_do_Cliente
            Dim clienteId As String = dadosProVendaResumo.Id_do_Cliente
            Dim data, codigoDaFacturaJalnevan, estadoPagamento, CodigoTipoDocumento, nomeTipoDocumento, estadoDocumento, HorasMinutos, codeEncomendaFact, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao As String
            Dim diasVencimento As Integer
            Dim valorVenda As String
            Dim venciFact As String
            Dim lancadoNaTesouraria As String
            Dim lancadoNaContabilidade As String
            Dim facturavencida As Boolean

            data = dadosProVendaResumo.DataHoraVenda ' Data Normal, mostrar data e hora, mas requer uma logica nao vista... na comparafao...
            Dim hora As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosProVendaResumo.Hora, 2)
            Dim minuto As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosProVendaResumo.Minuto, 2)
            HorasMinutos = hora & "H" & minuto
            ' The custom format gives thousands grouping and two decimals with the current
            ' culture's separators; for example, 1234.5 becomes "1,234.50 KZ" under en-US. One
            ' integer digit is always shown, so 0.5 shows as "0.50 KZ" and 0 as "0.00 KZ".
            valorVenda = dadosProVendaResumo.Valor_Liquido.ToString("#,##0.00") & " KZ"

            'Variavies de comparacao com o combobox
            codeEncomendaFact = dadosProVendaResumo.Codigo_Encomenda
            CodigoTipoDocumento = dadosProVendaResumo.Id_TipoDoc ' Aqui é apenas a SIGLA
            CodigoOrigemEstoque = dadosProVendaResumo.OrigemDoDocumento
            nomeTipoDocumento = dadosProVendaResumo.Nome_TipoDoc ' Aqui é o nome completo do documento
            estadoDocumento = dadosProVendaResumo.Estado_do_Documento ' aqui é o estado NORMAL ou ANULADO
            estadoPagamento = dadosProVendaResumo.Estado_de_pagamento
            codigoDaFacturaJalnevan = dadosProVendaResumo.Cod_Doc_Saft
            estadoDErectificacao = dadosProVendaResumo.EstadoDerectificacao
            facturavencida = dadosProVendaResumo.EstaVencida
            diasVencimento = dadosProVendaResumo.DiasRestantes
            venciFact = CType(dadosProVendaResumo.DataVencimento, String)
            ' A stored code of "VAZIO", in any case, is shown as a blank cell instead of the
            ' literal text.
            If UCase(dadosProVendaResumo.Cod_Doc_Saft) = "VAZIO" Then
                codigoDaFacturaJalnevan = ""
            End If
            lancadoNaTesouraria = dadosProVendaResumo.LancadoNaTesouraria
            lancadoNaContabilidade = dadosProVendaResumo.LancadoNaContabilidade
            ' Only "FT" documents keep a due date in the grid. Every other type gets a blank,
            ' whatever DataVencimento holds.
            If dadosProVendaResumo.Id_TipoDoc <> "FT" Then
                venciFact = ""
            End If


            'Geramos a comparação 2 Estado do documento
            estadoListadoBox = "---"
            ' Only "N", "NORMAL" and "A" are recognised, in any case. Any other state keeps "---",
            ' which matches neither the NORMAL nor the ANULADAS filter, so such a sale is listed
            ' only under TODAS.
            If UCase(estadoDocumento) = "N" Or UCase(estadoDocumento) = "NORMAL" Then
                estadoListadoBox = "Normal"
            ElseIf UCase(estadoDocumento) = "A" Then
                estadoListadoBox = "Anulado"
            End If

            '=========================================================================================================================
            '
            '             adicionar as linhas na tabela...
            '
            '=========================================================================================================================
            Select Case UCase(comboTipoDeVenda.Text)
                Case "TODAS"
                    numeroDaColuna += 1
                    ' Rows.Add fills cells by position, so these 23 values must stay in the grid's
                    ' column order. The rectification state and the document state each fill two
                    ' columns. The same list appears in all three branches and in the other two
                    ' loaders, so a column change has to be made in nine places.
                    Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                Case "NORMAL"
                    If UCase(estadoListadoBox) = "NORMAL" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                    End If
                Case "ANULADAS"
                    If UCase(estadoListadoBox) = "ANULADO" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                    End If
                Case Else
                    ' Any other combo text adds no rows and shows this message once, then leaves
                    ' the loop. With an empty result no message appears.
                    MessageBox.Show("Seleccione um estado correcto da venda!")
                    Exit For
            End Select
        Next
        ' The selection is cleared after filling so that no row appears selected.
        ' PINTAR_TABELA_INSERCAO then runs on the complete grid.
        Tabela.ClearSelection()

        PINTAR_TABELA_INSERCAO()

    End Sub

    '=================================================================
    '
    '            codigo para carregar a lista de vendas - Sub rotina
    '
    '=================================================================
    'Chamar esta sub rotina em vez de carregar manualmente
    Private Sub CARREGAR_TABELA_POR_APELIDO_DO_CLIENTE()
        ' This builds the rows exactly like CARREGAR_TABELA_GERAL, but the query also filters by
        ' the customer name text. Keep the two row-building loops in step.
        Dim ficheiroVendaResumo As Lanrobex.VerVendasGerenteRESUMO
        Dim dataInicial As Date
        Dim dataFinal As Date
        Dim listaVendasResumo As List(Of Lanrobex.VerVendasGerenteRESUMO)
        Dim dadosProVendaResumo As Lanrobex.VerVendasGerenteRESUMO
        Dim numeroDaColuna As Integer

        Dim user As String = "Vazio"
        '///////////////////////////////////////////////////////
        'Caso tenha escolhido um nome nos filtros, vai desimar o valor padrão
        Dim comboFuncionariosFiltro As Boolean = comboFuncionarios.Text <> "" And comboFuncionarios.Text <> String.Empty
        If comboFuncionariosFiltro = True Then
            user = comboFuncionarios.Text
        End If

        'Caso Contrario vai tomar o valor padrão

        '///////////////////////////////////////////////////////

        dataInicial = textoDataInicio.Value.Date
        dataFinal = textoDataFim.Value.Date


        'Para evitar uma chamada de todo o modulo de conexão 
        'nada melhor que chamar apenas os campos precisos
        'queremos: DATA     |ID VENDA   |CLIENTE    | 
        '         DATA HORA |VALOR LIQ. | COD.DOCS ...
        ficheiroVendaResumo = New Lanrobex.VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        listaVendasResumo = New List(Of Lanrobex.VerVendasGerenteRESUMO)

        'Agora vamos buscar a lista de vendas

        listaVendasResumo = ficheiroVendaResumo.LISTAR_VENDAS_POR_NOME(dataInicial, dataFinal, user, textoPesquisaPorCliente.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.VENDA_Numero_de_Vendas_no_menu)

        'agora vamos adicionar a cada linha uma venda
        numeroDaColuna = 1
        Tabela.Rows.Clear()
        For Each dadosProVendaResumo In listaVendasResumo

            'Aqui vou ter as comparações e preencher uma string com information necessária
            Dim codigoDespachoNumero As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeroDaColuna, 3)
            Dim codigoVenda As String = dadosProVendaResumo.Id_Venda
            Dim clienteNome As String = dadosProVendaResumo.None_do_Cliente
            Dim clienteId As String = dadosProVendaResumo.Id_do_Cliente
            Dim data, codigoDaFacturaJalnevan, estadoPagamento, CodigoTipoDocumento, nomeTipoDocumento, estadoDocumento, HorasMinutos, codeEncomendaFact, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao As String
            Dim diasVencimento As Integer
            Dim valorVenda As String
            Dim venciFact As String
            Dim lancadoNaTesouraria As String
            Dim lancadoNaContabilidade As String
            Dim facturavencida As Boolean

            data = dadosProVendaResumo.DataHoraVenda ' Data Normal, mostrar data e hora, mas requer uma logica nao vista... na comparafao...
            Dim hora As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosProVendaResumo.Hora, 2)
            Dim minuto As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosProVendaResumo.Minuto, 2)
            HorasMinutos = hora & "H" & minuto
            valorVenda = dadosProVendaResumo.Valor_Liquido.ToString("#,##0.00") & " KZ"

            'Variavies de comparacao com o combobox
            codeEncomendaFact = dadosProVendaResumo.Codigo_Encomenda
            CodigoTipoDocumento = dadosProVendaResumo.Id_TipoDoc ' Aqui é apenas a SIGLA
            CodigoOrigemEstoque = dadosProVendaResumo.OrigemDoDocumento
            nomeTipoDocumento = dadosProVendaResumo.Nome_TipoDoc ' Aqui é o nome completo do documento
            estadoDocumento = dadosProVendaResumo.Estado_do_Documento ' aqui é o estado NORMAL ou ANULADO
            estadoPagamento = dadosProVendaResumo.Estado_de_pagamento
            codigoDaFacturaJalnevan = dadosProVendaResumo.Cod_Doc_Saft
            estadoDErectificacao = dadosProVendaResumo.EstadoDerectificacao
            facturavencida = dadosProVendaResumo.EstaVencida
            diasVencimento = dadosProVendaResumo.DiasRestantes
            venciFact = CType(dadosProVendaResumo.DataVencimento, String)
            lancadoNaTesouraria = dadosProVendaResumo.LancadoNaTesouraria
            lancadoNaContabilidade = dadosProVendaResumo.LancadoNaContabilidade
            If UCase(dadosProVendaResumo.Cod_Doc_Saft) = "VAZIO" Then
                codigoDaFacturaJalnevan = ""
            End If
            If dadosProVendaResumo.Id_TipoDoc <> "FT" Then
                venciFact = ""
            End If


            'Geramos a comparação 2 Estado do documento
            estadoListadoBox = "---"
            If UCase(estadoDocumento) = "N" Or UCase(estadoDocumento) = "NORMAL" Then
                estadoListadoBox = "Normal"
            ElseIf UCase(estadoDocumento) = "A" Then
                estadoListadoBox = "Anulado"
            End If

            '=========================================================================================================================
            '
            '             adicionar as linhas na tabela...
            '
            '=========================================================================================================================
            Select Case UCase(comboTipoDeVenda.Text)
                Case "TODAS"
                    numeroDaColuna += 1
                    Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                Case "NORMAL"
                    If UCase(estadoListadoBox) = "NORMAL" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                    End If
                Case "ANULADAS"
                    If UCase(estadoListadoBox) = "ANULADO" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFacturaJalnevan, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosProVendaResumo.Username)
                    End If
                Case Else
                    MessageBox.Show("Seleccione um estado correcto da venda!")
                    Exit For
            End Select
        Next
        Tabela.ClearSelection()

        PINTAR_TABELA_INSERCAO()

    End Sub
    '=================================================================
    '
    '            codigo para carregar a lista de vendas - Sub rotina
    '
    '=================================================================
    'Chamar esta sub rotina em vez de carregar manualmente
    Private Sub CARREGAR_TABELA_POR_CODIGO_DA_FACTURA()
        ' This uses the same row building as the other loaders, but the query is driven by the
        ' typed invoice code.
        Dim fichVenda As Lanrobex.VerVendasGerenteRESUMO
        Dim listaVendas As List(Of Lanrobex.VerVendasGerenteRESUMO)
        Dim dadosPorVenda As Lanrobex.VerVendasGerenteRESUMO
        Dim numeroDaColuna As Integer

        '///////////////////////////////////////////////////////
        'Caso tenha escolhido um nome nos filtros, vai desimar o valor padrão
        Dim user As String = "Vazio"
        Dim comboFuncionariosFiltro As Boolean = comboFuncionarios.Text <> "" And comboFuncionarios.Text <> String.Empty
        If comboFuncionariosFiltro = True Then
            user = comboFuncionarios.Text
        End If
        'Caso Contrario vai tomar o valor padrão

        '///////////////////////////////////////////////////////


        Dim codigoFactura As String
        codigoFactura = textoPesquisaPorCodigo.Text

        'Para evitar uma chamada de todo o modulo de conexão 
        'nada melhor que chamar apenas os campos precisos
        'queremos: DATA     |ID VENDA   |CLIENTE    | 
        '         DATA HORA |VALOR LIQ. | COD.DOCS ...
        fichVenda = New Lanrobex.VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        listaVendas = New List(Of Lanrobex.VerVendasGerenteRESUMO)

        'Agora vamos buscar a lista de vendas
        listaVendas = fichVenda.LISTAR_VENDAS_POR_CODIGO_SIGE_OU_AGT_DESTE_USUARIO(user, codigoFactura)

        'agora vamos adicionar a cada linha uma venda
        numeroDaColuna = 1
        Tabela.Rows.Clear()
        For Each dadosPorVenda In listaVendas

            'Aqui vou ter as comparações e preencher uma string com information necessária
            Dim codigoDespachoNumero As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeroDaColuna, 3)
            Dim codigoVenda As String = dadosPorVenda.Id_Venda
            Dim clienteNome As String = dadosPorVenda.None_do_Cliente
            Dim clienteId As String = dadosPorVenda.Id_do_Cliente
            Dim data, codigoDaFactura, estadoPagamento, CodigoTipoDocumento, nomeTipoDocumento, estadoDocumento, HorasMinutos, codeEncomendaFact, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao As String
            Dim diasVencimento As Integer
            Dim valorVenda As String
            Dim venciFact As String
            ' Here the two posting flags are Boolean, while the other two loaders keep them as
            ' String. The same grid columns therefore receive values of a different type depending
            ' on which search filled the grid.
            Dim lancadoNaTesouraria As Boolean
            Dim lancadoNaContabilidade As Boolean
            Dim facturavencida As Boolean

            data = dadosPorVenda.DataHoraVenda ' Data Normal, mostrar data e hora, mas requer uma logica nao vista... na comparafao...
            Dim hora As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosPorVenda.Hora, 2)
            Dim minuto As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(dadosPorVenda.Minuto, 2)
            HorasMinutos = hora & "H" & minuto
            valorVenda = dadosPorVenda.Valor_Liquido.ToString("#,##0.00") & " KZ"

            'Variavies de comparacao com o combobox
            codeEncomendaFact = dadosPorVenda.Codigo_Encomenda
            CodigoTipoDocumento = dadosPorVenda.Id_TipoDoc ' Aqui é apenas a SIGLA
            CodigoOrigemEstoque = dadosPorVenda.OrigemDoDocumento
            nomeTipoDocumento = dadosPorVenda.Nome_TipoDoc ' Aqui é o nome completo do documento
            estadoDocumento = dadosPorVenda.Estado_do_Documento ' aqui é o estado NORMAL ou ANULADO
            estadoPagamento = dadosPorVenda.Estado_de_pagamento
            codigoDaFactura = dadosPorVenda.Cod_Doc_Saft
            estadoDErectificacao = dadosPorVenda.EstadoDerectificacao
            facturavencida = dadosPorVenda.EstaVencida
            diasVencimento = dadosPorVenda.DiasRestantes
            venciFact = CType(dadosPorVenda.DataVencimento, String)
            lancadoNaTesouraria = dadosPorVenda.LancadoNaTesouraria
            lancadoNaContabilidade = dadosPorVenda.LancadoNaContabilidade
            If UCase(dadosPorVenda.Cod_Doc_Saft) = "VAZIO" Then
                codigoDaFactura = ""
            End If
            If dadosPorVenda.Id_TipoDoc <> "FT" Then
                venciFact = ""
            End If


            'Geramos a comparação 2 Estado do documento
            estadoListadoBox = "---"
            If UCase(estadoDocumento) = "N" Or UCase(estadoDocumento) = "NORMAL" Then
                estadoListadoBox = "Normal"
            ElseIf UCase(estadoDocumento) = "A" Then
                estadoListadoBox = "Anulado"
            End If

            '=========================================================================================================================
            '
            '             adicionar as linhas na tabela...
            '
            '=========================================================================================================================
            Select Case UCase(comboTipoDeVenda.Text)
                Case "TODAS"
                    numeroDaColuna += 1
                    Tabela.Rows.Add(codigoDespachoNumero, codigoDaFactura, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosPorVenda.Username)
                Case "NORMAL"
                    If UCase(estadoListadoBox) = "NORMAL" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFactura, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosPorVenda.Username)
                    End If
                Case "ANULADAS"
                    If UCase(estadoListadoBox) = "ANULADO" Then
                        numeroDaColuna += 1
                        Tabela.Rows.Add(codigoDespachoNumero, codigoDaFactura, nomeTipoDocumento, clienteNome, valorVenda, data, codigoVenda, codeEncomendaFact, estadoPagamento, CodigoTipoDocumento, clienteId, estadoDocumento, estadoListadoBox, CodigoOrigemEstoque, estadoDErectificacao, estadoDErectificacao, estadoDocumento, venciFact, facturavencida, diasVencimento, lancadoNaTesouraria, lancadoNaContabilidade, dadosPorVenda.Username)
                    End If
                Case Else
                    MessageBox.Show("Seleccione um estado correcto da venda!")
                    Exit For
            End Select
        Next
        Tabela.ClearSelection()

        PINTAR_TABELA_INSERCAO()

    End Sub


    '
    '        Este modulo serve para iniciar com o tipo de factura tipo 2
    '        ela simplismente coloca o tipo de documento como FT
    '        
    '    As outras alteracoes que este tipo de documento possui estao na
    '    Subrotina INICIARTRANSACAO
    '
    Private Sub INICIAR_NOVA_FACTURA_FT(ByVal Data50 As Date)
        'Primeiro é preciso verificar se existem facturas abertas
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            'Então temos o caminho livre para continuar com o processo
            'Precido de verificar o estado do caixa, primeiro

            Dim existeInformacaoProvisoria As Boolean = False
            ' This opens the pre-invoice form as an FT sale only when no unfinished sale exists.
            ' When the register reads as closed, the user is first asked to reopen it. After each
            ' pre-invoice dialog closes, the grid is reloaded.
            Dim sigeFicheiroCaixa As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim fichCaixa As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' EstaAberto is upper-cased and then compared with a Boolean, so its text is converted
            ' to Boolean. Text such as "True", "False" or a number works; anything else throws
            ' InvalidCastException.
            If UCase(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto) = True Then


                'TERMINOU O PROCESSO...
                'E DEPOIS?
                Dim jj As New FrmPreFactura
                ' The footer labels carry the document type, the origin "VENDA" and this screen's
                ' module code to the pre-invoice form. They are set before ShowDialog so they are
                ' in place when the form loads. This block is repeated in two other branches and
                ' must change with them.
                jj.rodapeCodigoTipoDocumento.Text = "FT"
                jj.rodapeReurente.Text = "VENDA"
                jj.rodapeCodigoModulo.Text = Me.rodapeCodigoModulo.Text
                jj.ShowDialog()
                ' ShowDialog blocks until the pre-invoice form closes, so the reload picks up
                ' whatever it saved.
                Call CARREGAR_TABELA_GERAL()
            ElseIf NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
                'Entao nao esta aberto precido de saber se ja foi aberto
                If MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim horas, minutos, segundos, data, codigocaixa As String
                    horas = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
                    minutos = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
                    segundos = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
                    data = horas & ": " & minutos & ": " & segundos
                    codigocaixa = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
                    'Primeiro precido reabrir a caixa
                    rrSo.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)

                    'TERMINOU O PROCESSO...
                    'E DEPOIS?
                    Dim jj As New FrmPreFactura
                    ' This runs only after the user answers Yes and REABRIR has returned.
                    ' Answering No leaves the register as it is and opens nothing.
                    jj.rodapeCodigoTipoDocumento.Text = "FT"
                    jj.rodapeReurente.Text = "VENDA"
                    jj.rodapeCodigoModulo.Text = Me.rodapeCodigoModulo.Text
                    jj.ShowDialog()
                    Call CARREGAR_TABELA_GERAL()
                End If
            Else
                'Primeiro perguntar se quer abrir a caixa
                If MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    'No caso de aceitar a resumo da caixa abrir
                    Dim ii As New FrmResumoDaCaixaTesourica
                    ' Data50 is turned into text with the current culture's short date format,
                    ' without any part of the time.
                    ii.rodapeData.Text = Data50.ToShortDateString()
                    ii.rodapeId.Text = "Novo"
                    ' No pre-invoice follows this dialog, and the grid is not reloaded.
                    ii.ShowDialog()
                ElseIf UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                    'Antes de nada, temos de verificar se a caixa abriu ou nao
                    'iniciamos o formulario final a pensar que a caixa ja abriu

                    'TERMINOU O PROCESSO...
                    'E DEPOIS?
                    Dim jj As New FrmPreFactura
                    ' This is reached only when the user declines to open the register and the
                    ' shared state already reads "ABERTO". Otherwise nothing is opened.
                    jj.rodapeCodigoTipoDocumento.Text = "FT"
                    jj.rodapeReurente.Text = "VENDA"
                    jj.rodapeCodigoModulo.Text = Me.rodapeCodigoModulo.Text
                    jj.ShowDialog()
                    Call CARREGAR_TABELA_GERAL()
                End If
            End If
        Else
            ' This is reached when an unfinished sale exists, and no new invoice is started. Yes
            ' hands over to CONCLUIR_UMA_VENDA_ABERTA; No does nothing.
            Dim mensag0 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim msg1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim msg2 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim msg As String = mensag0 & vbNewLine & msg1 & msg2
            If MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Call CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub


End Class
