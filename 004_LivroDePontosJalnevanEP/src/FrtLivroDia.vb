' Shows a daily-book page report in a ReportViewer for the employee code, page code and date on
' the form. A layout code in rodapeModelo picks the data list and embedded report: "01" and "02"
' use PaginaDoLivroDiaRELATORIO01, and "03" uses PaginaDoLivroDiaCategoRELAT01. Loading the form,
' changing the date or changing a radio button all reload through CARREGAR_FOLHA_SALARIAL. After
' each list is built, VISIBILIDADE_INTELIGENTE switches between the viewer and a message label.
Imports Microsoft.Reporting.WinForms

Public Class FrtLivroDia

    ''' <summary>
    ''' Either the viewer or the label is visible, never both; the label is docked to fill the form
    ''' so that, with zero records, it takes the viewer's place and explains that nothing was found
    ''' in the period.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Me.legendaInformacao.Dock = DockStyle.Fill
        Dim tempoMensagem As String = "---"
        If TotalRegistos50 > 0 Then
            Me.ReportViewer1.Visible = True
            Me.legendaInformacao.Visible = False
            Me.legendaInformacao.Text = tempoMensagem
        Else
            Me.ReportViewer1.Visible = False
            Me.legendaInformacao.Visible = True
            tempoMensagem = "Não existem dados para apresentar!" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Não foram encontrados registos neste período."
            Me.legendaInformacao.Text = tempoMensagem
        End If
    End Sub


    ''' <summary>
    ''' Handles layouts "01" and "02" with one list type; only the report and dataset names change
    ''' with the code. The time part of the picker is dropped by .Date, so the list is requested for
    ''' a whole day.
    ''' </summary>
    Private Sub CARREGAR_MODELOS_SINTETICOS()
        Dim identificacao As String = Me.rodapeCodigoFuncionario.Text
        Dim identificacao01 As String = Me.rodapeCodigoPagina.Text
        Dim modelo As String = Me.rodapeModelo.Text
        Dim dataIniciall As DateTime = Me.textoData.Value.Date


        Dim listaPaginasDif As New List(Of PaginaDoLivroDiaRELATORIO01)
        listaPaginasDif = PaginaDoLivroDiaRELATORIO01.CRIAR_LISTA(identificacao, dataIniciall, identificacao01)
        VISIBILIDADE_INTELIGENTE(listaPaginasDif.Count)
        ' Clearing first keeps only the current layout's dataset bound when the report is reloaded
        ' or switches layouts.
        Me.ReportViewer1.LocalReport.DataSources.Clear()


        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' The layout code picks both the embedded report and its dataset name. For "01" these are
        ' "LivroDePontosJalnevanEP.RelatorioPaginaDoLivroDia01.rdlc" and "DsPaginaLivroDia01", and
        ' the names must match the ones inside that .rdlc.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "LivroDePontosJalnevanEP.RelatorioPaginaDoLivroDia" & modelo & ".rdlc"
        Dim datasetLivroDiaDif As String = "DsPaginaLivroDia" & modelo
        Dim objectDataSource1 As ReportDataSource = New ReportDataSource(datasetLivroDiaDif, listaPaginasDif)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(objectDataSource1)
        objectDataSource1.Value = listaPaginasDif
        Me.ReportViewer1.RefreshReport()
        ' Repeats the visibility rule after the refresh, so an empty list keeps the viewer hidden.
        Me.ReportViewer1.Visible = (listaPaginasDif.Count > 0)
    End Sub

    ''' <summary>
    ''' The report and dataset suffix is fixed at "01", so code "03" loads
    ''' RelatorioPaginaDoLivroDiaCatego01.rdlc with dataset DsPaginaDiaCategoria01.
    ''' </summary>
    Private Sub CARREGAR_MODELO_POR_CATEGORIAS()
        Dim identificacao As String = Me.rodapeCodigoFuncionario.Text
        Dim identificacao01 As String = Me.rodapeCodigoPagina.Text
        Dim modelo02 As String = "01"
        Dim dataIniciall As DateTime = Me.textoData.Value.Date

        Dim elementoDeConfirmacao As New PaginaDoLivroDiaCategoRELAT01



        Dim listaPaginasDif As New List(Of PaginaDoLivroDiaCategoRELAT01)
        listaPaginasDif = PaginaDoLivroDiaCategoRELAT01.CRIAR_LISTA(identificacao, dataIniciall, identificacao01)

        VISIBILIDADE_INTELIGENTE(listaPaginasDif.Count)


        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "LivroDePontosJalnevanEP.RelatorioPaginaDoLivroDiaCatego" & modelo02 & ".rdlc"
        Dim datasetLivroDiaDif As String = "DsPaginaDiaCategoria" & modelo02
        Dim objectDataSource1 As ReportDataSource = New ReportDataSource(datasetLivroDiaDif, listaPaginasDif)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(objectDataSource1)
        objectDataSource1.Value = listaPaginasDif
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.Visible = (listaPaginasDif.Count > 0)

    End Sub

    ''' <summary>
    ''' Empty text or "VAZIO" in any letter case does nothing and leaves the viewer as it was; an
    ''' unknown code shows a message and loads nothing.
    ''' </summary>
    Private Sub CARREGAR_FOLHA_SALARIAL()
        Dim modelo As String = Me.rodapeModelo.Text
        If modelo.Length > 0 And UCase(modelo) <> "VAZIO" Then
            If modelo = "01" Then
                CARREGAR_MODELOS_SINTETICOS()
            ElseIf modelo = "02" Then
                CARREGAR_MODELOS_SINTETICOS()
            ElseIf modelo = "03" Then
                CARREGAR_MODELO_POR_CATEGORIAS()
            Else
                MessageBox.Show("Nenhum modelo válido foi definido!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first load uses whatever layout code rodapeModelo holds when the form opens.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ReportViewer1.Dock = DockStyle.Fill
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    ''' <summary>
    ''' Every date change reloads the report for the new day.
    ''' </summary>
    Private Sub textoData_ValueChanged(sender As Object, e As EventArgs) Handles textoData.ValueChanged
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it runs whenever this button's state changes, in
    ''' either direction, and sets code "01" before reloading.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Me.rodapeModelo.Text = "01"
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Me.rodapeModelo.Text = "02"
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        Me.rodapeModelo.Text = "03"
        CARREGAR_FOLHA_SALARIAL()
    End Sub
End Class
