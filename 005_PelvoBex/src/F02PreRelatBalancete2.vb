''' <summary>
''' Form that asks for a date or a date range and opens the FBalanceteDeVerif report with it. On
''' load, all six day, month and year boxes get today's date. Picking a period in comboTempo
''' switches which boxes can be edited. Button1 builds the start and end dates from the boxes and
''' shows the report modally with them in its footer labels, and Button2 closes the form.
''' </summary>
Public Class F02PreRelatBalancete2

    ''' <summary>
    ''' Each period choice relabels the combo ("Dia", "Intervalo"). Button1 reads that new text, so
    ''' "Um Dia" ends up treated as a single day.
    ''' </summary>
    Private Sub comboTempo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTempo.SelectedIndexChanged
        If comboTempo.Text = "Hoje" Then
            textoDia1.Enabled = False
            textoMes1.Enabled = False
            textoAno1.Enabled = False
            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False
            comboTempo.Text = "Hoje"
            textoDia1.Text = Now().Day
            textoMes1.Text = Now().Month
            textoAno1.Text = Now().Year
            textoDia2.Text = Now().Day
            textoMes2.Text = Now().Month
            textoAno2.Text = Now().Year
        ElseIf comboTempo.Text = "Um Dia" Then
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True
            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False
            comboTempo.Text = "Dia"
        ElseIf comboTempo.Text = "Um Intervalo" Then
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True
            textoDia2.Enabled = True
            textoMes2.Enabled = True
            textoAno2.Enabled = True
            comboTempo.Text = "Intervalo"
        End If
    End Sub

    Private Sub selectorTipo_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Dia As String = textoDia1.Text
        Dim Mes As String = textoMes1.Text
        Dim Ano As String = textoAno1.Text
        Dim DiaB As String = textoDia2.Text
        Dim MesB As String = textoMes2.Text
        Dim AnoB As String = textoAno2.Text

        Dim DataFim As String
        Dim DataInicio As String

        Dim detalheVendas As FBalanceteDeVerif

        ' CDate parses the joined text under the current culture; an impossible date such as 31-02
        ' is told as invalid and no report opens. The Date is then stored back as a String in that
        ' culture's short date format.
        Try
            DataInicio = CDate(Dia & "-" & Mes & "-" & Ano)

            ' For one day, the second set of boxes is ignored and the end date equals the start
            ' date. For example, 5-3-2024 fills both footers with the same date.
            If comboTempo.Text = "Hoje" Or comboTempo.Text = "Dia" Then
                DataFim = DataInicio
            Else
                DataFim = CDate(DiaB & "-" & MesB & "-" & AnoB)
            End If
        Catch ex As InvalidCastException
            MsgBox("Data inválida.")
            Exit Sub
        End Try

        detalheVendas = New FBalanceteDeVerif

        detalheVendas.rodapeDataInicio.Text = DataInicio
        detalheVendas.rodapeDataFim.Text = DataFim

        ' ShowDialog blocks until the report closes. A form shown this way is not disposed when it
        ' closes, hence the Dispose call after it.
        detalheVendas.ShowDialog()
        detalheVendas.Dispose()
    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        comboTempo.Text = "Hoje"
        textoDia1.Text = Now().Day
        textoMes1.Text = Now().Month
        textoAno1.Text = Now().Year
        textoDia2.Text = Now().Day
        textoMes2.Text = Now().Month
        textoAno2.Text = Now().Year
        ' When the index actually changes, setting it raises SelectedIndexChanged, so that handler
        ' sets which boxes are enabled.
        comboTempo.SelectedIndex = 0
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub F02PreRelatBalancete2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        INICIALIZAR_E_PREPARAR_AS_DATAS()
    End Sub
End Class
