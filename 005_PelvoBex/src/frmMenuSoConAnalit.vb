''' <summary>
''' The analytic-accounting module's menu (a tile of frmMenuIntegrado3, and ModuloModulos for the
''' "CA" package): the journal of every account, the projects' and the financial maps, and the
''' statistics by cost centre and by expense.
''' </summary>
Public Class frmMenuSoConAnalit

    ''' <summary>
    ''' Empties the central container, then puts the given screen in it, sized to fill the
    ''' container.
    ''' </summary>
    Private Sub MOSTRAR(ByVal Ecra50 As Control)
        contentorSala.Controls.Clear()
        Ecra50.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Ecra50)
    End Sub

    Private Sub frmMenuSoConAnalit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' On opening, the form shows the cost-centre statistics, the same screen the cost-centre
        ' button shows.
        MOSTRAR(New FzEstatisticaCcEstados)
    End Sub

    Private Sub botaoDiario_Click(sender As Object, e As EventArgs) Handles botaoDiario.Click
        Dim Diario As New F04DiarioDeTodasContaR
        ' The journal gets today's date as text in its footer label before it opens as a modal
        ' window.
        Diario.rodapeDataDiario.Text = Now.Date
        Diario.ShowDialog()
    End Sub

    Private Sub botaoMapaProjectos_Click(sender As Object, e As EventArgs) Handles botaoMapaProjectos.Click
        Dim Mapa As New F02RelatMapaProjecos
        Mapa.rodapeUsuarioMesmo.Text = "Todos"
        Mapa.ShowDialog()
    End Sub

    Private Sub botaoMapaFinanceiro_Click(sender As Object, e As EventArgs) Handles botaoMapaFinanceiro.Click
        Dim Mapa As New F14RelatMapaFinanceiro
        Mapa.ShowDialog()
    End Sub

    Private Sub botaoCentrosDeCusto_Click(sender As Object, e As EventArgs) Handles botaoCentrosDeCusto.Click
        MOSTRAR(New FzEstatisticaCcEstados)
    End Sub

    Private Sub botaoGastos_Click(sender As Object, e As EventArgs) Handles botaoGastos.Click
        MOSTRAR(New FzEstatisticaGestFinPOrGasto)
    End Sub

    Private Sub botaoVoltar_Click(sender As Object, e As EventArgs) Handles botaoVoltar.Click
        Close()
    End Sub

    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        ' The menu hides and leaves the taskbar, then opens the modules' choice for the current
        ' user, and closes only after that call returns.
        Me.ShowInTaskbar = False
        Me.Hide()
        ModuloModulos.ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub
End Class
