' Shows employee lists in an embedded report viewer, using one of four RDLC layouts depending on
' which selector is checked: a general list, a banking map, a performance list and a punctuality
' list. Each MODELO_ method fetches a list of FuncionarioListaMODELO1 through the shared dd
' object. It then lets VISIBILIDADE_INTELIGENTE switch between the viewer and a no-records label,
' binds the list to the report and refreshes it. The performance and punctuality variants need a
' month name and a year from the combos, and show legendaValidacao instead when either is blank.
' Load fills the year combo first, then CARREGAR_INICIALMENTE routes to the selected report, and
' the selector, combo, date and reload events all call back into that same routing.
Imports Torvalor.Soldevan
Imports Lanrobex

Public Class FrmFuncionariosLista10


    ''' <summary>
    ''' A single data-access object, built once with the connection string, that every report method
    ''' shares; its list methods supply each report's rows.
    ''' </summary>
    Dim dd As New FuncionarioListaMODELO1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Title argument passed to the general list query; the banking variant passes its own local
    ''' title instead.
    ''' </summary>
    Dim Mostrar_Padrao80 As String = "LISTA DE FUNCIONÁRIOS"


    ''' <summary>
    ''' Switches between the report viewer and the full-size legend label based on the row count.
    ''' With 3 rows the viewer shows and the label is hidden with placeholder text. With 0 rows the
    ''' viewer hides and the label shows an apology addressed with APELIDO_HONORIFICO, then six line
    ''' breaks, then the no-records message.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim usuario_actual2 As String = USER_NAME
        legendaInformacao.Dock = DockStyle.Fill

        Dim texto5 As String = "---"

        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True : legendaInformacao.Visible = False : legendaInformacao.Text = texto5
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True

            Dim PRI_coluna As String = ("Lamentamos, " & APELIDO_HONORIFICO)
            Dim SEGUN_coluna As String = "Não foram encontrados registos neste período."
            texto5 = (PRI_coluna & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & SEGUN_coluna)
            legendaInformacao.Text = texto5
        End If

    End Sub


    ''' <summary>
    ''' Builds the general list. Data sources are cleared before adding so that only the new list
    ''' stays bound. The data source name must match the dataset name declared inside the embedded
    ''' RDLC, or the report cannot find its rows.
    ''' </summary>
    Private Sub MODELO_GERAL()
        Dim _Lista As List(Of FuncionarioListaMODELO1)
        _Lista = dd.LISTAR_RESUMIDA_DE_FUNCIONARIOS_GERAL1(Mostrar_Padrao80)

        VISIBILIDADE_INTELIGENTE(_Lista.Count)

        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaFuncionarioM1.rdlc"
        Dim DataSource01PontoApartirVenda As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetListaFuncionarioM1", _Lista)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(DataSource01PontoApartirVenda)
        DataSource01PontoApartirVenda.Value = _Lista
        Me.ReportViewer1.RefreshReport()
        ReportViewer1.Visible = (_Lista.Count > 0)
    End Sub


    ''' <summary>
    ''' Follows the same binding sequence as MODELO_GERAL, but with the banking title, the M3 layout
    ''' and the DataSetListaModelo03 dataset name. It calls the same query method as the general
    ''' list, so only the title differs in what is fetched.
    ''' </summary>
    Private Sub MODELO_banco()
        Dim Mostrar_Padrao800 As String = "MAPA DE FUNCIONÁRIOS (Com informação bançcária)"
        Dim _Lista As List(Of FuncionarioListaMODELO1)
        _Lista = dd.LISTAR_RESUMIDA_DE_FUNCIONARIOS_GERAL1(Mostrar_Padrao800)

        VISIBILIDADE_INTELIGENTE(_Lista.Count)

        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaFuncionarioM3.rdlc"
        Dim DataSource01PontoApartirVenda As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetListaModelo03", _Lista)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(DataSource01PontoApartirVenda)
        DataSource01PontoApartirVenda.Value = _Lista
        Me.ReportViewer1.RefreshReport()
        ReportViewer1.Visible = (_Lista.Count > 0)
    End Sub


    Private Sub MODELO_DESEMPENHO()
        ' Both combos must have text; a blank month or year hides the viewer and shows
        ' legendaValidacao instead of querying.
        If comboMes.Text <> "" And comboAno.Text <> "" Then
            legendaValidacao.Visible = False
            Dim nome_mes As String = comboMes.Text
            ' The month arrives as a name and is converted to its number for the query.
            Dim mes As Integer = BUSCAR_NUMERO_APARTIR_DO_NOME(nome_mes)
            ' A year text typed into the editable combo that is not numeric builds no report.
            Dim ano As Integer
            If Not Integer.TryParse(comboAno.Text, ano) Then Exit Sub

            Dim _Lista As List(Of FuncionarioListaMODELO1)
            _Lista = dd.LISTAR_RESUMIDA_DE_FUNCIONARIOS_DESEMPENHO(mes, ano)

            VISIBILIDADE_INTELIGENTE(_Lista.Count)

            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaFuncionarioM2.rdlc"
            Dim DataSource01PontoApartirVenda As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetListaModelo02", _Lista)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(DataSource01PontoApartirVenda)
            DataSource01PontoApartirVenda.Value = _Lista
            Me.ReportViewer1.RefreshReport()
            ReportViewer1.Visible = (_Lista.Count > 0)

        Else
            ReportViewer1.Visible = False
            legendaValidacao.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Fetches rows with the same performance query and month/year pair as MODELO_DESEMPENHO; only
    ''' the M4 layout and the DataSetListaModelo04 name differ, so the two reports present the same
    ''' data in different forms.
    ''' </summary>
    Private Sub MODELO_PONTUALIDADE()
        If comboMes.Text <> "" And comboAno.Text <> "" Then
            legendaValidacao.Visible = False
            Dim nome_mes As String = comboMes.Text
            Dim mes As Integer = BUSCAR_NUMERO_APARTIR_DO_NOME(nome_mes)
            Dim ano As Integer
            ' As in the performance report, a non-numeric year exits after legendaValidacao has
            ' been hidden, leaving the viewer as it was.
            If Not Integer.TryParse(comboAno.Text, ano) Then Exit Sub

            Dim _Lista As List(Of FuncionarioListaMODELO1)
            _Lista = dd.LISTAR_RESUMIDA_DE_FUNCIONARIOS_DESEMPENHO(mes, ano)

            VISIBILIDADE_INTELIGENTE(_Lista.Count)

            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioListaFuncionarioM4.rdlc"
            Dim DataSource01PontoApartirVenda As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetListaModelo04", _Lista)
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            Me.ReportViewer1.LocalReport.DataSources.Add(DataSource01PontoApartirVenda)
            DataSource01PontoApartirVenda.Value = _Lista
            Me.ReportViewer1.RefreshReport()
            ReportViewer1.Visible = (_Lista.Count > 0)

        Else
            ReportViewer1.Visible = False
            legendaValidacao.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Routes to the report of the first checked selector in this order, and falls back to the
    ''' general list when none is checked. Each call also shows Panel2 and sets the footer's
    ''' visibility from the test-mode flag.
    ''' </summary>
    Private Sub CARREGAR_INICIALMENTE()
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Panel2.Visible = True
        If selectorLista01.Checked = True Then
            MODELO_GERAL()
        ElseIf selectorListaFaltas.Checked = True Then
            MODELO_DESEMPENHO()
        ElseIf selectorListaBanco.Checked = True Then
            MODELO_banco()
        ElseIf selectorListaPontualidade.Checked = True Then
            MODELO_PONTUALIDADE()
        Else
            MODELO_GERAL()
        End If

    End Sub


    ''' <summary>
    ''' Fills only the year combo, with the integers from AnoEconomico. Items are appended without
    ''' clearing, so this runs once, from Load, before the first report is built.
    ''' </summary>
    Private Sub LISTAR_ANOS_E_MESES()
        '#####################   ANOS
        Dim cc As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim bb As New List(Of Integer)
        bb = cc.LISTAR_NOMES

        For Each ca As Integer In bb
            comboAno.Items.Add(ca)
        Next

    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, and this handler does not test
    ''' Checked, so it also rebuilds the general list when this selector is cleared.
    ''' </summary>
    Private Sub selectorLista01_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorLista01.CheckedChanged
        GroupBox2.Visible = False
        MODELO_GERAL()
    End Sub


    ''' <summary>
    ''' Presets the combos to the current month and year before building, so the performance report
    ''' opens on the present period; GroupBox2 is shown only for the dated reports.
    ''' </summary>
    Private Sub selectorListaFaltas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorListaFaltas.CheckedChanged
        comboMes.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        comboAno.Text = Now.Year.ToString
        GroupBox2.Visible = True
        MODELO_DESEMPENHO()
    End Sub


    Private Sub selectorListaPontualidade_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorListaPontualidade.CheckedChanged
        comboMes.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        comboAno.Text = Now.Year.ToString
        GroupBox2.Visible = True
        MODELO_PONTUALIDADE()
    End Sub


    Private Sub selectorListaBanco_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorListaBanco.CheckedChanged
        GroupBox2.Visible = False
        MODELO_banco()
    End Sub


    ''' <summary>
    ''' Years are loaded before routing so the year combo already has its items when a dated report
    ''' reads it.
    ''' </summary>
    Private Sub FrmFuncionariosLista10_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LISTAR_ANOS_E_MESES()
        CARREGAR_INICIALMENTE()
    End Sub


    ''' <summary>
    ''' No value is read from textoData here; a change just rebuilds whichever report the selectors
    ''' choose.
    ''' </summary>
    Private Sub textoData_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData.ValueChanged
        CARREGAR_INICIALMENTE()
    End Sub


    ''' <summary>
    ''' Opens the viewer's print dialog for the report currently rendered.
    ''' </summary>
    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub


    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        CARREGAR_INICIALMENTE()
    End Sub


    ''' <summary>
    ''' Any selector other than punctuality leads to the performance report here, even while the
    ''' general or banking list is checked.
    ''' </summary>
    Private Sub comboMes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMes.SelectedIndexChanged
        If selectorListaPontualidade.Checked Then
            MODELO_PONTUALIDADE()
        Else
            MODELO_DESEMPENHO()
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the month handler, so a year change rebuilds the punctuality or performance report
    ''' for the new period.
    ''' </summary>
    Private Sub comboAno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboAno.SelectedIndexChanged
        If selectorListaPontualidade.Checked Then
            MODELO_PONTUALIDADE()
        Else
            MODELO_DESEMPENHO()
        End If
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

End Class
