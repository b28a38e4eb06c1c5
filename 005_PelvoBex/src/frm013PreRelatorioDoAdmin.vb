' Collects the settings for the admin report (a date or date range, a report model, a proforma
' flag and a user name) and opens the report form with them. On load, the date pickers are set to
' today and the year lists are filled from the economic-year records. The period combo decides
' which date fields can be edited. Radio buttons and the proforma checkbox write their choice into
' hidden footer labels. The preview button reads those labels and the date fields and copies them
' into a new report form, which it shows modally.
Imports Lanrobex
Public Class frm013PreRelatorioDoAdmin


    Private ss As New UsuarioExposicao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ddd As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Fills both year combos with the same list of economic years. They are cleared first, so
    ''' calling this again does not add the years twice.
    ''' </summary>
    Public Sub LISTAR_ANOS_ECONOMICOS()
        Dim lista_de_anos_econimicos As New List(Of AnoEconomico)
        lista_de_anos_econimicos = ddd.LISTAR_anos_economicos()
        textoAno1.Items.Clear()
        textoAno2.Items.Clear()
        For Each x As AnoEconomico In lista_de_anos_econimicos
            textoAno1.Items.Add(x.AnoEc)
            textoAno2.Items.Add(x.AnoEc)
        Next
    End Sub
    Public Sub Carrega_Lista_de_Usuario()

    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' The month boxes hold month names, not numbers. They are turned back into numbers only
        ' when the report opens.
        Me.comboTempo.Text = "Hoje"


        Me.textoDia1.Text = Now.Day
        Me.textoMes1.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        Me.textoMes2.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        Me.textoAno1.Text = Now.Year

        ' Setting the index can raise comboTempo_SelectedIndexChanged, which then sets which date
        ' fields are enabled and rewrites the combo text.
        Me.comboTempo.SelectedIndex = 0
        Carrega_Lista_de_Usuario()
        LISTAR_ANOS_ECONOMICOS()

    End Sub


    Private Sub CONTINUAR_PARA_PREVISUALIZAR()
        ' "Vazio" in the footer label means no report model has been picked yet. Only the three
        ' radio handlers below change it.
        If rodapeTipo.Text <> "Vazio" Then


            Dim dia1 As String = textoDia1.Text
            ' The month name becomes a number so CDate can read it. For example, day 5 and month 3
            ' are joined as "5-3-" followed by the year.
            Dim mes1 As String = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes1.Text)
            Dim ano1 As String = textoAno1.Text
            Dim dia2 As String = textoDia2.Text
            Dim mes2 As String = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes2.Text)
            Dim ano2 As String = textoAno2.Text

            ' CDate parses the joined day-month-year string with the current culture, and the
            ' result is stored back as culture-formatted text. A day the month lacks, such as
            ' 31 FEVEREIRO, is told and no report opens.
            Dim DATA_INICIO As String
            Dim DATA_FINAL As String
            Try
                DATA_INICIO = CDate(dia1 & "-" & mes1 & "-" & ano1)
                ' The selection handler rewrites "Um Dia" to "Dia", so both single-day modes reuse
                ' the start date as the end date and ignore the second set of fields.
                If comboTempo.Text = "Hoje" Or comboTempo.Text = "Dia" Then
                    DATA_FINAL = DATA_INICIO


                Else
                    DATA_FINAL = CDate(dia2 & "-" & mes2 & "-" & ano2)


                End If
            Catch ex As InvalidCastException
                MessageBox.Show("Data inválida.")
                Exit Sub
            End Try

            Dim form = New frm013RelatorioDoAdmin()
            form.rodapeEhProforma.Text = rodapeEhProforma.Text


            form.rodapeTipo.Text = rodapeTipo.Text
            form.rodapeInicio.Text = DATA_INICIO
            form.rodapeFim.Text = DATA_FINAL

            If comboNomes.Text <> "Todos" Then


                form.rodapeUsername.Text = comboNomes.Text


            Else


                form.rodapeUsername.Text = "Todos"

            End If
            form.ShowDialog()

        Else
            MessageBox.Show("POR FAVOR SELECCIONE UM MODELO DE RELATÓRIO")
        End If


    End Sub

    Private Sub frm013PreRelatorioDoAdmin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer labels that carry the settings are shown only when the test flag is on.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()

    End Sub

    Private Sub comboTempo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTempo.SelectedIndexChanged

        If comboTempo.Text = "Hoje" Then
            textoDia1.Enabled = False
            textoMes1.Enabled = False
            textoAno1.Enabled = False

            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False

            ' The option labels "Um Dia" and "Um Intervalo" are replaced by "Dia" and "Intervalo".
            ' CONTINUAR_PARA_PREVISUALIZAR compares against these shorter values.
            Me.comboTempo.Text = "Hoje"

            textoDia1.Text = Now.Day
            textoMes1.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            textoAno1.Text = Now.Year

            textoDia2.Text = Now.Day
            textoMes2.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            textoAno2.Text = Now.Year

        ElseIf comboTempo.Text = "Um Dia" Then
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True

            textoDia2.Enabled = False
            textoMes2.Enabled = False
            textoAno2.Enabled = False
            Me.comboTempo.Text = "Dia"

        ElseIf comboTempo.Text = "Um Intervalo" Then
            textoDia1.Enabled = True
            textoMes1.Enabled = True
            textoAno1.Enabled = True

            textoDia2.Enabled = True
            textoMes2.Enabled = True
            textoAno2.Enabled = True


            Me.comboTempo.Text = "Intervalo"

        End If
    End Sub

    Private Sub radioInternoDetalhado_CheckedChanged(sender As Object, e As EventArgs) Handles radioInternoDetalhado.CheckedChanged
        rodapeTipo.Text = "Detalhado"

    End Sub

    Private Sub radioInternoResumido_CheckedChanged(sender As Object, e As EventArgs) Handles radioInternoResumido.CheckedChanged
        rodapeTipo.Text = "Sintetico"

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        rodapeTipo.Text = "DetalhadoAGT"

    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CONTINUAR_PARA_PREVISUALIZAR()

    End Sub


    Private Sub botaoGerirBancos_Click(sender As Object, e As EventArgs) Handles botaoGerirBancos.Click
        Me.Close()

    End Sub


    Private Sub selectorProforma_CheckedChanged(sender As Object, e As EventArgs) Handles selectorProforma.CheckedChanged

        ' Stored as the text "True" or "False". It is copied to the report form unchanged.
        rodapeEhProforma.Text = selectorProforma.Checked.ToString

    End Sub
End Class
