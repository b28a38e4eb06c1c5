Imports System.Runtime.InteropServices


Imports System.Drawing.Printing

Imports Lanrobex


Partial Public Class FrmTelaDeVendaPS23
    Inherits System.Windows.Forms.Form

#Region "New_VERDADEIRO_SISTEMAS"


    ''' <summary>
    ''' Prepares the screen for the document type in rodapeCodigoTipoDocumento and then starts a new
    ''' document.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        'Gravar o codigo usado inicialmente
        Dim CodigoUsadoIncialmente As String = rodapeCodigoTipoDocumento.Text
        'gravar se era proforma ou nao

        Dim IniciouConProforma As Boolean = rodapeEhProforma.Text
        CONTROLAR_VISIBILIDADE()
        LISTAR_SERVICOS()
        LISTAR_CORES()
        ' The current date and time are turned into text in the format of the current culture.
        rodapeData.Text = Now
        LISTAR_FORMA_DE_PAGAMENTO()
        LISTAR_MOEDAS()

        ' These footer labels and Panel5 show only while test mode is on.
        Rodape0.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape6.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape7.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape8.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape9.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape10.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape11.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape12.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape13.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Panel5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Columns are sized to the displayed cells when the setting asks for it or in test mode.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If




        'se a cliente for final ha validadde de 30 dias para 60 dias , salvamos a informacao
        Select Case UCase(rodapeCodigoTipoDocumento.Text)


            ' UCase makes the match case-insensitive, so "ft" is handled as an invoice. Invoices
            ' take their due term from the configuration, and the name field is locked.
            Case "FT"
                'CONFIGURAR O NUMER DOS DIAS
                rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura

                'tira o aletrar que depois pode ser cahmado
                textoApelido.Enabled = False

            ' Every other document type gets a due term of "0" and an editable name, since client
            ' code and name are not required for them.
            Case Else
                'configurar off - ou outro numero a definir
                rodapePrazo.Text = "0"

                'espera todos sao criados de nota de encomendas , orcamentos e provas diversas
                'pode usar qualquer nome pois o codigeo do cliente e a nome nao sao obrigatorios
                'pode alternar mas tem é ser chamado
                textoApelido.Enabled = True

        End Select

        CONTROLAR_VISIBILIDADE()
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        'DEFINE CENARIOS E PREPARA AS FUNCIONALIDADES 
        PREPARAR_AMBIENTE_AO_CARREGAR()
        cadastrar_novo()

        PREPARAR_PAGAMENTOS()
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()


    End Sub

    ''' <summary>
    ''' For FT, PP and OR the payment controls are hidden and reset, with the cash value at "0" and
    ''' the payment list at "Vazio". Other types only show the controls again and keep whatever
    ''' values they already had.
    ''' </summary>
    Private Sub CONTROLAR_VISIBILIDADE()

        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            Case "FT", "PP", "OR"
                ComboFormaDePagamento.Visible = False
                Label16.Visible = False
                textoValorCaixa.Enabled = False
                Label17.Visible = False
                PanelEsquerdaCaixa.Visible = False
                textoValorCaixa.Text = "0"
                rodapeFormasDePagamento.Text = "Vazio"
            Case Else

                ComboFormaDePagamento.Visible = True
                Label16.Visible = True
                textoValorCaixa.Enabled = True
                Label17.Visible = True
                PanelEsquerdaCaixa.Visible = True
        End Select


    End Sub

    Private Sub LISTAR_MOEDAS()

        Dim MoedasLista As New List(Of String)
        MoedasLista = ddww.LISTAR_TODOS_CODIGOS()
        ' The list is cleared first so that loading again does not repeat the currency codes.
        comboMoeda.Items.Clear()
        For Each item As String In MoedasLista
            comboMoeda.Items.Add(item)

        Next

    End Sub


    ''' <summary>
    ''' Removes every grid row's product from the stored document and counts the removals that
    ''' report success. The grid is not touched inside the loop, so For Each over its rows stays
    ''' valid; it is reloaded only after at least one removal.
    ''' </summary>
    Private Sub LIMPAR_TODA_TABELA()

        Dim Contar As Integer = 0

        'APAGA eexcuir a tabela , salvo o que está na factura
        For Each linha As DataGridViewRow In tabelaProdutos.Rows

            ' Column index 5 must hold the product code; an empty cell gives Nothing here and is
            ' still passed to the delete.
            Dim CodigdoProduto As String = linha.Cells(5).Value
            Dim CodigoFactura As String = rodapeCodigoFactura.Text
            ' Converting the footer text to Boolean throws InvalidCastException unless it holds
            ' "True", "False" or a number, so rodapeEhProforma must always carry one of these.
            Dim EhUmaProformaDiversa As Boolean = rodapeEhProforma.Text
            Dim CodigoEnviadoComProformaDosProdutos As String = EhUmaProformaDiversa


            Dim eh_uma_proforma As Boolean = rodapeEhProforma.Text
            ' A new controller is built for each row with the current proforma flag and the
            ' connection string.
            Dim Controlador As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, eh_uma_proforma)

            'APAGA A TABELA ---    ' ### APAGA TODA A TABELA PARA RECARREGAR CONFORME OS NOVOS PREÇOS
            Dim ApagadoColRodapeRetencaoNaFonte As Boolean = Controlador.EXCLUIR_ITEM(CodigoFactura, CodigdoProduto)

            ' Only deletes that return True are counted, so the message reports confirmed
            ' removals, not grid rows.
            If ApagadoColRodapeRetencaoNaFonte = True Then
                Contar = Contar + 1

            End If

        Next


        'da aviso de quantos itens forram limpos
        If Contar > 0 Then
            ' With three removals this reads "(3) SERVIÇOS FORAM RETIRADOS DA LISTA!".
            Dim Resposta As String = "(" & Contar & ") SERVIÇOS FORAM RETIRADOS DA LISTA!"
            MessageBox.Show(Resposta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'RECARREGAR OS SERVIOS 
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

            'emite um aviso para saber que nao hai itens removidos
        Else
            ' Reached when nothing was removed, whether the grid was empty or every delete
            ' returned False; the grid is then left as it is.
            Dim Resposta As String = "Não existem produtos para excluir!"
            MessageBox.Show(Resposta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
#End Region

End Class
