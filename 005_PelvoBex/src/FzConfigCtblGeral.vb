' Shows two accounting flags as checkboxes and saves them back: whether every sale is posted and
' whether every PS is registered in the accounting. On load, the flags are read through the shared
' dd object. The save button writes both flags in one call through that same object and, if it
' succeeds, reloads values for the current user.
Imports Lanrobex

Public Class FzConfigCtblGeral
    ''' <summary>
    ''' The load and the save both go through this one instance.
    ''' </summary>
    Dim dd As New ConstantesDaContabilidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim controlador As ConstantesDaContabilidade = New ConstantesDaContabilidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        controlador = dd.BUSCAR_TODAS_CONSTANTES
        selectorLancarVendaNoPGC.Checked = controlador.C_Toda_venda_sera_lancada
        selectorLancarPsNoPGC.Checked = controlador.PS_Toda_Ps_sera_Registada_na_Contabilidade

    End Sub
    Private Sub ACTUALIZAR()
        Dim lancarPs As Boolean = selectorLancarPsNoPGC.Checked
        Dim lancarVenda As Boolean = selectorLancarVendaNoPGC.Checked
        ' The result is turned into text and then into a Boolean, so its text must read as True or
        ' False.
        Dim resposta As String = CStr(dd.ACTUALIZAR_CONSTANTES_DE_CONTABILIDADE(lancarVenda, lancarPs))
        If CBool(resposta) Then
            Dim mens = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" & vbNewLine & "E já estão disponíveis em todo sistema."
            MessageBox.Show(mens, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Values are reloaded only after a successful write, never after a failed one.
            Iniciando.Carregar_Valores(EU2.USER_NAME)
        Else
            Dim mens = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
            MessageBox.Show(mens, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub
    Private Sub FzConfigCtblGeral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub
    Private Sub botaoSalvar_Click(sender As System.Object, e As System.EventArgs) Handles botaoSalvar.Click
        ACTUALIZAR()
    End Sub
End Class
