''' <summary>
''' Windows form that shows stored treasury constants as switches and check boxes, and writes them
''' back on request. Opening the form reads every constant through the shared BASE object. Clicking
''' save collects the current control states and sends them back through BASE. A successful save
''' reloads values for the current user. Help links only show explanatory text in message boxes.
''' </summary>
Public Class FzConfigTesouraria
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' A single ConstantesDeTesouraria built from the connection string, shared by the load and
    ''' save paths for the life of the form.
    ''' </summary>
    Dim BASE As New Lanrobex.ConstantesDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

#Region "CONSTANTES DE TESOURARIA"

    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim TIPO_ As New Lanrobex.ConstantesDeTesouraria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object returned by BUSCAR_TODAS_CONSTANTES supplies every field below, so each
        ' control starts from the stored value.
        TIPO_ = BASE.BUSCAR_TODAS_CONSTANTES()

        Me.selectorTesourariarBanco.Value = TIPO_.B1_TesourariaControlaBanco
        Me.selectorTodaVendaSeraLancadaNatesouraria.Value = TIPO_.B1_Toda_venda_sera_lancada_na_tesouraria
        Me.selectorTodoPagamentoSeraLancadaNatesouraria.Value = TIPO_.B1_Todo_Pagamento_sera_lancada_na_tesouraria
        Me.selectorLancarNaTesouraria.Checked = TIPO_.PS_Toda_Ps_sera_Registada_na_tesouraria
        ' selectorDetalhar takes the notify field and SelectorNotificar takes the show-details
        ' field; keep these pairings in step with the argument order used in ACTUALIZAR.
        Me.selectorDetalhar.Checked = TIPO_.B1_Notificar_para_lancar_actividades
        Me.SelectorNotificar.Checked = TIPO_.B1_MostrardetalhesAntesde_lancar
        Me.selectorRigorOrcamento.Checked = TIPO_.Rigor_na_execussao_do_orcamento
        Me.selectorNotificarAposLancamento.Checked = TIPO_.B1_Notificar_apos_lancamento_na_tesouraria
    End Sub

    Private Sub ACTUALIZAR()

        ' The first three settings come from the Value of switch-style controls and the rest from
        ' Checked, so each control kind is read the way it was filled on load.
        Dim selector_tesoutaria_banco As Boolean = Me.selectorTesourariarBanco.Value
        Dim selector_em_toda_venda As Boolean = Me.selectorTodaVendaSeraLancadaNatesouraria.Value
        Dim selector_em_todo_pagamento As Boolean = Me.selectorTodoPagamentoSeraLancadaNatesouraria.Value
        Dim selector_em_toda_ps As Boolean = Me.selectorLancarNaTesouraria.Checked
        Dim selector_em_detalhar As Boolean = Me.selectorDetalhar.Checked
        Dim selector_em_notificar As Boolean = Me.SelectorNotificar.Checked
        Dim selector_em_notificar_apos_lancamento As Boolean = Me.selectorNotificarAposLancamento.Checked
        Dim rigor_no_orcamento As Boolean = Me.selectorRigorOrcamento.Checked

        ' Arguments are positional, so their order must match the parameters of
        ' ACTUALIZAR_CONSTANTES_DE_TESORARIA.
        Dim CHECK As String = BASE.ACTUALIZAR_CONSTANTES_DE_TESORARIA(selector_tesoutaria_banco, selector_em_toda_venda, selector_em_todo_pagamento, selector_em_toda_ps, selector_em_notificar, selector_em_detalhar, selector_em_notificar_apos_lancamento, rigor_no_orcamento)

        ' CHECK is a String, so this test relies on implicit conversion to Boolean: text such as
        ' "True" or "False", or a number where nonzero is True, converts, while other text raises
        ' InvalidCastException.
        If CHECK Then

            Dim MENSAGEM As String = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" & vbNewLine & "E já estão disponíveis em todo sistema."
            MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Only after a successful save, the values for EU2.USER_NAME are loaded again so the
            ' rest of the program sees the new settings.
            Iniciando.Carregar_Valores(EU2.USER_NAME)
        Else
            Dim MENSAGEM As String = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
            MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

#End Region

    Private Sub FzConfigTesouraria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The controls are filled before the form is first shown.
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub


    Private Sub botaoSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSalvar.Click
        ACTUALIZAR()
    End Sub

    Private Sub botaoRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRelatorio.Click
        ' ShowDialog blocks this handler until the opened form closes.
        Dim segur As New F00MenuCategoriaGasto
        segur.ShowDialog()
    End Sub

    Private Sub selectorLancarNaTesouraria_CheckedChanged(sender As Object, e As EventArgs) Handles selectorLancarNaTesouraria.CheckedChanged

    End Sub

    ''' <summary>
    ''' Each help link shows fixed text in a message box with no icon and changes no setting.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim ajuda As String = "Quando acumular venda/PS não lançadas na tesouraria e tiver para sair, " & vbNewLine & "notificar para o lançamento ou lançar direito?"
        MessageBox.Show(ajuda, "Ajuda", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim ajuda As String = "Quando deseja apresentar detalhes antes de lançar " & vbNewLine & "um grupo de venda ou PS"
        MessageBox.Show(ajuda, "Ajuda", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim ajuda As String = "Será notificado após o lançamento automática da facturação" & vbNewLine & "na tesouraria. ex: Emncomenda/Venda/Pagamento/PS."
        MessageBox.Show(ajuda, "Ajuda", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub
End Class
