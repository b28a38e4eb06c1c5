' Loads general settings into the form's controls when it opens, and writes them back when the
' save button is clicked. Two field objects, dd and cr, are built with the same connection string
' and serve as the source and target of two separate groups of values. On load, each group's
' values are fetched and copied control by control. On save, the controls are read back, the
' numeric text is converted, and each group's update is called. A link label opens one of two
' panel forms, chosen from the panel model combo text.
Imports Lanrobex

Public Class FzConfigGerais1
#Region "VARIAVEIS"
    Dim dd As New ConstantesExpostas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cr As New ConstantesDeResolucaoDeEcram(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
#End Region


    ''' <summary>
    ''' Fills every control from the two fetched value sets, so after load the form shows what is
    ''' stored. Numeric values are put into Text properties through implicit conversion to String.
    ''' </summary>
    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim CESG As New ConstantesExpostas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object built on the previous line is replaced by the one that dd's fetch returns, so
        ' every value below comes from that fetch.
        CESG = dd.BUSCAR_VARIAVEIS_DE_ECRA
        'VARIÁVEIS FISCAIS
        selectorComentarProdutosNoCadastro.Checked = CESG.M1_Comentar_Produtos_no_cadastro
        Me.comboMetodoCusteio.Text = CESG.M1_Metodo_de_Custeio_Padrão
        Me.textoOBSProformidade.Text = CESG.Onservacao_de_proformidade
        Me.textoLimiteDeCreditoDaEmpresa.Text = CESG.Limite_De_credito_da_empresa
        Me.textoTempoDeVencimentoFactura.Text = CESG.Tempo_de_Vencimendo_da_factura
        Me.textoTempoDeVencimentoProForma.Text = CESG.Tempo_de_Vencimendo_da_Proforma
        Me.textoTempoDeContactoCliente.Text = CESG.Tempo_ContactoAoCliente
        Me.comboModoDeUso.Text = CESG.ModoDeUsoDoJALNEVAN
        Me.textoNotaDeGarantiaGeral.Text = CESG.NotaDeGarantia
        'variaveis de facturação
        Me.textoRodapeFactura1.Text = CESG.ComentarioRodapeFactura
        'FACTURAÇÃO
        selectorImporLimitedeCredito.Checked = CESG.Impor_limite_de_credito
        selectorMostrarLogoFactPequenas.Checked = CESG.MostrarLogo_nafactura_pequena
        selectorGerirTroco.Checked = CESG.Gerir_troco_na_tela_de_venda
        ' Definições das notificações
        selectorNotificacaoVenda.Checked = CESG.NotificacoesVENDAS
        selectorNotificacaoRH.Checked = CESG.NotificacoesRH
        selectorNotificacaoGeral.Checked = CESG.NotificacoesGERAL
        comboModeloPainel.Text = CESG.ModeloDoPainel
        'CONSTANTES DE RESOLUÇÃO
        Dim cr As New ConstantesDeResolucaoDeEcram(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The local cr hides the field of the same name, so Me.cr is needed here to reach the
        ' field that does the fetch.
        cr = Me.cr.BUSCAR_VARIAVEIS_DE_ECRA
        selectorAjustarCextoNaVenda.Checked = cr.M1_A_tabela_Cexto_Nas_telas_de_Venda
    End Sub

    ''' <summary>
    ''' Reads all controls back, converts the numeric ones, and then calls dd's update followed by
    ''' cr's update. The second update runs even when the first returned False, so a warning can
    ''' appear after one group has already been written.
    ''' </summary>
    Private Sub ACTUALIZAR()
        Dim actualizado, a As Boolean
        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        '"""""VARIÁVEIS DE ECRA"""""
        Dim M1_Comentar_Produtos_no_cadastro As Boolean = selectorComentarProdutosNoCadastro.Checked 'CAMPO 001
        Dim M1_Metodo_de_Custeio_Padrão As String = comboMetodoCusteio.Text 'CAMPO 002
        Dim Onservacao_de_proformidade As String = textoOBSProformidade.Text 'CAMPO 003
        ' Empty or non-numeric text throws InvalidCastException here, before anything is saved;
        ' it is caught below and the warning is shown instead.
        Dim Limite_De_credito_da_empresa As Double 'CAMPO 004

        Dim Tempo_de_Vencimendo_da_factura As Double 'CAMPO 006
        Dim Tempo_de_Vencimendo_da_Proforma As Double 'CAMPO 006
        Dim Tempo_ContactoAoCliente As Double
        Try
            ' This line relies on implicit String-to-Double conversion. The three lines after it
            ' use CInt, which rounds to the nearest integer with halves going to even, so "2.5"
            ' becomes 2. Text beyond the Integer range raises OverflowException, which this Catch
            ' does not handle.
            Limite_De_credito_da_empresa = textoLimiteDeCreditoDaEmpresa.Text
            Tempo_de_Vencimendo_da_factura = CInt(textoTempoDeVencimentoFactura.Text)
            Tempo_de_Vencimendo_da_Proforma = CInt(textoTempoDeVencimentoProForma.Text)
            Tempo_ContactoAoCliente = CInt(textoTempoDeContactoCliente.Text)
        Catch ex As InvalidCastException
            Dim notificErro As String = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
            MessageBox.Show(notificErro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        Dim ModoDeUsoDoJALNEVAN As String = comboModoDeUso.Text 'CAMPO 007
        Dim NotaDeGarantia As Object = textoNotaDeGarantiaGeral.Text '008
        Dim ComentarioRodapeFactura As Object = textoRodapeFactura1.Text '009
        Dim CR_A_tabela_Cexto_Nas_telas_de_Venda As Boolean = selectorAjustarCextoNaVenda.Checked '010
        Dim Impor_limite_de_credito As Boolean = selectorImporLimitedeCredito.Checked '011
        Dim MostrarLogo_nafactura_pequena As Boolean = selectorMostrarLogoFactPequenas.Checked '012
        Dim ModeloDoPainel As String = comboModeloPainel.Text '013
        Dim Gerir_troco_na_tela_de_venda As Boolean = selectorGerirTroco.Checked '014
        Dim NotificacoesVENDAS As Boolean = selectorNotificacaoVenda.Checked '014
        Dim NotificacoesRH As Boolean = selectorNotificacaoRH.Checked '015
        Dim NotificacoesGERAL As Boolean = selectorNotificacaoGeral.Checked
        '"""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""""
        actualizado = dd.ACTUALIZAR_VARIAVEIS_DE_ECRA(M1_Comentar_Produtos_no_cadastro, M1_Metodo_de_Custeio_Padrão, Onservacao_de_proformidade, Limite_De_credito_da_empresa, ModoDeUsoDoJALNEVAN, CInt(Tempo_de_Vencimendo_da_factura), CInt(Tempo_de_Vencimendo_da_Proforma), NotaDeGarantia, ComentarioRodapeFactura, Impor_limite_de_credito, MostrarLogo_nafactura_pequena, Gerir_troco_na_tela_de_venda, ModeloDoPainel, NotificacoesVENDAS, NotificacoesRH, NotificacoesGERAL, CInt(Tempo_ContactoAoCliente))
        a = cr.ACTUALIZAR_VARIAVEIS_DE_ECRA(CR_A_tabela_Cexto_Nas_telas_de_Venda)
        ' Both results were already computed, so And (rather than AndAlso) changes nothing here.
        ' Carregar_Valores is called only when both updates succeed.
        If actualizado And a Then
            Dim notific As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" & vbNewLine & "E já estão disponíveis em todo sistema."
            MessageBox.Show(notific, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Carregar_Valores(USER_NAME)
        Else
            Dim notific As String = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
            MessageBox.Show(notific, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub



    ''' <summary>
    ''' Fills the controls before the form is first shown.
    ''' </summary>
    Private Sub FzConfigGerais1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub

    ''' <summary>
    ''' The only path that saves the settings.
    ''' </summary>
    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click
        ACTUALIZAR()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' UCase makes the match case-insensitive, so "painel 1" also opens the first model. Empty
        ' text, or any other text, falls through to the message.
        If UCase(comboModeloPainel.Text) = "PAINEL 1" Then
            'DETERMINAR ONDE O PAINEL DEVE SER POSTO
            Dim f As New FrmPainelDeControloM1
            f.ShowInTaskbar = False
            ' The panel form is shown modally, so this handler waits until it is closed.
            f.ShowDialog()
        ElseIf UCase(comboModeloPainel.Text) = "PAINEL 2" Then
            'DETERMINAR ONDE O PAINEL DEVE SER POSTO
            Dim f As New FrmPainelDeControloM2
            f.ShowInTaskbar = False
            f.ShowDialog()
        Else
            MessageBox.Show("O modelo do painel não foi definido!")
        End If

    End Sub
End Class
