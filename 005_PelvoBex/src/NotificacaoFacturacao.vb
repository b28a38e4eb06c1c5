''' <summary>
''' Gathers the counts shown in notifications: overdue merchandise and service invoices, orders,
''' proformas and quotes, plus employees whose birthday falls in the current month between today and
''' five days ahead. BUSCAR_TODAS_NOTIFICACOES calls the static counters, folds their results into
''' per-kind totals and a grand total, and returns them all in one new instance.
''' </summary>
Public Class NotificacaoFacturacao

    Public Property Total_Facturas_Vencidas As Integer
    Public Property Total_Encomendas_Vencidas As Integer
    Public Property Total_Proformas_Vencidas As Integer
    ''Eh assim esta aparcela por nao conseguir encontrar outra forma de fazeer isso...
    Public Property Total_Aniversariantes As Integer
    Public Property Total_DOcumentos_Vencidos As Integer

    ''' <summary>
    ''' Retorna um O numero de facturas de mercadoria, proruma de servico, aniversariantes, etc
    '''vencidos.
    ''' </summary>
    Public Shared Function BUSCAR_TODAS_NOTIFICACOES(ByVal String_de_conexao_local50 As String) As NotificacaoFacturacao

        Dim NovaNotificacao As New NotificacaoFacturacao

        Dim MercadoriaVencida As Integer
        MercadoriaVencida = DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_MERCADORIA_ESTAO_VENCIDAS()

        Dim ServicosVencido As Integer
        ServicosVencido = DocumentoFacturacaoVencido.QUANTAS_FACTURAS_de_SERVICO_ESTAO_VENCIDAS()

        Dim TotalProformaVencidas As Integer
        TotalProformaVencidas = DocumentoFacturacaoVencido.QUANTAS_PROFORMAS_ESTAO_VENCIDAS()

        Dim TotalOrcamentoVencidos As Integer
        TotalOrcamentoVencidos = DocumentoFacturacaoVencido.QUANTOS_ORCAMENTOS_ESTAO_VENCIDOS()

        ' Merchandise and service invoices share one total, e.g. 3 overdue merchandise invoices
        ' and 2 service invoices give 5.
        NovaNotificacao.Total_Facturas_Vencidas = MercadoriaVencida + ServicosVencido
        NovaNotificacao.Total_Encomendas_Vencidas = DocumentoFacturacaoVencido.QUANTAS_ENCOMENDAS_ESTAO_VENCIDAS()
        ' Quotes are counted together with proformas, e.g. 1 proforma and 4 quotes give 5.
        NovaNotificacao.Total_Proformas_Vencidas = TotalProformaVencidas + TotalOrcamentoVencidos
        ' Grand total covers overdue documents only and leaves birthdays out, e.g. 5 + 2 + 5 = 12.
        NovaNotificacao.Total_DOcumentos_Vencidos = NovaNotificacao.Total_Facturas_Vencidas + NovaNotificacao.Total_Encomendas_Vencidas + NovaNotificacao.Total_Proformas_Vencidas


        ''Tratamos dos aniversariantes (recursos humanos)
        NovaNotificacao.Total_Aniversariantes = FuncionarioAniversariante.QUANTOS_ANIVERSARIANTES_TEMOS()

        Return NovaNotificacao

    End Function
End Class
