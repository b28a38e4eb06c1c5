' Windows form that creates or edits one service record. On load it fills the withholding, tax,
' exemption-motive and category lists, applies the company's VAT regime, and loads the stored
' service unless the footer code label holds "Novo". The rodape… footer labels hold the working
' state: tax codes and rate, motive, discount, withholding rate and whether VAT applies. Selection
' and text handlers write those labels, CALCULAR derives prices from them, and GRAVAR_SERVICO
' reads them back to save. VALIDAR_TODOS_CAMPOS runs after most edits and switches the save button
' on or off, and a newly saved service leaves its code and designation in Codigo_do_momento and
' String_do_momento.
Imports Lanrobex
Public Class F02Servicos13
    Dim ii As New Imposto(dalbenia.String_de_Conexao)
    Dim mi As New MotivoDeIsencao(dalbenia.String_de_Conexao)
    Dim cscs As New CategoriaServico(dalbenia.String_de_Conexao)
    Dim ss As New Servico(dalbenia.String_de_Conexao)
    Private Sub LISTAR_IMPOSTOS()
        ' The regime is upper-cased, so the comparisons below ignore case but must otherwise match
        ' exactly, accents and spaces included.
        Dim motivoAtual = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)
        ' Both combos start locked and only the last branch unlocks them, so in the simplified and
        ' exclusion regimes the user cannot change the tax or the motive.
        comboImposto.Enabled = False
        comboMotivoIsencao.Enabled = False
        '#Situações A Considerar:
        'REGIME SIMPLIFICADO
        '1. No regime simplificado selecionamos "Isento" no imposto e "M00" no motivo da isenção
        'REGIME EXCLUSÃO
        '1. No regime de exclusão associamos o IVA "Isento" com o motivo "M04"
        'OUTROS REGIMES
        '1. Listamos os impostos da categoria IVA
        If motivoAtual = "REGIME SIMPLIFICADO" Then
            Dim iva As New Imposto(dalbenia.String_de_Conexao)
            ' The exempt tax is found by category "IVA" and AGT code "ISE", and its fields go to
            ' the footer labels that GRAVAR_SERVICO saves.
            iva = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = iva.DescricaoDoImposto
            rodapeNomeDoImposto.Text = iva.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = iva.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = iva.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = iva.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = iva.TaxaDoImposto
            '
            Dim mo As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            mo = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M00")
            ' The combo shows fixed text instead of M00's description, and GRAVAR_SERVICO saves
            ' this combo text as the motive text, with the footer code as the motive code.
            comboMotivoIsencao.Text = "Regime simplificado"
            rodapeCidgoMotivo.Text = mo.Codigo_motivo
            rodapeNomeMotivo.Text = mo.DescricaoCompleta
            ' A Boolean written to Text becomes the string "False", which GRAVAR_SERVICO converts
            ' back to a Boolean.
            rodapeValeIva.Text = False
        ElseIf motivoAtual = "REGIME DE EXCLUSÃO" Then
            Dim i2 As New Imposto(dalbenia.String_de_Conexao)
            i2 = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = i2.DescricaoDoImposto
            rodapeNomeDoImposto.Text = i2.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = i2.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = i2.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = i2.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = i2.TaxaDoImposto
            '
            Dim m2 As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            m2 = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M04")
            comboMotivoIsencao.Text = m2.DescricaoCompleta
            rodapeCidgoMotivo.Text = m2.Codigo_motivo
            rodapeNomeMotivo.Text = m2.DescricaoCompleta
            rodapeValeIva.Text = False
        Else
            ' In other regimes no tax is written to the footer here; the tax fields are filled
            ' only when a tax is picked in comboImposto or an existing service is loaded.
            comboImposto.Items.Clear()
            Dim impostos As New List(Of String)
            impostos = ii.LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA()
            For Each ts As String In impostos
                comboImposto.Items.Add(ts)
            Next
            comboImposto.Enabled = True
            comboMotivoIsencao.Enabled = True
            rodapeValeIva.Text = True
        End If
    End Sub
    Private Sub LISTAR_MOTIVO_DE_ISENCAO()
        comboMotivoIsencao.Items.Clear()
        Dim categorias As New List(Of String)
        categorias = mi.LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO()
        For Each ts As String In categorias
            comboMotivoIsencao.Items.Add(ts)
        Next
    End Sub
    Private Sub PREPARAR_CAMPOS()
        ' When every service has a static price, the price box is enabled and its legends are
        ' shown, and VALIDAR_TODOS_CAMPOS then also checks the price text.
        Dim inserirPrecoEstatico = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_Toda_Ps_Tem_Preco_Estatico
        textoPrecoSemIVA.Enabled = inserirPrecoEstatico
        legendaPreco.Visible = inserirPrecoEstatico
        legendaMoeda.Visible = inserirPrecoEstatico
    End Sub
    Private Sub CARREGAR_CATGORIAS()
        comboCategoria.Items.Clear()
        'LISTAR TODAS CATEGORIAS:
        Dim categorias As New List(Of String)
        categorias = cscs.LISTAR_NOME_DE_CATEGORIA_Activas()
        'ESCREVER NO COMBO AS CATEGORIAS
        Dim UmaCategoria As String = ""
        For Each ts As String In categorias
            comboCategoria.Items.Add(ts)
        Next
        'Se houver só uma categoria, fica seleccionada
        If categorias.Count = 1 Then
            comboCategoria.Text = categorias.Item(0)
            comboCategoria.Enabled = False
        End If
    End Sub
    Private Sub BUSCAR_E_ESCREVER_UM_servico()
        ' Only the exact text "Novo" means a new record, so the caller must set
        ' rodapeCodigoServico before the form loads.
        If rodapeCodigoServico.Text <> "Novo" Then
            Dim uscs As New Servico(dalbenia.String_de_Conexao)
            uscs = ss.BUSCAR_UM_SERVICO_POR_CODIGO(rodapeCodigoServico.Text)
            comboCategoria.Text = uscs.Nome_Categoria
            textoDesignacao.Text = uscs.Designacao
            ' Assigning the price and discount boxes raises their TextChanged handlers, so
            ' CALCULAR and validation can run again while the fields are filled, and CALCULAR can
            ' overwrite the stored price-with-VAT shown in textoPrecoComIVA.
            textoPrecoSemIVA.Text = uscs.Preco_Sem_Desconto
            textoPrecoComIVA.Text = uscs.Preco_Com_Desconto_Com_IVA.ToString("#,###.00 KZ")
            rodapeValeIva.Text = uscs.ValeIva
            rodapeCodigoBasePartida.Text = uscs.CodigoBasePartida
            rodapeCodigoBaseChegada.Text = uscs.CodigoBaseChegada
            rodapeCodigoImpostoSige.Text = uscs.CodigoDoImpostoSige
            rodapeCodigoImpostoAGT.Text = uscs.CodigoDoImpostoAGT
            rodapeDesconto.Text = uscs.DescontoDePromocao
            textoDesconto2.Text = uscs.DescontoDePromocao
            textoGarantia.Text = uscs.Garantia
            comboImposto.Text = uscs.NomeDoImposto
            comboMotivoIsencao.Text = uscs.MotivoDeIsencaoDoImposto
            textoTaxaIPU.Text = uscs.TaxaRetencaoNaFonte
            rodapeTaxaRetencao.Text = uscs.TaxaRetencaoNaFonte
            comboCategoriaIPU.Text = uscs.NomeRetencaoNaFonte
        End If
    End Sub
    ''' <summary>
    ''' Looks up the tax whose name is in comboImposto, copies its codes, rate and name into the
    ''' footer, and chooses the exemption motive. An exempt tax ("ISE") makes the user pick a
    ''' motive, and any other tax gets the default VAT motive with the combo locked. CALCULAR runs
    ''' at the end so the shown price uses the new rate.
    ''' </summary>
    Private Sub BUSCAR_UM_IMPOSTO()
        Dim impostoEscolhido As New Imposto(dalbenia.String_de_Conexao)
        impostoEscolhido = ii.BUSCAR_UM_IMPOSTO_POR_NOME(comboImposto.Text)
        rodapeCodigoCategoriaImposto.Text = impostoEscolhido.CodigoCategoriaImposto
        rodapeTaxaImposto.Text = impostoEscolhido.TaxaDoImposto
        rodapeCodigoImpostoSige.Text = impostoEscolhido.CodigoDoImpostoJalnevan1
        rodapeCodigoImpostoAGT.Text = impostoEscolhido.CodigoDoImpostoAGT1
        rodapeNomeDoImposto.Text = impostoEscolhido.DescricaoDoImposto
        legendataXaDoIva.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(impostoEscolhido.TaxaDoImposto, True, "%", 4)
        ' For an exempt tax the motive is reset to "Vazio" until the user picks one, and
        ' comboMotivoIsencao_SelectedIndexChanged then writes its code and name to the footer.
        If impostoEscolhido.CodigoDoImpostoAGT1 = "ISE" Then
            LISTAR_MOTIVO_DE_ISENCAO()
            comboMotivoIsencao.Text = ""
            rodapeCidgoMotivo.Text = "Vazio"
            rodapeNomeMotivo.Text = "Vazio"
            comboMotivoIsencao.Enabled = True
            rodapeValeIva.Text = False
        Else
            Dim motivoI As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            motivoI = mi.BUSCAR_MOTIVO_PADRAO_do_iva()
            comboMotivoIsencao.Text = motivoI.DescricaoCompleta
            rodapeCidgoMotivo.Text = motivoI.Codigo_motivo
            rodapeNomeMotivo.Text = motivoI.DescricaoCompleta
            comboMotivoIsencao.Enabled = False
            rodapeValeIva.Text = True
            ' The combo is blanked for placeholder defaults, but the footer keeps the default
            ' motive's code and description, and those are saved.
            If UCase(motivoI.DescricaoCompleta) = "SEM ISENÇÃO" Or UCase(motivoI.DescricaoCompleta) = "VAZIO" Or UCase(motivoI.DescricaoCompleta) = "IVA" Then
                comboMotivoIsencao.Text = ""
            End If
        End If
        CALCULAR()
    End Sub
    Private Sub GRAVAR_SERVICO()
        '#Nome da Categoria
        Dim nomeCategoria As String = comboCategoria.Text
        ' The category code is looked up from the chosen name at save time, not taken from
        ' rodapeCodigoCategoria.
        Dim CodigoCategoria As String = cscs.BUSCAR_CODIGO_DE_CATEGORIA1(nomeCategoria)
        '#Codigo do produto
        Dim codigoServico As String = rodapeCodigoServico.Text
        Dim codigoBaseChegada As String = rodapeCodigoBaseChegada.Text
        Dim codigoBaspePartida As String = rodapeCodigoBasePartida.Text
        '#Desconto de Promocao 
        Dim Desconto_de_promocao As Double = 0
        If IsNumeric(rodapeDesconto.Text) Then
            ' Dots are removed before conversion, so a discount typed as 1.500 is stored as 1500.
            ' The price below is handled the same way.
            Desconto_de_promocao = rodapeDesconto.Text.Replace(".", "")
        End If
        '#designacao
        Dim designacao As String = textoDesignacao.Text
        Dim descricao As String = "Sem comentário"
        Dim preco As Double = 0
        If IsNumeric(textoPrecoSemIVA.Text) Then
            preco = textoPrecoSemIVA.Text.Replace(".", "")
        End If
        '###################
        'IVA
        '###################
        Dim ValeIva As Boolean = rodapeValeIva.Text
        ' Any positive discount sets the discount flag passed to ADICIONAR_SERVICO1.
        Dim hasDiscount As Boolean = Desconto_de_promocao > 0
        Dim codigoCategoriaIva As String = rodapeCodigoCategoriaImposto.Text
        Dim codigoMotivo As String = rodapeCidgoMotivo.Text
        Dim motivoIsencao As String = comboMotivoIsencao.Text
        Dim garantia As Integer = 0
        If IsNumeric(textoGarantia.Text) Then
            garantia = textoGarantia.Text
        End If
        Dim CodigoDoImpostoAGT As String = rodapeCodigoImpostoAGT.Text
        Dim CodigoDoImpostoSige As String = rodapeCodigoImpostoSige.Text
        Dim nomeDoImposto As String = rodapeNomeDoImposto.Text
        ' Unlike the values around it, the rate has no IsNumeric guard, so it needs a tax written
        ' to the footer first, by LISTAR_IMPOSTOS, BUSCAR_UM_IMPOSTO or the loaded service.
        Dim taxaDoImposto As Double = rodapeTaxaImposto.Text
        '###################
        '_RETENCAO NA FONTE
        '###################
        Dim codigoDAmodalidade As String = rodapeCodigoModulo.Text
        Dim CategoriaIRPU As String = comboCategoriaIPU.Text
        ' The withholding code is resolved from the name in comboCategoriaIPU.
        Dim CodigoRetencao1 As String = Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_CODIGO_POR_NOMO(dalbenia.String_de_Conexao, CategoriaIRPU)
        ' With no withholding chosen the label still holds "Vazio", read as 0 like the price and
        ' discount above.
        Dim valorRetencao As Double = 0
        If IsNumeric(rodapeTaxaRetencao.Text) Then
            valorRetencao = rodapeTaxaRetencao.Text
        End If
        Dim ExisteRettencao As Boolean = valorRetencao > 0
        '###################
        '_TIPO_DO_SERVICO
        '###################
        Dim tipoDeServico As String = "VD"

        '#Se For Novo
        If UCase(rodapeCodigoServico.Text) = "NOVO" Then
            ' New and existing services both go through ADICIONAR_SERVICO1. For a new one, any
            ' non-empty result counts as success and is taken as the new service code.
            Dim resultado As String = ss.ADICIONAR_SERVICO1(codigoServico, designacao, CodigoCategoria, descricao, preco, ValeIva, garantia, hasDiscount, Desconto_de_promocao, CodigoDoImpostoSige, CodigoDoImpostoAGT, nomeDoImposto, taxaDoImposto, codigoMotivo, motivoIsencao, codigoCategoriaIva, codigoBaspePartida, codigoBaseChegada, CodigoRetencao1)
            If resultado.Length > 0 Then
                Dim mensagemSucesso = "SERVÍÇO REGISTADO COM SUCESSO!"
                MessageBox.Show(mensagemSucesso, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The new code and designation are left in these shared values so the form that
                ' opened this one can select the new service after the dialog closes.
                Codigo_do_momento = resultado
                String_do_momento = designacao
                Me.Close()
            Else
                Dim mensagemFalha = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                MessageBox.Show(mensagemFalha, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Before updating, the name is checked against other services of the category whose
            ' code is in rodapeCodigoCategoria, which the category handlers fill.
            If Not ss.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(textoDesignacao.Text, rodapeCodigoServico.Text, rodapeCodigoCategoria.Text) Then
                Dim resultado As String = ss.ADICIONAR_SERVICO1(codigoServico, designacao, CodigoCategoria, descricao, preco, ValeIva, garantia, hasDiscount, Desconto_de_promocao, CodigoDoImpostoSige, CodigoDoImpostoAGT, nomeDoImposto, taxaDoImposto, codigoMotivo, motivoIsencao, codigoCategoriaIva, codigoBaspePartida, codigoBaseChegada, CodigoRetencao1)
                ' On edit, success is only the literal "Sucesso". The form closes only when the
                ' update succeeded.
                If resultado = "Sucesso" Then
                    Dim mensagemSucesso = "DADOS ACTUALIZADOS COM SUCESSO!"
                    MessageBox.Show(mensagemSucesso, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim mensagemFalha = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                    MessageBox.Show(mensagemFalha, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Me.Close()
            Else
                ' On a duplicate name the form stays open and nothing is saved.
                MessageBox.Show("Este Servíço já existe no sistema!")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: unique name, designation, category, price, discount, warranty.
    ''' The first check that fails sets the message, and the result also enables or disables
    ''' botaoAdicionar. The price is checked only when the static-price flag is on; otherwise any
    ''' price text passes.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS() As Boolean
        '#Instanciar Serviço
        Dim sc As New Servico(dalbenia.String_de_Conexao)
        Dim resultado As Boolean = False
        '#Verificar se a designacao ja existe, para não permitir registar o mesmo serviço
        Dim existe As String = sc.EXISTE_UM_SERVICO_COM_ESTE_NOME_ALEM_DESTE(textoDesignacao.Text, rodapeCodigoServico.Text)
        If Not CBool(existe) Then
            If Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text) Then
                If Torvalor.Validar.Nome_com_mais_de_1_caracteres(comboCategoria.Text
                                                         ) Then
                    'Preço de venda aparece se na emceção estiver activo o envio de preços de vendas arbitrários
                    If Torvalor.Validar.PRECO_DE_PRODUTO(textoPrecoSemIVA.Text) Or Not NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_Toda_Ps_Tem_Preco_Estatico Then
                        ' An empty or zero discount or warranty is accepted, and both are saved as 0.
                        If Torvalor.Validar.CapitalSocial(textoDesconto2.Text) Or textoDesconto2.Text = "" Then
                            'Validar se é número
                            If IsNumeric(textoGarantia.Text) Or textoGarantia.Text = "" Then
                                ' Every check passed, so the message is hidden and the save button
                                ' is enabled below.
                                resultado = True
                                legendaValidacao.Visible = False
                            Else
                                legendaValidacao.Text = "Por favor, informe o tempo de garantia do serviço!"
                                legendaValidacao.Visible = True
                            End If
                        Else
                            legendaValidacao.Text = "Por favor, informe o valor do desconto!"
                            legendaValidacao.Visible = True
                        End If
                    Else
                        legendaValidacao.Text = "Por favor, informe o Preço de Venda do Serviço!"
                        legendaValidacao.Visible = True
                    End If
                Else
                    legendaValidacao.Text = "Por favor, escolha uma categoria!"
                    legendaValidacao.Visible = True
                End If
            Else
                legendaValidacao.Text = "Por favor, informe o nome do Serviço!"
                legendaValidacao.Visible = True
            End If
        Else
            legendaValidacao.Text = "Este nome de serviço já existe!"
            legendaValidacao.Visible = True
        End If
        'Bloquear Botão Salvar
        botaoAdicionar.Enabled = resultado
        Return resultado
    End Function
    Private Sub LISTAR_CATEGORIAS_IMPOSTO()
        comboCategoriaIPU.Items.Clear()
        Dim categorias As New List(Of String)
        ' Fills the withholding combo, whose selection handler copies the chosen rate to
        ' textoTaxaIPU and the footer.
        categorias = Torvalor.UniversalForms.RetencaoNaFonte.LISTAR_NOMES_TODAS_RETENCOES(dalbenia.String_de_Conexao, True)
        For Each ts As String In categorias
            comboCategoriaIPU.Items.Add(ts)
        Next
    End Sub
    Private Sub F02Servicos13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        legendaValidacao.Text = ""
        ' The regime defaults are written before BUSCAR_E_ESCREVER_UM_servico runs last, so a
        ' stored service's tax, motive and prices replace them.
        LISTAR_CATEGORIAS_IMPOSTO()
        LISTAR_IMPOSTOS()
        LISTAR_MOTIVO_DE_ISENCAO()
        '-Rodapé
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_CAMPOS()
        CARREGAR_CATGORIAS()
        BUSCAR_E_ESCREVER_UM_servico()
    End Sub
    ''' <summary>
    ''' Lets through digits, '.', ',' and backspace, and every other key is suppressed by setting
    ''' Handled to True.
    ''' </summary>
    Private Sub textoPrecoArbitrarioVenda_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim letra As Char
        letra = e.KeyChar
        Dim keyDelete As Boolean = e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = "."c
        If Char.IsNumber(e.KeyChar) Or letra = "." Or letra = "," Or keyDelete Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Works out prices from the price box and the footer discount and rate, with each non-numeric
    ''' value read as 0. Example: price 10000, discount 1000 and rate 14 give a net of 9000 and tax
    ''' of 9000 × 14 / 100 = 1260, so 10260 is shown, formatted with grouping, two decimals and "
    ''' KZ".
    ''' </summary>
    Private Sub CALCULAR()
        Dim PrecoSemIva As Double = 0
        If IsNumeric(textoPrecoSemIVA.Text) Then
            PrecoSemIva = textoPrecoSemIVA.Text
        End If
        Dim Desconto As Double = 0
        If IsNumeric(rodapeDesconto.Text) Then
            ' The discount is an amount subtracted from the price, not a percentage.
            Desconto = rodapeDesconto.Text
        End If
        Dim precoSem_Iva_menos_desconto As Double = PrecoSemIva - Desconto
        Dim PercentagemDoIva As Double = 0
        If IsNumeric(rodapeTaxaImposto.Text) Then
            PercentagemDoIva = rodapeTaxaImposto.Text
        End If
        Dim PrecoComIva As Double = precoSem_Iva_menos_desconto * PercentagemDoIva / 100
        Dim PrecoFinal As Double = precoSem_Iva_menos_desconto + PrecoComIva
        'Atribuições
        textoPrecoComIVA.Text = PrecoFinal.ToString("#,###.00 KZ")
        ' This label gets the tax amount alone (1260 in the example), not the total with tax.
        rodapePrecoComDescontoComIva.Text = PrecoComIva
        rodapePrecoComDescontoSemIva.Text = precoSem_Iva_menos_desconto
        rodapePrecoSemDescontoSemIva.Text = PrecoSemIva
    End Sub
    Private Sub botaoAddServico_Click(sender As Object, e As EventArgs) Handles botaoAddServico.Click
        ' Opens the category form modally for a new category, then reloads the list and selects
        ' the name and code that the dialog left in the shared values.
        Dim newCategoria As New frmGeralCategoriaServico13
        newCategoria.rodapeCodigoCategoria.Text = "Novo"
        newCategoria.ShowDialog()
        CARREGAR_CATGORIAS()
        comboCategoria.Text = String_do_momento
        rodapeCodigoCategoria.Text = Codigo_do_momento
    End Sub
    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        ' Keeps rodapeCodigoCategoria in step with the chosen name for the duplicate check used
        ' when editing.
        rodapeCodigoCategoria.Text = cscs.BUSCAR_CODIGO_DE_CATEGORIA1(comboCategoria.Text)
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub comboImposto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboImposto.SelectedIndexChanged
        ' The footer tax fields are filled before validation, so the save button reflects the new
        ' tax.
        BUSCAR_UM_IMPOSTO()
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub comboMotivoIsencao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMotivoIsencao.SelectedIndexChanged
        Dim motivoAtual = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

        ' In the transitional and non-subjection regimes a selection does not change the footer
        ' motive code or name.
        If motivoAtual <> "REGIME TRANSITÓRIO" And motivoAtual <> "REGIME DE NÃO SUJEIÇÃO AO IVA" Then

            Dim ms As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            ms = mi.BUSCAR_UM_MOTIVO_POR_NOME(comboMotivoIsencao.Text)
            rodapeNomeMotivo.Text = ms.DescricaoCompleta
            rodapeCidgoMotivo.Text = ms.Codigo_motivo
            VALIDAR_TODOS_CAMPOS()
        Else
            'NÂO GRAVE DADOS SE ESTA NO REGIME TRANSITÓRIO
        End If
    End Sub
    Private Sub textoPrecoSemIVA_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoSemIVA.TextChanged
        CALCULAR()
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub textoDesconto2_TextChanged(sender As Object, e As EventArgs) Handles textoDesconto2.TextChanged
        ' Non-numeric discount text counts as 0, and the footer is updated before CALCULAR because
        ' CALCULAR and GRAVAR_SERVICO read the discount from rodapeDesconto.
        Dim Desconto_de_promocao As Double = 0
        If IsNumeric(textoDesconto2.Text) Then
            Desconto_de_promocao = textoDesconto2.Text
        End If
        rodapeDesconto.Text = Desconto_de_promocao
        CALCULAR()
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub textoGarantia_TextChanged(sender As Object, e As EventArgs) Handles textoGarantia.TextChanged
        VALIDAR_TODOS_CAMPOS()
    End Sub
    Private Sub comboCategoriaIPU_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoriaIPU.SelectedIndexChanged
        ' The rate is looked up by the chosen name and written to both the visible box and the
        ' footer label that GRAVAR_SERVICO reads.
        Dim valorTaxa As Double = Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_TAXA_DE_UM_IPU_POR_NOME(dalbenia.String_de_Conexao, comboCategoriaIPU.Text)
        textoTaxaIPU.Text = valorTaxa
        rodapeTaxaRetencao.Text = valorTaxa
    End Sub
    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ' Validation runs again at click time, so the duplicate-name lookup and field checks use
        ' the current values before saving.
        Dim valido As Boolean = VALIDAR_TODOS_CAMPOS()
        If valido Then GRAVAR_SERVICO()
    End Sub
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        ' Closes the form without saving anything.
        Me.Close()
    End Sub
End Class
