' Runs the human-resources area of the application from one window. On load it sets up the
' session, opens the connection and makes sure a general cash journal exists for today; it then
' shows the candidate screen. After that, some buttons replace the single screen held in
' contentorSala, and others open modal dialogs with their footer fields filled in first. A third
' group builds Lanrobex objects from dalbenia.String_de_Conexao to record, query or close an
' employee's intervals and entries in the time book, and reports each result in a MessageBox. Most
' of those calls read the employee code from textoIdFuncionario and the book page from
' textoPaginaLivro.
Imports System.Data.SqlClient
Imports PelvoBex.LIGACOES_LOCAL
Public Class F000021_RECURSOS_HUMANOS

#Region "INICIAR EMPRESA ACTUAL"
    ''' <summary>
    ''' Order matters here. EU2.Cria must run before the journal is added, because the journal takes
    ''' EU2.USER_NAME as its author. Iniciando.Carregar_Valores loads its values from
    ''' SucessoKkkkkk.PalavraPasse before any check against the database is made.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Dim FINANCAS As New Lanrobex.Diario(dalbenia.String_de_Conexao)

        'Criando o user logado 
        EU2.Cria(textoUsername.Text)

        'Iniciando os valores  
        Iniciando.Carregar_Valores(SucessoKkkkkk.PalavraPasse)

        ' Now().Date already removes the time of day, so the second .Date changes nothing. hoje
        ' and agora both hold today's date at midnight.
        Dim hoje As Date = Now().Date.Date
        ' virtual is always True in this method. Every journal this form creates is therefore
        ' added with that flag set.
        Dim virtual As Boolean = True
        Dim agora As Date = Now().Date


        'CRIAR DIARIO CAIXA GERAL "SE NAO EXISTIR"

        If Not FINANCAS.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(agora) Then
            FINANCAS.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now().Date.Date, virtual, EU2.USER_NAME)
        End If

    End Sub

#End Region


    ''' <summary>
    ''' ShowDialog blocks this form until the programmer menu is closed. Each click builds a new
    ''' instance of that menu.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim CASA As New frmMenuSoProgramador
        CASA.ShowDialog()
    End Sub
    ''' <summary>
    ''' Load order matters here. INICIALIZAR runs first, then the connection setup, and only then
    ''' INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL, which builds its Diario from
    ''' dalbenia.String_de_Conexao. Calling it before the setup call would use whatever that value
    ''' held at that point. The candidate screen is added to contentorSala last, so it is the screen
    ''' shown when the form opens.
    ''' </summary>
    Private Sub F000021_RECURSOS_HUMANOS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        INICIALIZAR()

        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ' This line runs after INICIALIZAR_A_CONEXAO21, so the footer shows whatever path dalbenia
        ' holds once the connection has been set up.
        rodapeServidorDeRegisto.Text = dalbenia.Caminho_Completo_do_Banco_de_registos
        IR_PARA_CANDIDATOS()
    End Sub

    ''' <summary>
    ''' Opens the sales report with the same date as both start and end, so the range covers a
    ''' single day. The user footer is set to "0".
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()
        Dim HOJE As Date = Now().Date.Date
        ' CStr on a Date uses the current culture's date format. The report therefore receives the
        ' date text in whatever form the machine's regional settings produce.
        Dim HOJEe = CStr(HOJE)
        Dim AGOAR = CStr(HOJE)
        Dim TELA_RESULTADO As New FrtVendaAdminVertical
        TELA_RESULTADO.rodapeInicio.Text = AGOAR
        TELA_RESULTADO.rodapeFim.Text = HOJEe
        TELA_RESULTADO.rodapeUsername.Text = "0"
        ' rodapeTipo is assigned three times in a row. Only the last value, "ExternoGeralA", is in
        ' the field when the dialog opens.
        TELA_RESULTADO.rodapeTipo.Text = "ExternoDia"
        TELA_RESULTADO.rodapeTipo.Text = "ExternoMes"
        TELA_RESULTADO.rodapeTipo.Text = "ExternoGeralA"
        TELA_RESULTADO.ShowDialog()


    End Sub


    ''' <summary>
    ''' Shows the FzConfigSIGENATICAS screen in contentorSala in place of whatever screen was there
    ''' before.
    ''' </summary>
    Private Sub IR_PARA_VARIAVEIS_DO_PROGRAMADOR()
        Dim MENU_RECURSOS_HUMANOS As New FzConfigSIGENATICAS
        ' Dock is set before the control is added, so the screen fills the container from the
        ' moment it appears.
        MENU_RECURSOS_HUMANOS.Dock = DockStyle.Fill
        ' contentorSala holds one screen at a time. The previous screen is detached and disposed
        ' before the new one is added and docked to fill the top area.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(MENU_RECURSOS_HUMANOS)
    End Sub
    ''' <summary>
    ''' Shows Fz01SalarioProcessa30 in contentorSala. It follows the same steps as the other
    ''' IR_PARA_ methods: build the screen, dock it to fill, clear the container, then add.
    ''' </summary>
    Private Sub IR_PARA_Livros()
        Dim NAVEGADOR As New Fz01SalarioProcessa30
        NAVEGADOR.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(NAVEGADOR)
    End Sub

    ''' <summary>
    ''' Shows Fz01LivroDePontos in contentorSala. Both Button13 and Button28 lead here, so either
    ''' one gives the same screen.
    ''' </summary>
    Private Sub IR_PARA_LIVRO_DE_PONTOS()
        Dim NAVEGADOR As New Fz01LivroDePontos
        NAVEGADOR.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(NAVEGADOR)
    End Sub
    ''' <summary>
    ''' Shows FzMenuFuncionarios2 in contentorSala. Button9 reaches this method.
    ''' </summary>
    Private Sub IR_PARA_funcionarios()
        Dim MENU_FUNCIONARIO As New FzMenuFuncionarios2
        MENU_FUNCIONARIO.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(MENU_FUNCIONARIO)
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' The RH menu is opened as a dialog from this form. Its back buttons and their separator
        ' are hidden, and its exit button and separator are shown, so that dialog can only be left
        ' through exit.
        Dim SALA_GERENCIAL As New frmMenuSoRH
        SALA_GERENCIAL.botaoVoltarA.Visible = False
        SALA_GERENCIAL.botaoVoltarB.Visible = False
        SALA_GERENCIAL.botaoVoltarBSeparador.Visible = False
        SALA_GERENCIAL.botaoSairB.Visible = True
        SALA_GERENCIAL.botaoSairBSeparador.Visible = True

        SALA_GERENCIAL.ShowDialog()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim SALA_GERENCIAL_ As New frmMenuIntegrado3
        SALA_GERENCIAL_.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim TOPICOS As New Frm02MenuDocumentosRH
        TOPICOS.ShowDialog()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        IR_PARA_LIVRO_DE_PONTOS()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        IR_PARA_Livros()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Footers are how this form passes input to the dialogs it opens. Here the processing code
        ' is the literal "Novo" rather than the code of an existing processing run.
        Dim PAI As New FrmSalarioProcessa30
        PAI.rodapeCodigoProcessamento.Text = "Novo"
        PAI.ShowDialog()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim PAI As New FrmRegistoIRT
        PAI.ShowDialog()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

        Dim categoria4 As New Frm02Categoria04
        categoria4.ShowDialog()

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim FRM22 As New FrmFuncionarioFuncao
        ' The function code is preset to "Novo" before the dialog opens, in the same way as the
        ' other "Novo" footers in this form.
        FRM22.rodapeCodigoFuncao.Text = "Novo"
        FRM22.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim foprm As New FrmMenuSubssidios22
        foprm.ShowDialog()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Dim foprm As New FrmMenuDeslocacoes22
        foprm.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        IR_PARA_funcionarios()
    End Sub

    ''' <summary>
    ''' Opens the calculation form for the fixed employee "F04" and the current year and month. CStr
    ''' on the Integer month gives no leading zero, so March becomes "3", not "03".
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim teste_dos_calculos As New F_Teste_dos_calculos
        teste_dos_calculos.rodapeCodigoFuncionario.Text = "F04"
        teste_dos_calculos.rodapeAno.Text = CStr(Now.Year)
        teste_dos_calculos.rodapeMes.Text = CStr(Now.Month)
        teste_dos_calculos.ShowDialog()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        ' Opens Frm02Funcionario with the employee code set to "Novo".
        Dim teste_dos_calculos As New Frm02Funcionario
        teste_dos_calculos.rodapeCodigoFuncionario.Text = "Novo"
        teste_dos_calculos.ShowDialog()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        IR_PARA_LIVRO_DE_PONTOS()
    End Sub

    ''' <summary>
    ''' Shows Fz01ConfiguracoesRH in contentorSala. Button29 reaches this method.
    ''' </summary>
    Private Sub IR_PARA_RECURSOS_HUMANOS()
        Dim MENU_RECURSOS_HUMANOS As New Fz01ConfiguracoesRH
        MENU_RECURSOS_HUMANOS.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(MENU_RECURSOS_HUMANOS)
    End Sub

    ''' <summary>
    ''' Shows Fz01MenuCandidato in contentorSala. This is the screen the form shows on load, and
    ''' Button31 returns to it.
    ''' </summary>
    Private Sub IR_PARA_CANDIDATOS()
        Dim MENU_RECURSOS_HUMANOS As New Fz01MenuCandidato
        MENU_RECURSOS_HUMANOS.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(MENU_RECURSOS_HUMANOS)
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click

        IR_PARA_RECURSOS_HUMANOS()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' Opens F02Candidatos with the employee code footer set to "Novo".
        Dim CANDIDATO As New F02Candidatos
        CANDIDATO.rodapeCodigoFuncionario.Text = "Novo"
        CANDIDATO.ShowDialog()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        IR_PARA_CANDIDATOS()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Opens the monthly attendance sheet with document "3", model "01" and employee "01".
        ' Button34 opens the same sheet and differs only in using employee "F04".
        Dim MAPAS As New FrmPresencasMensais
        MAPAS.rodapeDocumento.Text = "3"
        MAPAS.comboModelos.Text = "01"
        MAPAS.rodapeCodigoFuncionarioActual.Text = "01"
        MAPAS.ShowDialog()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim TELA As New F02JustificacaoDeFaltas2
        TELA.rodapeCodigoFuncionario.Text = "Todos"
        TELA.rodapeMes.Text = CStr(Now().Month)
        TELA.rodapeAno.Text = CStr(Now().Year)
        TELA.textoPeriodo.Text = "-----"
        TELA.ShowDialog()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim TELA_RESULTADO As New FrmCategoriaIntervalo
        TELA_RESULTADO.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim TELA_RESULTADO As New FrmIntervalosDiarios002
        TELA_RESULTADO.rodapeCodigoFuncao.Text = "F04"
        ' CStr(Now().Date) gives today's date at midnight as culture-formatted text. For the fixed
        ' function "F04", the dialog receives only the date part.
        TELA_RESULTADO.rodapeData.Text = CStr(Now().Date)
        TELA_RESULTADO.ShowDialog()
    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The flag read from NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica is passed on as the
        ' overtime argument. It is read once per click.
        Dim TEMCONFIGURAOINTERVALO As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica

        Dim INTERVALOSDOFUNCIONARIO22 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        'tenho que buscar algumas informacoes manualmetne porque o form e apenas um form de testes
        'este botão abre no form e cria alguns intervalos para poder-te trabalhar

        Dim DATA_DO_INTERVALO As Date = Now().Date

        Dim PAUSA_FORA_DO_TURNO As Boolean = False


        Dim DATA_HORA_EXACTA As Date = Now().Date
        ' Unlike the Now().Date values above it, Date.Now keeps the time of day. This is the only
        ' timestamp sent, and it goes as culture-formatted text.
        Dim HORA_DATA_EXACTA As Date = Date.Now

        Dim TIPO_DE_INTERVALO As String
        Dim codigo_user As String = "F04"
        ' The page text from textoPaginaLivro is passed twice, as the third and the fifth
        ' arguments. The employee code here is the fixed "F04", not the text box.
        Dim pagina_live As String = textoPaginaLivro.Text
        TIPO_DE_INTERVALO = "CINT01"

        Dim COMENTARIO As String = "Sem comentário"

        'Aqui vai adicionar os intervalos
        Dim Assinatura1 As String = INTERVALOSDOFUNCIONARIO22.ADICIONAR_INTERVALO(TIPO_DE_INTERVALO,
                                                                                   codigo_user,
                                                                                   pagina_live,
                                                                                   COMENTARIO,
                                                                                   pagina_live,
                                                                                   CStr(HORA_DATA_EXACTA),
                                                                                   TEMCONFIGURAOINTERVALO,
                                                                                   False)


        ' Success is judged only by the length of the returned string. An empty or one-character
        ' result is reported as a failure, and anything longer is reported as saved.
        If Assinatura1.Length > 1 Then
            MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If



    End Sub

    ''' <summary>
    ''' Does the same as Button6, except that the employee code comes from textoIdFuncionario. An
    ''' empty text box is passed on as an empty code.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim TEMCONFIGURAOINTERVALO As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica
        Dim INTERVALOSDOFUNCIONARIO22 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        'tenho que buscar algumas informacoes manualmetne porque o form e apenas um form de testes
        'este botão abre no form e cria alguns intervalos para poder-te trabalhar

        Dim DATA_DO_INTERVALO As Date = Now().Date

        Dim PAUSA_FORA_DO_TURNO As Boolean = False


        Dim DATA_HORA_EXACTA As Date = Now().Date
        Dim HORA_DATA_EXACTA As Date = Date.Now

        Dim TIPO_DE_INTERVALO As String
        ' Only this line differs from Button6. The rest of the arguments, the type "CINT01" and
        ' the length test on the result are the same.
        Dim codigo_user As String = textoIdFuncionario.Text
        Dim pagina_live As String = textoPaginaLivro.Text
        TIPO_DE_INTERVALO = "CINT01"

        Dim COMENTARIO As String = "Sem comentário"

        'Aqui vai adicionar os intervalos
        Dim Assinatura1 As String = INTERVALOSDOFUNCIONARIO22.ADICIONAR_INTERVALO(TIPO_DE_INTERVALO,
                                                                                   codigo_user,
                                                                                   pagina_live,
                                                                                   COMENTARIO,
                                                                                   pagina_live,
                                                                                   CStr(HORA_DATA_EXACTA),
                                                                                   TEMCONFIGURAOINTERVALO,
                                                                                   False)


        If Assinatura1.Length > 1 Then
            MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    ''' <summary>
    ''' Asks whether the employee in textoIdFuncionario has an interval still open for today's date.
    ''' The answer is shown as two different messages, one for open and one for not open.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim INTERVALOSDOFUNCIONARIO22 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        'ESTE DEVE RETORNAR TRUE E FALSE SE EXISTE OU IEXISTE 

        Dim DATA_HORA_EXACTA As Date = Now().Date

        Dim codigo_user As String = textoIdFuncionario.Text
        Dim TIPO_DE_INTERVALO = "CINT01"
        Dim COMENTARIO As String = "Sem comentário"
        ' The date passed here is today at midnight. Which open intervals match that date is
        ' decided by EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA.
        Dim EXISTE_ABERTO As Boolean = INTERVALOSDOFUNCIONARIO22.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA(codigo_user, DATA_HORA_EXACTA)

        If EXISTE_ABERTO = True Then

            MessageBox.Show("Existe um intervalo aberto", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The "no open interval" outcome is shown with the error icon, even though it is an
            ' answer and not a failed call.
            MessageBox.Show("Não existe intervalo aberto", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Closes an open interval for the fixed employee "INFU07" at the current time, with a fixed
    ''' comment. It uses the same overtime flag as the add buttons.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        Dim TIPOD_INTERVALO As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica


        Dim INTERVALOSDOFUNCIONARIO22 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        'tenho que buscar algumas informacoes manualmetne porque o form e apenas um form de testes


        Dim PERGUNTAR_HORA As Date = Date.Now

        Dim CODIGOFUNCIONARIO_ As String = "INFU07"

        Dim COMENTARIO As String = "Teste de finalização"

        'Vou fechar porque ja existe um intervalo aberto

        Dim respostas_encerramento_so_funcionario As String = CStr(INTERVALOSDOFUNCIONARIO22.TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(CODIGOFUNCIONARIO_,
                                                                                       PERGUNTAR_HORA,
                                                                                       COMENTARIO,
                                                                                       TIPOD_INTERVALO))


        If respostas_encerramento_so_funcionario.Length > 1 Then

            MessageBox.Show("INTERVALO ENCERRADO!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If




    End Sub

    ''' <summary>
    ''' Shows the raw text returned for the open interval of the employee in textoIdFuncionario on
    ''' today's date, without checking whether it is empty.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        'ESTE DEVE RETORNAR CASO EXISTA O INTERVALO ABERTO 
        Dim CODIGO_DO_ASSINANTE As String = textoIdFuncionario.Text
        Dim TIPO_DE_INTERVALO = "CINT01"
        Dim DATA_HOJE As Date = Now().Date
        Dim BUSCAR_CODIGO_DE_INTERVALO_QUE_ESTA_ABERTO As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)
        Dim RESPOSTA As String = BUSCAR_CODIGO_DE_INTERVALO_QUE_ESTA_ABERTO.BUSCAR_CODIGO_DO_INTERVALO_ABERTO(CODIGO_DO_ASSINANTE, DATA_HOJE)
        MessageBox.Show(RESPOSTA)

    End Sub

    ''' <summary>
    ''' Shows the daily working hours for the employee in textoIdFuncionario. The call receives only
    ''' the employee code, and the result is kept as an Integer.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

        Dim AGORA As Date = Now().Date
        Dim O_FUNCIONARIO As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)

        Dim DATA_DO_INTERVALO As Date = Now().Date

        Dim codigo_user As String = textoIdFuncionario.Text
        Dim pagina_live As String = textoPaginaLivro.Text
        Dim TIPO_DE_INTERVALO = "CINT01"

        Dim COMENTARIO As String = "Sem comentário"

        ' The returned total is shown as-is after CStr, for example "Total horas: 8". Its unit and
        ' rounding come from BUSCAR_HORAS_DE_TRABALHO_DIARIO_DESTE_FUNCIONARIO.
        Dim somatorio_de_horas_Trabalho As Integer = O_FUNCIONARIO.BUSCAR_HORAS_DE_TRABALHO_DIARIO_DESTE_FUNCIONARIO(codigo_user)
        MessageBox.Show("Total horas: " & CStr(somatorio_de_horas_Trabalho), "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Signs the exit of the employee in textoIdFuncionario in the time book, on the fixed page
    ''' "2025/001". The current hour and minute are passed as separate integers in the ranges 0–23
    ''' and 0–59.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim FECHAR_O_LIVRO As New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim COMENTARIO As String = "0"
        Dim Hcodigo_user As String = textoIdFuncionario.Text
        Dim hPagina As String = "2025/001"
        Dim hora As Integer = Now().Hour
        Dim Minuto As Integer = Now().Minute
        ' The overtime flag comes from the shared state. The outside-shift flag is always False
        ' for this button.
        Dim horaEXTRAAA As Boolean = NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica
        Dim Foradoturno As Boolean = False

        ' The result is a Boolean, so unlike the add buttons no string-length test is needed. True
        ' shows the confirmation and False shows the warning.
        Dim RESPOSTA As Boolean = FECHAR_O_LIVRO.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_FUNCIONARIO(Hcodigo_user, hPagina, hora, Minuto, COMENTARIO, horaEXTRAAA, Foradoturno)

        If RESPOSTA = True Then

            Dim MENSAGEM004 As String = "ASSINATURA CONFIRMADA!"
            MessageBox.Show(MENSAGEM004, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            Dim MENSAGEM00401 As String = "Não foi possível concluir a operação!"
            MessageBox.Show(MENSAGEM00401, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        ' Despite their names, HoraInicio holds the employee code from textoIdFuncionario and
        ' HoraFim holds the page code "001". Both are written to the day-sheet footers.
        Dim HoraInicio As String = textoIdFuncionario.Text
        Dim HoraFim As String = "001"
        Dim TelaResultado As New LivroDePontosJalnevanEP.FrtLivroDia
        TelaResultado.rodapeCodigoFuncionario.Text = HoraInicio
        TelaResultado.rodapeCodigoPagina.Text = HoraFim
        TelaResultado.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the calculation form for the employee in textoIdFuncionario and processing run "001"
    ''' with selectorprocessamento unchecked. Button33 opens the same form for "F04" with it
    ''' checked.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Dim HoraInicio As String = textoIdFuncionario.Text
        Dim HoraFim As String = "001"
        Dim TelaResultado As New F_Teste_dos_calculos
        TelaResultado.rodapeCodigoFuncionario.Text = HoraInicio
        TelaResultado.rodapeCodigoprocessamento.Text = HoraFim
        TelaResultado.selectorprocessamento.Checked = False
        TelaResultado.ShowDialog()
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click

        Dim HoraInicio As String = "F04"
        Dim HoraFim As String = "001"
        Dim TelaResultado As New F_Teste_dos_calculos
        TelaResultado.rodapeCodigoFuncionario.Text = HoraInicio
        TelaResultado.rodapeCodigoprocessamento.Text = HoraFim
        ' The checkbox is set before ShowDialog, so the form opens already in the checked mode.
        TelaResultado.selectorprocessamento.Checked = True
        TelaResultado.ShowDialog()
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Dim MAPAS As New FrmPresencasMensais
        MAPAS.rodapeDocumento.Text = "3"
        MAPAS.comboModelos.Text = "01"
        MAPAS.rodapeCodigoFuncionarioActual.Text = "F04"
        MAPAS.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens FrmCategoriaIntervalo, the same dialog that Button4 opens.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Dim TELA_RESULTADO As New FrmCategoriaIntervalo
        TELA_RESULTADO.ShowDialog()

    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Dim codigo_user As String = textoIdFuncionario.Text
        Dim dia As Date = Now().Date
        Dim CODIGO_TIPO_DE_INTERVALO_ As String = "CINT01"
        ' This first IntervaloCalculo is replaced at once by the object that the search returns.
        ' Only the returned object's TotalTempoIntervalo is read.
        Dim resultado_ As New Lanrobex.IntervaloCalculo(dalbenia.String_de_Conexao)


        Dim CONTAR_QUANTIDADE_DE_INTERVALOS_DIURNOS_EXTRAS As New Lanrobex.IntervaloCalculo(dalbenia.String_de_Conexao)
        ' Sums the intervals of type "CINT01" for the employee in textoIdFuncionario on today's
        ' date. The total is shown as a plain number, and its unit comes from IntervaloCalculo.
        resultado_ = CONTAR_QUANTIDADE_DE_INTERVALOS_DIURNOS_EXTRAS.BUSCAR_SOMATORIO_DESTE_TIPO_DE_INTERVALO_NO_DIA(CODIGO_TIPO_DE_INTERVALO_,
                                                                                                      dia,
                                                                                                      codigo_user)
        Dim total_ As Integer = resultado_.TotalTempoIntervalo

        MessageBox.Show(CStr(total_))
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click

        ' Opens the daily attendance summary for today, the page in textoPaginaLivro and the
        ' employee in textoIdFuncionario. The "already left" footer is set to the text "True".
        Dim codigo_user As String = textoIdFuncionario.Text
        Dim Data As Date = Now().Date
        Dim Pagina As String = textoPaginaLivro.Text
        Dim TelaResultado As New FrmResumoPresencaDIARIA
        TelaResultado.rodapeDataRegisto.Text = CStr(Data)
        TelaResultado.rodapeCodigoPaginaDoLivro.Text = Pagina
        TelaResultado.rodapeCodigoFuncionario.Text = codigo_user
        TelaResultado.rodapejaSai.Text = "True"

        TelaResultado.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same as Button37, except that the "already left" footer is "False". Only that one value
    ''' selects between the two views of the summary.
    ''' </summary>
    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        Dim codigo_user As String = textoIdFuncionario.Text
        Dim Data As Date = Now().Date
        Dim Pagina As String = textoPaginaLivro.Text
        Dim TelaResultado As New FrmResumoPresencaDIARIA
        TelaResultado.rodapeDataRegisto.Text = CStr(Data)
        TelaResultado.rodapeCodigoPaginaDoLivro.Text = Pagina
        TelaResultado.rodapeCodigoFuncionario.Text = codigo_user
        TelaResultado.rodapejaSai.Text = "False"
        TelaResultado.ShowDialog()
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        ' Passes the current employee code and page text, as typed, to the signature values form.
        ' Neither value is checked here.
        Dim TelaResultado As New FrmTesteDeValoresDeAssinatura
        TelaResultado.rodapeCodigoFuncionario.Text = textoIdFuncionario.Text

        TelaResultado.rodapeCodigoPaginaLivro.Text = textoPaginaLivro.Text
        TelaResultado.ShowDialog()
    End Sub
End Class
