' Opens reports, invoicing documents and the inventory view from the control panel. The bonus
' report handlers each build a new bonus report form, set its footer labels for activity and a
' start/end date of today, then show it modally. The inventory menu items share one routine that
' replaces the contents of the central container. The invoicing button presets filter labels on a
' document form before showing it modally.
Partial Public Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form

#Region "RELATÓRIOS"

    Private Sub botaoBonunusDoVendorGeral_Click(sender As Object, e As EventArgs) Handles botaoBonunusDoVendorGeral.Click

        ' Both dates are today at midnight, so the report starts on a one-day range; assigning
        ' them to Text converts them to strings.
        Dim data_inicio = Now.Date
        Dim data_fim = Now.Date

        Dim form02 As New F02RelatDeBonificacao
        form02.rodapeActividade.Text = "Venda"
        form02.rodapeInicio.Text = data_inicio
        form02.rodapeFim.Text = data_fim

        form02.ShowDialog()

    End Sub

    Private Sub botaoBonusDoVendedorPS_Click(sender As Object, e As EventArgs) Handles botaoBonusDoVendedorPS.Click

        Dim data_inicio = Now.Date
        Dim data_fim = Now.Date

        Dim form02 As New F02RelatDeBonificacao
        ' Differs from the other two bonus handlers only in passing "PS" as the activity.
        form02.rodapeActividade.Text = "PS"
        form02.rodapeInicio.Text = data_inicio
        form02.rodapeFim.Text = data_fim

        form02.ShowDialog()

    End Sub

    ''' <summary>
    ''' Behaves the same as botaoBonunusDoVendorGeral_Click, also using "Venda".
    ''' </summary>
    Private Sub botaoBonusDoVendedorVendas_Click(sender As Object, e As EventArgs) Handles botaoBonusDoVendedorVendas.Click
        Dim data_inicio = Now.Date
        Dim data_fim = Now.Date

        Dim form02 As New F02RelatDeBonificacao
        form02.rodapeActividade.Text = "Venda"
        form02.rodapeInicio.Text = data_inicio
        form02.rodapeFim.Text = data_fim

        form02.ShowDialog()

    End Sub

    Private Sub botaoVendaPS_Click(sender As Object, e As EventArgs) Handles botaoVendaPS.Click
        IR_PARA_RELATORIO_DE_VENDAS("Geral")
    End Sub

#End Region


#Region "NENU TOP - INVENTÁRIO"

    Private Sub HistóricoDeIventáriosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistóricoDeIventáriosToolStripMenuItem.Click

        Dim form08Modal As New FrtInventarioManual
        ' "Tudo" is set before ShowDialog so the form sees it when it loads.
        form08Modal.rodapeCodigoInventario.Text = "Tudo"
        form08Modal.ShowDialog()

    End Sub

    Private Sub IR_PARA_INVENTARIO()

        Dim INVENTARIO As New Fz01Inventario
        INVENTARIO.Dock = DockStyle.Fill
        ' Clearing first leaves the new inventory view as the only control in the container,
        ' filling it through Dock.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(INVENTARIO)
    End Sub

    Private Sub NenuINVENTÁRIOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NenuINVENTÁRIOToolStripMenuItem.Click
        IR_PARA_INVENTARIO()
    End Sub

    Private Sub VerInventáriosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerInventáriosToolStripMenuItem.Click
        IR_PARA_INVENTARIO()
    End Sub

#End Region

#Region "NENU TOP - DECLARAÇÃO FISCAL"

    Private Sub ImpostoDeSeloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostoDeSeloToolStripMenuItem.Click


    End Sub

    Private Sub ImpostoIndustrialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostoIndustrialToolStripMenuItem.Click


    End Sub

#End Region

#Region "BOTAO MIN - DOCUEMNTOS DE FACTURAÇÃO"

    Private Sub botaoTodosDocumentosDeFacturacao_Click(sender As Object, e As EventArgs) Handles botaoTodosDocumentosDeFacturacao.Click

        ' ShowDialog blocks this handler until the invoicing form closes.
        Dim frmFacturacaoControlo As New FrtFacturacaoHorizontal
        frmFacturacaoControlo.rodapeActividade.Text = "Todas"
        frmFacturacaoControlo.rodapeModelo.Text = "01"
        frmFacturacaoControlo.rodapeCodigoCaixaIndividual.Text = "Vazio"
        frmFacturacaoControlo.ShowDialog()

    End Sub

#End Region


End Class
