' Groups the treasury preference flags and the electronic invoicing key settings, each backed by a
' named key read or written through ProcuradorDePreferencias. BUSCAR_TODAS_CONSTANTES fills a
' fresh instance with eight flags. ACTUALIZAR_CONSTANTES_DE_TESORARIA writes the same eight keys
' from its parameters, so the two methods must be changed together when a key is added. Both
' update methods combine the Boolean result of each write with And and return True only when every
' write reported success.
Imports System.Data.OleDb
Public Class ConstantesDeTesouraria

    ''' <summary>
    ''' A Preferencias utilizamos para bilherar quando um pagamento ou uma factura sera lancada na tesouraria
    ''' </summary>
    ''' <remarks></remarks>
    Public B1_TesourariaControlaBanco As Boolean
    ''' <summary>
    ''' Filled from the key VENDA_TodasSeraoLancadaNaTesouraria.
    ''' </summary>
    Public B1_Toda_venda_sera_lancada_na_tesouraria As Boolean
    Public B1_Todo_Pagamento_sera_lancada_na_tesouraria As Boolean

    Public Property PS_Toda_Ps_sera_Registada_na_tesouraria As Boolean
    Public B1_Notificar_para_lancar_actividades As Boolean
    Public B1_MostrardetalhesAntesde_lancar As Boolean
    Public B1_Notificar_apos_lancamento_na_tesouraria As Boolean
    Public Rigor_na_execussao_do_orcamento As Boolean
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Each field is read from its own key, and field names do not always mirror the key: for
    ''' example, B1_TesourariaControlaBanco comes from GRL_TesourariarContaBanco. The returned
    ''' object is new, and the current instance stays unchanged.
    ''' </summary>
    Public Function BUSCAR_TODAS_CONSTANTES() As ConstantesDeTesouraria

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Constantes As New ConstantesDeTesouraria(Me.String_de_conexao_local80)

        Constantes.B1_TesourariaControlaBanco = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GRL_TesourariarContaBanco")
        Constantes.B1_Toda_venda_sera_lancada_na_tesouraria = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_TodasSeraoLancadaNaTesouraria")
        Constantes.B1_Todo_Pagamento_sera_lancada_na_tesouraria = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("VENDA_TodoPagamentoSeraLancadoNaTesouraria")

        Constantes.PS_Toda_Ps_sera_Registada_na_tesouraria = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("PS_TodasSeraoLancadaNaTesouraria")

        Constantes.B1_Notificar_para_lancar_actividades = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("TSR_NotificarAntesDeLancarVenda")

        Constantes.B1_MostrardetalhesAntesde_lancar = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("TSR_DetalharAntesDeLancarVenda")

        Constantes.B1_Notificar_apos_lancamento_na_tesouraria = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("TSR_NotificarAposLancamentoNaTesouraria")

        Constantes.Rigor_na_execussao_do_orcamento = PROCURADOR_DE_PREFERENCIAS.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RigorNaExecucaoDoOrcamento")

        Return Constantes

    End Function

    ''' <summary>
    ''' The parameters map to keys by position. First is GRL_TesourariarContaBanco, second
    ''' VENDA_TodasSeraoLancadaNaTesouraria, third VENDA_TodoPagamentoSeraLancadoNaTesouraria and
    ''' fourth PS_TodasSeraoLancadaNaTesouraria. Fifth and sixth are the two TSR before-launch keys,
    ''' seventh is TSR_NotificarAposLancamentoNaTesouraria and eighth is RigorNaExecucaoDoOrcamento.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_DE_TESORARIA(Tesouraria_de_Banco50 As Boolean, Lancar_Venda_na_tesouraria50 As Boolean, Lancar_Pagamentos50 As Boolean, LancarPS50 As Boolean, Notificar50 As Boolean, MostrarDetalges50 As Boolean, MensagemAposLancamentoAoSairDoAPP50 As Boolean, RigorNoOrcamento50 As Boolean) As Boolean

        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)


        Dim Tesouraria_de_Banco5 As Boolean
        Tesouraria_de_Banco5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("GRL_TesourariarContaBanco", Tesouraria_de_Banco50)

        Dim Lancar_Pagamentos5 As Boolean
        ' This variable holds the result for the sales key; the payments key result is kept in
        ' Lancar_Pagamentos4.
        Lancar_Pagamentos5 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_TodasSeraoLancadaNaTesouraria", Lancar_Venda_na_tesouraria50)

        Dim Lancar_Pagamentos4 As Boolean
        Lancar_Pagamentos4 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("VENDA_TodoPagamentoSeraLancadoNaTesouraria", Lancar_Pagamentos50)

        Dim Aquisicao3 As Boolean
        Aquisicao3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("PS_TodasSeraoLancadaNaTesouraria", LancarPS50)

        Dim Notificador As Boolean
        Notificador = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("TSR_NotificarAntesDeLancarVenda", Notificar50)

        Dim MostraDetalhes2 As Boolean
        MostraDetalhes2 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("TSR_DetalharAntesDeLancarVenda", MostrarDetalges50)

        Dim Mensagem As Boolean
        Mensagem = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("TSR_NotificarAposLancamentoNaTesouraria", MensagemAposLancamentoAoSairDoAPP50)


        Dim RigorDOOrcamento As Boolean
        RigorDOOrcamento = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("RigorNaExecucaoDoOrcamento", RigorNoOrcamento50)

        Dim Sequencia_Correcta As Boolean


        ' All eight writes have already run before this line, so one failing write makes the
        ' result False without skipping the others. For example, if only the
        ' RigorNaExecucaoDoOrcamento write returns False, the other seven keys keep their new
        ' values and the method returns False.
        Sequencia_Correcta = Mensagem And Aquisicao3 And Tesouraria_de_Banco5 And Lancar_Pagamentos5 And Lancar_Pagamentos4 And Notificador And MostraDetalhes2 And RigorDOOrcamento

        Return Sequencia_Correcta

    End Function

    ''' <summary>
    ''' Stores the private and public key strings through the large-string writer and the AderiuNaFE
    ''' flag through the Boolean writer. All three writes run, and the result is True only if each
    ''' one reports success.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_DE_FACT_ELECTRONICA(ChavePrivada50 As String, ChavePublicaCli50 As String, AderiuNaFE50 As Boolean) As Boolean


        Dim PROCURADOR_DE_PREFERENCIAS As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim Aquisicao33 As Boolean
        Aquisicao33 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePrivFE", ChavePrivada50)


        Dim Aquisicao3 As Boolean
        Aquisicao3 = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePubFE", ChavePublicaCli50)

        Dim aderiu As Boolean
        aderiu = PROCURADOR_DE_PREFERENCIAS.ACTUALIZAR_PREFERENCIA_booleana("AderiuNaFE", AderiuNaFE50)

        Dim Sequencia_Correcta As Boolean

        Sequencia_Correcta = Aquisicao33 And Aquisicao3 And aderiu

        Return Sequencia_Correcta

    End Function

End Class
