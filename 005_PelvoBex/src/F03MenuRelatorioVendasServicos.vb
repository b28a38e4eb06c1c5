''' <summary>
''' Lets the user choose a period and a report type for a sales and services report, then opens that
''' report as a modal dialog. On load, INICIALIZAR_E_PREPARAR_AS_DATAS fills both date sets with
''' today's date. comboTempo_SelectedIndexChanged enables or locks the date boxes for the chosen
''' period and rewrites the combo text. Button1_Click reads that rewritten text and the boxes to
''' build the start and end dates, and passes them with the report type to the report form's footer
''' labels.
''' </summary>
Public Class F03MenuRelatorioVendasServicos

    Private Sub comboTempo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTempo.SelectedIndexChanged

        ' The text is compared after a selection, so the handler also replaces "Um Dia" and "Um
        ' Intervalo" with the shorter words that Button1_Click tests.
        If comboTempo.Text = "Hoje" Then
            'PREPARAR PARA NAO PERMITIR A LEITURA
            textoDia1.Enabled = False
            textoMes1.Enabled = False
            textoAno1.Enabled = False
            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False
            comboTempo.Text = "Hoje"
            textoDia1.Text = Now.Day
            textoMes1.Text = Now.Month
            textoAno1.Text = Now.Year
            textoDia2.Text = Now.Day
            textoMes2.Text = Now.Month
            textoAno2.Text = Now.Year
        ElseIf comboTempo.Text = "Um Dia" Then
            'APENAS O PRIMEIRO SET DE DATAS PODE SER PREENCHIDO; ESCREVER 'DIA'
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True
            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False
            ' Button1_Click treats "Dia" like "Hoje" and copies the start date to the end date, so
            ' the locked second set is never parsed.
            comboTempo.Text = "Dia"
        ElseIf comboTempo.Text = "Um Intervalo" Then
            'AS DUAS DATAS PODEM SER PREENCHIDAS; ESCREVER 'INTERVALO'
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True
            textoDia2.Enabled = True
            textoMes2.Enabled = True
            textoAno2.Enabled = True
            comboTempo.Text = "Intervalo"
        End If
    End Sub

    Private Sub selectorTipo_CheckedChanged(sender As Object, e As EventArgs) Handles selectorTipo.CheckedChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim inicioDia As String = textoDia1.Text
        Dim inicioMes As String = textoMes1.Text
        Dim inicioAno As String = textoAno1.Text

        Dim fimDia As String = textoDia2.Text
        Dim fimMes As String = textoMes2.Text
        Dim fimAno As String = textoAno2.Text

        ' The parts are joined as day-month-year, e.g. "5-3-2016", and parsed by CDate with the
        ' current culture. Text that is not a date makes CDate throw; the user is told and no
        ' report form is created.
        Dim inicio_Data As String = Nothing
        Dim fim_Data As String = Nothing

        Try
            inicio_Data = CDate(inicioDia + "-" + inicioMes + "-" + inicioAno)

            ' Any other text, such as "Intervalo", parses the second date too. Neither date is
            ' checked against the other, so an end before the start passes through.
            If comboTempo.Text = "Hoje" Or comboTempo.Text = "Dia" Then
                fim_Data = inicio_Data
            Else
                fim_Data = CDate(fimDia + "-" + fimMes + "-" + fimAno)
            End If
        Catch ex As InvalidCastException
            MessageBox.Show("Data inválida.")
            Exit Sub
        End Try

        Dim frm As New F03RelatorioIndividualVendaServico

        frm.rodapeInicio.Text = inicio_Data
        frm.rodapeFim.Text = fim_Data

        If selectorTipo.Checked = True Then
            frm.rodapeTipoRelatorio.Text = "Detalhado"
        Else
            frm.rodapeTipoRelatorio.Text = "Sintetico"
        End If

        ' ShowDialog does not dispose the form when it closes, so it is disposed explicitly here.
        frm.ShowDialog()
        frm.Dispose()


    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()

        comboTempo.Text = "Hoje"
        textoDia1.Text = Now.Day
        textoMes1.Text = Now.Month
        textoAno1.Text = Now.Year
        textoDia2.Text = Now.Day
        textoMes2.Text = Now.Month
        textoAno2.Text = Now.Year
        ' When this changes the index, it raises comboTempo_SelectedIndexChanged, which sets which
        ' date boxes are enabled.
        comboTempo.SelectedIndex = 0

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        Me.Close()
    End Sub

    Private Sub F03MenuRelatorioVendasServicos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        INICIALIZAR_E_PREPARAR_AS_DATAS()

    End Sub
End Class
