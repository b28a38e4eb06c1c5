Imports Lanrobex
Imports Torvalor.Soldevan
Imports Torvalor.UniversalForms
Public Class fz02MenuRelatAdminEXPO
    Sub New()

        ' Esta chamada é solicitada pelo designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Built once with the form from the shared connection string; only LISTAR_ANOS_ECONOMICOS uses
    ''' it.
    ''' </summary>
    Dim aa As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Public Sub LISTAR_ANOS_ECONOMICOS() 'O PRINCIPAL OBJECTIVO DESTE PROCEDIMENTO É CARREGAR OS ANOS ECONOMICOS LISTADOS NO SISTEMA NOS RESPECTIVOS COMBOBOX ONDE ME USARAM OS CLIENTES PODEM DEFINIR QUUAL O ANO ECONOMICO QUE PRETENDEM DEFINIR EM CADA FACTURA
        Dim li As New List(Of AnoEconomico)
        li = aa.LISTAR_anos_economicos
        ' Clearing both combos first keeps repeated calls from duplicating years; both lists
        ' receive the same years in the same order.
        textoAno1.Items.Clear()
        textoAno2.Items.Clear()
        For Each opa As AnoEconomico In li
            textoAno1.Items.Add(opa.AnoEc)
            textoAno2.Items.Add(opa.AnoEc)
        Next

    End Sub
    ''' <summary>
    ''' Built with the form; it supplies the seller names listed in comboNomes.
    ''' </summary>
    Dim dd As New UsuarioExposicao(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Sub Carrega_Lista_de_Usuario()
        'CARREGA A LISTA DOS Vendedores.. NÃO ME TOMEM COMO   VENDEDORES
        Dim AAA As String = "VD"

        ' AAA starts as "VD", so an unrecognised activity only shows the warning and still loads
        ' the VD names.
        Select Case UCase(rodapeActividade.Text)
            Case "VD", "VENDA", "VENDAS"
                AAA = "VD"
            Case "PS", "SERVICO", "SERVIÇO"
                AAA = "PS"
            Case Else
                MessageBox.Show("Não seleccionou a actividade coreecta: VD ou PS")
        End Select

        Dim U As String
        comboNomes.Items.Clear()
        comboNomes.Items.Add("Todos")
        For Each U In dd.LISTAR_NOMES_DE_USUARIOS_ATENDENTES_DE_VENDAS1(AAA, "N")
            comboNomes.Items.Add(U)
        Next

        comboNomes.SelectedIndex = 0
    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        comboTempo.Text = "Hoje"
        textoDia1.Text = Now.Day
        textoMes1.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        textoMes2.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        textoAno1.Text = Now.Year
        comboTempo.SelectedIndex = 0
        ' The names load after the dates, so the list reflects rodapeActividade as it stands when
        ' the form opens.
        Carrega_Lista_de_Usuario()

    End Sub

    ''' <summary>
    ''' Nothing opens while rodapeTipo reads "Vazio". Model "03" reports on every user and ignores
    ''' comboNomes; the other models pass the chosen seller along.
    ''' </summary>
    Private Sub CONTINUAR_PARA_PREVISUALIZAR()
        If rodapeTipo.Text <> "Vazio" Then
            Dim dia1, mes1, ano1, dia2, mes2, ano2 As String
            dia1 = textoDia1.Text
            mes1 = BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes1.Text)
            ano1 = textoAno1.Text

            dia2 = textoDia2.Text
            mes2 = BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes2.Text)
            ano2 = textoAno2.Text


            Dim O As New FrtVendaAdminVertical
            Dim DataInicial, DataFinal, DataFinal2 As String
            Try
                ' For example, picking "Um Dia" makes the handler rewrite the text to "Dia", and
                ' UCase gives "DIA", which takes the single-day case. "Intervalo" falls to Case
                ' Else and reads both dates. "Hoje" uses the current date and ignores the fields.
                Select Case UCase(comboTempo.Text)
                    Case "HOJE", "Dia"
                        ' The Date is stored in a String, so the report form receives it as text
                        ' formatted in the current culture.
                        DataInicial = Now.Date.Date
                        DataFinal2 = DataInicial
                    Case "UM DIA", "DIÁRIO", "DIA"
                        ' CDate reads the day-month-year string using the current culture; an
                        ' impossible date such as 31 FEVEREIRO is told and no report opens.
                        DataInicial = CDate(dia1 & "-" & mes1 & "-" & ano1)
                        DataFinal2 = DataInicial
                    Case Else
                        DataInicial = CDate(dia1 & "-" & mes1 & "-" & ano1)
                        DataFinal2 = CDate(dia2 & "-" & mes2 & "-" & ano2)
                End Select
            Catch ex As InvalidCastException
                MessageBox.Show("Data inválida.")
                Exit Sub
            End Try


            If rodapeTipo.Text = "03" Then
                Dim OV As New FrtVendaAdminVertical
                OV.rodapeTipo.Text = "03"
                OV.rodapeInicio.Text = DataInicial
                OV.rodapeFim.Text = DataFinal2
                OV.rodapeUsername.Text = "Todos"
                OV.ShowDialog()
                OV.Dispose()

            Else
                O.rodapeTipo.Text = rodapeTipo.Text
                O.rodapeInicio.Text = DataInicial
                O.rodapeFim.Text = DataFinal2


                Select Case UCase(comboNomes.Text)
                    Case "TODOS"
                        O.rodapeUsername.Text = "Todos"
                    Case Else
                        ' Any other name is resolved through Utilizador from the full name to its
                        ' username.
                        O.rodapeUsername.Text = Utilizador.BUSCAR_USERNAME_NOME_POR_COMPLETO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, comboNomes.Text)
                End Select

                O.ShowDialog()

            End If
            ' O is disposed in both branches, including the "03" branch, where it was never shown.
            O.Dispose()

        Else
            MessageBox.Show("POR FAVOR SELECCIONE UM MODELO DE RELATÓRIO")


        End If
    End Sub

    Private Sub fz02MenuRelatAdminEXPO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holding the state labels is visible only while that test flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
    End Sub
    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Fires on load through the SelectedIndex assignment and on every user choice.
    ''' </summary>
    Private Sub comboTempo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTempo.SelectedIndexChanged
        If comboTempo.Text = "Hoje" Then
            textoDia1.Visible = False
            textoMes1.Visible = False
            textoAno1.Visible = False

            textoDia2.Visible = False
            textoMes2.Visible = False
            textoAno2.Visible = False

            legendaData1.Visible = False
            legendaData2.Visible = False

            ' Both dates are reset to today, so a PDF run on "Hoje" reads today's date from the
            ' hidden fields.
            comboTempo.Text = "Hoje"
            textoDia1.Text = Now.Day
            textoMes1.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            textoAno1.Text = Now.Year


            textoDia2.Text = Now.Day
            textoMes2.Text = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            textoAno2.Text = Now.Year


        ElseIf comboTempo.Text = "Um Dia" Then
            textoDia1.Visible = True
            textoMes1.Visible = True
            textoAno1.Visible = True

            textoDia2.Visible = False
            textoMes2.Visible = False
            textoAno2.Visible = False

            legendaData1.Visible = True
            legendaData2.Visible = False
            legendaData1.Text = "No dia:"
            ' The rewritten text "Dia" is the keyword that both the preview and the PDF handler
            ' test.
            comboTempo.Text = "Dia"

        ElseIf comboTempo.Text = "Um Intervalo" Then
            textoDia1.Visible = True
            textoMes1.Visible = True
            textoAno1.Visible = True

            textoDia2.Visible = True
            textoMes2.Visible = True
            textoAno2.Visible = True

            legendaData1.Visible = True
            legendaData2.Visible = True

            legendaData1.Text = "Desde o dia:"
            ' "Intervalo" matches no named case, so both routines also read the second date.
            comboTempo.Text = "Intervalo"
        End If
    End Sub


    ''' <summary>
    ''' Each radio button writes the model code that the preview passes to the report form as
    ''' rodapeTipo.
    ''' </summary>
    Private Sub radioInternoDetalhado_CheckedChanged(sender As Object, e As EventArgs) Handles radioInternoDetalhado.CheckedChanged
        rodapeTipo.Text = "Detalhado"
    End Sub

    Private Sub radioInternoResumido_CheckedChanged(sender As Object, e As EventArgs) Handles radioInternoResumido.CheckedChanged
        rodapeTipo.Text = "Sintetico"

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        rodapeTipo.Text = "03"
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CONTINUAR_PARA_PREVISUALIZAR()
    End Sub

    ''' <summary>
    ''' Unlike the preview, this handler does not check rodapeTipo, and it always parses the first
    ''' date from the fields, even on "Hoje".
    ''' </summary>
    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click

        'RELATÓRIO PDF VENDAS

        Dim dia1, mes1, ano1, dia2, mes2, ano2 As String
        dia1 = textoDia1.Text
        mes1 = BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes1.Text)
        ano1 = textoAno1.Text

        dia2 = textoDia2.Text
        mes2 = BUSCAR_NUMERO_APARTIR_DO_NOME(textoMes2.Text)
        ano2 = textoAno2.Text

        Dim DataInicial, DataFinal As String

        Dim O As New FrtVendaAdminVertical
        Try
            DataInicial = CDate(dia1 & "-" & mes1 & "-" & ano1)

            ' The comparison is case-sensitive: "Hoje" and "Dia" give a single day, and any other
            ' text gives a range ending at the second date.
            If comboTempo.Text = "Hoje" Or comboTempo.Text = "Dia" Then
                DataFinal = DataInicial
            Else
                DataFinal = CDate(dia2 & "-" & mes2 & "-" & ano2)
            End If
        Catch ex As InvalidCastException
            MessageBox.Show("Data inválida.")
            Exit Sub
        End Try

        'FAZENDO FUNCIONAR TODOS OS CENAR1IOS PREPARADOS
        Dim DD As String = Application.StartupPath
        ' The output folder defaults to the application's startup folder; cancelling the browser
        ' keeps that folder.
        If CheckBox1.Checked Then
            Dim D As New FolderBrowserDialog
            If D.ShowDialog() = DialogResult.OK Then
                DD = D.SelectedPath
            End If
        End If

        Dim ZXZ As New FacturasPDFResumosAGT
        ' The dates held as text are converted back with CDate in the current culture. True is
        ' passed as a fixed argument, and the last argument comes from selectorMostrarIvamento.
        ZXZ.GERAR_RELATORIO(CDate(DataInicial), CDate(DataFinal), True, DD, selectorMostrarIvamento.Checked)

    End Sub

    Private Sub BunifuThinButton22_Click(sender As Object, e As EventArgs) Handles BunifuThinButton22.Click
        'RELATÓRIO SOBRE O LUCRO
        Dim O As New F02RelatVendaLucro24
        ' Opens the profit report modally; this form waits until that report is closed.
        O.ShowDialog()
    End Sub
End Class
