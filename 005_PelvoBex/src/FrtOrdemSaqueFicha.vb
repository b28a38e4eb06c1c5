' Loads a withdrawal-order sheet into ReportViewer1 for the code typed in the footer's
' rodapeCodigoSaque box, using an embedded RDLC report fed by OrdemDeSaqueRELAT01.CRIAR_UMA_FICHA.
' The form's load event and the reload button both rerun that same loader, which either shows the
' report or hides it behind a no-records label.
Imports Microsoft.Reporting.WinForms
Public Class FrtOrdemSaqueFicha
    Private Sub CARREGAR_FACUTA_MESMO()

        'DADOS
        Dim CodigoSaque As String = Me.rodapeCodigoSaque.Text



        'REPORT
        Dim NOMEDOREPORT As String = "RelatorioOrdemDeSaqueFicha01.rdlc"
        ' This must match the dataset name declared inside the RDLC, or the report finds no data.
        Dim NAMEOFDATASET As String = "DtSaqueFicha01"
        Dim Data As New List(Of OrdemDeSaqueRELAT01)

        Data = OrdemDeSaqueRELAT01.CRIAR_UMA_FICHA(CodigoSaque)



        If Data.Count > 0 Then
            ' Clearing first keeps data sources from earlier loads from piling up when the sheet
            ' is reloaded.
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            ' The resource name is the root namespace prefix plus the report file name.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NOMEDOREPORT
            Dim datasource = New Microsoft.Reporting.WinForms.ReportDataSource(NAMEOFDATASET, Data)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(datasource)
            datasource.Value = Data
            Me.ReportViewer1.RefreshReport()
            Me.ReportViewer1.Visible = True
            Me.legendaNaoHaRegisto.Visible = False
        Else
            MessageBox.Show("Não há registos de entrada/saída")
            Me.ReportViewer1.Visible = False
            Me.legendaNaoHaRegisto.Visible = True
            ' The label fills the space left by the hidden viewer.
            Me.legendaNaoHaRegisto.Dock = DockStyle.Fill
        End If

    End Sub

    Private Sub FrtOrdemSaqueFicha_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'PARAMETRO DO SISTEMA
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'CARREGAR MES ACTUAL
        Dim mesActual As String = Torvalor.Soldevan. _
        BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Now.Month)
        Me.comboMes.Text = mesActual

        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub textoDataCompleta_ValueChanged(sender As System.Object, e As System.EventArgs)
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
