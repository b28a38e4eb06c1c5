''' <summary>
''' Main window where an employee signs the time book. On Load it reads the signing code and book
''' page from hidden footer labels, looks up the employee, shows today's entry and exit signatures
''' and the state of any open break, and from then on a timer keeps the date and time on screen. The
''' footer labels act as shared state: BUSCAR_DADOS_DO_FUNCIONARIO writes the employee code that the
''' break, signing and report methods read later, and BUSCAR_DADOS_SOBRE_INTERVALO writes the
''' open-break flag that the break menu item reads. After each successful entry or exit signature
''' both lookups run again in that order, so buttons, colours and menu state match the database. The
''' menu items open dialogs for breaks, password change, absences and reports, passing the employee
''' code and page through those dialogs' own footer labels.
''' </summary>
Public Class FrmMENUPRINCIPAL
    ''' <summary>
    ''' Shared by both signing buttons and built once, with the connection string, when the form is
    ''' created. The lookup methods create their own instances on each call instead.
    ''' </summary>
    Dim kkk As New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)


    ''' <summary>
    ''' Called on every Timer1 tick. It rebuilds the whole date-and-time text from Now and
    ''' overwrites textoHoraActual.
    ''' </summary>
    Private Sub MOSTRAR_DATA()

        ' Each part is padded with zeros to two digits, so the time reads like "09: 07: 03". The
        ' space after each colon is part of the text.
        Dim SSegss As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
        Dim MMMinn As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
        Dim HHHour As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
        Dim DAY As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

        Dim LMNG As New Lanrobex.Lumingo(Now.Date, True)
        Dim WEEK As String = LMNG.Nome_do_Dia

        Dim month_numero As Integer = Now.Month
        Dim MONTH As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(month_numero, 2)

        Dim NOME_DO_MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

        Dim YEAR As String = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Year, 2)

        ' For day 5 this gives text like "<weekday>, 05 DE <month name> DE <year>". The weekday
        ' comes from Lumingo and the month name from the Soldevan lookup by month number.
        Dim DATA_ACTUAL As String = WEEK & ", " & DAY & " DE " & NOME_DO_MES & " DE " & YEAR

        Dim HORA_ACTUAL As String = HHHour & ": " & MMMinn & ": " & SSegss

        ' Three spaces separate the date part from the time part on the single label.
        Dim DATA_E_HORA As String = DATA_ACTUAL & "   " & HORA_ACTUAL


        textoHoraActual.Text = DATA_E_HORA

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        MOSTRAR_DATA()

    End Sub

    ''' <summary>
    ''' Uses the signing code and page code already held in the footer labels. When the code matches
    ''' an employee, it fills in the greeting and writes the employee code into
    ''' rodapeCodigoFuncionario, which BUSCAR_DADOS_SOBRE_INTERVALO and both signing buttons read
    ''' afterwards, so this method must run before them. When nothing matches, the footer code
    ''' becomes "Vazio", both signatures show as missing, and button visibility is left as it was.
    ''' </summary>
    Private Sub BUSCAR_DADOS_DO_FUNCIONARIO()

        Dim FUNC10 As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)

        Dim KIKI As New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim FUNC2 As New Lanrobex.Funcionario(dalbenia.String_de_Conexao)
        Dim CODIGO_DE_ASSINATURA As String = rodapeCodigoAssinatura.Text

        Dim existe_estef_ As Boolean
        existe_estef_ = FUNC2.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(CODIGO_DE_ASSINATURA)

        Dim NOME_DO_FUNCIONARIO As String = ""

        Dim CODIGO_DO_FUNCIONARIO As String = ""

        Dim CODIGO_DO_LIVRO As String = rodapeCodigoPagina.Text

        If (existe_estef_) Then

            NOME_DO_FUNCIONARIO = FUNC10.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("Nome", CODIGO_DE_ASSINATURA)

            CODIGO_DO_FUNCIONARIO = FUNC10.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("CodigoFuncionario", CODIGO_DE_ASSINATURA)

            textoNomeCompleto.Text = "Olá, Sr. " & NOME_DO_FUNCIONARIO
            rodapeCodigoFuncionario.Text = CODIGO_DO_FUNCIONARIO

            Dim FUNC11 As New Lanrobex.FuncionarioAssinante(dalbenia.String_de_Conexao)

            ' The signature record for this page and employee decides each half separately. A
            ' signed side shows its time in green with image 0 and hides its button; an unsigned
            ' side shows red text with image 1 and shows its button so it can still be signed.
            FUNC11 = KIKI.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(CODIGO_DO_LIVRO, CODIGO_DO_FUNCIONARIO)
            If (FUNC11.Assinoua_entrada) Then
                textoHoraEntrada.Text = FUNC11.TempoCompletoEntradaTEXTO
                textoHoraEntrada.ForeColor = Color.Green
                imagemEntrada.Image = ImageList1.Images(0)
                botaoEntrada.Visible = False

            Else
                textoHoraEntrada.Text = "Sem assinatura"
                textoHoraEntrada.ForeColor = Color.Red
                imagemEntrada.Image = ImageList1.Images(1)
                botaoEntrada.Visible = True
            End If

            If (FUNC11.Assinou_a_saida) Then
                textoHoraSaida.Text = FUNC11.TempoCompletoSaidaTEXTO
                textoHoraSaida.ForeColor = Color.Green
                imagemSaida.Image = ImageList1.Images(0)
                botaoSaida.Visible = False
            Else
                textoHoraSaida.Text = "Sem assinatura"
                textoHoraSaida.ForeColor = Color.Red
                imagemSaida.Image = ImageList1.Images(1)
                botaoSaida.Visible = True
            End If

        Else
            imagemEntrada.Image = ImageList1.Images(1)
            imagemSaida.Image = ImageList1.Images(1)
            NOME_DO_FUNCIONARIO = "Vazio"
            CODIGO_DO_FUNCIONARIO = "Vazio"
            textoNomeCompleto.Text = "Nenhum funcionário encontrado"
            rodapeCodigoFuncionario.Text = "Vazio"
            textoHoraEntrada.Text = "Sem assinatura"
            textoHoraSaida.Text = "Sem assinatura"
            textoHoraEntrada.ForeColor = Color.Red
            textoHoraSaida.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' When a break is still open for today, the close dialog opens straight away during Load. The
    ''' footer is then set from a fresh query made after the dialog returns.
    ''' </summary>
    Private Sub BUSCAR_DADOS_SOBRE_INTERVALO()

        Dim KIKI As New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim DATA As Date = Now.Date

        Dim INTERVALOX As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)
        Dim CODIGO_FUNCIONARIO101 As String = rodapeCodigoFuncionario.Text

        Dim existe_estef_101 As Boolean
        ' Looks for a break still open today for the employee code that
        ' BUSCAR_DADOS_DO_FUNCIONARIO wrote into the footer.
        existe_estef_101 = INTERVALOX.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA(CODIGO_FUNCIONARIO, DATA)

        If (existe_estef_101) Then
            Dim INTERVALOX100 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)
            Dim CODIGO_INTERVALOX As String
            CODIGO_INTERVALOX = INTERVALOX100.BUSCAR_CODIGO_DO_INTERVALO_ABERTO(CODIGO_FUNCIONARIO101, DATA)
            'EXISTE INTERVALO ABERTO
            Dim k As New FrmIntervaloFecho()
            k.rodapeCodigoIntervalo.Text = CODIGO_INTERVALOX
            k.ShowDialog()
            existe_estef_101 = INTERVALOX.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA(CODIGO_FUNCIONARIO, DATA)
        End If

        ' The footer receives the text "True" or "False", which
        ' TIRAR_INTERVALO_ou_fechar_intervalo later converts back to Boolean. The menu item label
        ' switches between closing a break (red) and taking one (blue).
        If (existe_estef_101) Then
            rodapeExisteIntervaloAberto.Text = "True"
            subItemIntervalo.ForeColor = Color.Red
            subItemIntervalo.Text = "Fechar intervalo"

        Else

            rodapeExisteIntervaloAberto.Text = "False"
            subItemIntervalo.ForeColor = Color.Blue
            subItemIntervalo.Text = "Tirar intervalo"

        End If
        Dim CODIGC_PAGINA As String = rodapeCodigoPagina.Text
        Dim KIKO As New Lanrobex.FuncionarioAssinante(dalbenia.String_de_Conexao)
        KIKO = KIKI.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(CODIGC_PAGINA, CODIGO_FUNCIONARIO)
        ' The break menu item can be used only between entry and exit. For example, entry signed
        ' and exit not signed gives Enabled = True; before the entry, or once the exit is signed,
        ' the item is disabled.
        If (KIKO.Assinoua_entrada = True And KIKO.Assinou_a_saida = False) Then
            subItemIntervalo.Enabled = True
        Else
            subItemIntervalo.Enabled = False
        End If

    End Sub

    Private Sub PREPARAR_FORMULARIO()
        ' The test menu is shown only when dalbenia.EstamosEmTeste is True.
        If (dalbenia.EstamosEmTeste = True) Then
            menuTestes.Visible = True
        Else
            menuTestes.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The order matters: form setup and caption come first, then the employee lookup, which fills
    ''' the employee code footer that the break lookup reads next.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PREPARAR_FORMULARIO()

        ' The footer text is converted to Boolean, so it must hold text such as "True" or "False".
        ' In non-integrated mode the close item ends the whole application; otherwise it only
        ' closes this form.
        Dim EH_INTEGRADO As Boolean = rodapeEhIntegrado.Text
        If (EH_INTEGRADO = False) Then
            Me.FecharOLivroToolStripMenuItem.Text = "Sair do aplicativo"
        Else
            Me.FecharOLivroToolStripMenuItem.Text = "Fechar o livro"
        End If

        Me.Text = "ASSINANDO O LIVRO DE PONTOS [VERSÃO " & dalbenia.VersaoDoApp & "]"
        legendaVersao.Text = "VERSÃO " & dalbenia.VersaoDoApp

        ' Removes the title bar and border each time the form loads.
        FormBorderStyle = Windows.Forms.FormBorderStyle.None


        BUSCAR_DADOS_DO_FUNCIONARIO()
        BUSCAR_DADOS_SOBRE_INTERVALO()

    End Sub

    Private Sub textoCodigoAssinante_KeyPress(sender As Object, e As KeyPressEventArgs)
        If (e.KeyChar = Chr(Keys.Enter)) Then
            BUSCAR_DADOS_DO_FUNCIONARIO()

        End If
    End Sub

    ''' <summary>
    ''' Signs the entry through the shared kkk object, using the current hour and minute; seconds
    ''' are not sent.
    ''' </summary>
    Private Sub botaoEntrada_Click(sender As Object, e As EventArgs) Handles botaoEntrada.Click
        'ASSINAR A ENTRADA DO FUNCIONÁRIO
        Dim CODIGO_DE_ASSINATURA As String = rodapeCodigoAssinatura.Text
        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim CODIGO_LIVRO As String = rodapeCodigoPagina.Text
        Dim hora As Integer = Now.Hour
        Dim minuto As Integer = Now.Minute
        Dim ASSINOU_COM_SUCESSO As Boolean
        ASSINOU_COM_SUCESSO = kkk.ASSINAR_ENTRADA_CORRECTO(CODIGO_FUNCIONARIO, CODIGO_LIVRO, hora, minuto, CODIGO_DE_ASSINATURA)
        ' Both lookups run again only on success, which hides botaoEntrada and can enable the
        ' break menu item. On failure the screen keeps its previous state.
        If (ASSINOU_COM_SUCESSO) Then
            Dim mensa As String = "ASSINATURA CONFIRMADA!"
            MessageBox.Show(mensa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BUSCAR_DADOS_DO_FUNCIONARIO()
            BUSCAR_DADOS_SOBRE_INTERVALO()

        Else
            Dim mensa As String = "Não foi possível concluir a operação!"
            MessageBox.Show(mensa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    ''' <summary>
    ''' Follows the same flow as the entry button. It also passes dalbenia.AutoHoraExtra10, read at
    ''' click time, and a fixed False for ASSINAR_AUTOMATICA_SAIDA.
    ''' </summary>
    Private Sub botaoSaida_Click(sender As Object, e As EventArgs) Handles botaoSaida.Click

        'ASSINAR A SAÍDA DO FUNCIONÁRIO
        Dim ASSINAR_AUTOMATICA_SAIDA As Boolean = False
        Dim AUTO_HORA_EXTRA_10 As Boolean = dalbenia.AutoHoraExtra10
        Dim CODIGO_DE_ASSINATURA As String = rodapeCodigoAssinatura.Text
        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim CODIGO_LIVRO As String = rodapeCodigoPagina.Text
        Dim hora As Integer = Now.Hour
        Dim minuto As Integer = Now.Minute
        Dim ASSINOU_COM_SUCESSO As Boolean
        ASSINOU_COM_SUCESSO = kkk.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_FUNCIONARIO(CODIGO_FUNCIONARIO, CODIGO_LIVRO, hora, minuto, CODIGO_DE_ASSINATURA, AUTO_HORA_EXTRA_10, ASSINAR_AUTOMATICA_SAIDA)
        ' The refresh after a successful exit hides botaoSaida and disables the break menu item,
        ' because the exit now counts as signed.
        If (ASSINOU_COM_SUCESSO) Then
            Dim mensa As String = "ASSINATURA CONFIRMADA!"
            MessageBox.Show(mensa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            BUSCAR_DADOS_DO_FUNCIONARIO()
            BUSCAR_DADOS_SOBRE_INTERVALO()

        Else
            Dim mensa As String = "Não foi possível concluir a operação!"
            MessageBox.Show(mensa, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub


    Private Sub FecharOLivroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FecharOLivroToolStripMenuItem.Click
        ' Reads the same footer flag as Load, so the action matches the caption chosen there.
        Dim EH_INTEGRADO As Boolean = rodapeEhIntegrado.Text
        If (EH_INTEGRADO = False) Then
            Dim Resposta As Boolean
            Resposta = MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "JALNEVAN/Confirmação de saída!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            ' End stops the whole process at once, whereas the integrated branch below only closes
            ' this form.
            If (Resposta) Then
                End
            End If

        Else

            Dim Resposta As Boolean
            Resposta = MessageBox.Show("Tem certeza de que deseja fechar o livro?", "JALNEVAN/Confirmação de saída!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If (Resposta) Then
                Me.Close()
            End If

        End If

    End Sub

    Private Sub TrocarMinhaSenhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrocarMinhaSenhaToolStripMenuItem.Click

        ' The password dialog learns which employee it serves through its own footer label.
        Dim x As New F01AlterarSenha()
        x.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        x.ShowDialog()
        ' The later lookups by signing code need the password as it is now stored.
        rodapeCodigoAssinatura.Text = New Lanrobex.Funcionario(dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_ASSINATURA(rodapeCodigoFuncionario.Text)
    End Sub

    Private Sub VerFaltasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerFaltasToolStripMenuItem.Click

        ' The absences dialog opens on the current month and year. The numbers become text without
        ' padding, so month 3 is sent as "3".
        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim x As New F02JustificacaoDeFaltas2()
        x.rodapeCodigoFuncionario.Text = CODIGO_FUNCIONARIO
        x.rodapeMes.Text = Now.Month
        x.rodapeAno.Text = Now.Year
        x.textoPeriodo.Text = "-----"

        x.ShowDialog()
    End Sub

    Private Sub TerminarSessãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerminarSessãoToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Asks for a folder path, and any answer other than "VAZIO" (in any letter case) is stored as
    ''' the system string "Servidor". A successful save restarts the application; a failed save only
    ''' shows an error and leaves the application running.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS_LOCAIS()
        'BUSCAR O CAMINHO DA PASTA DOS LIVROS NO PC
        Dim CAMINHO As String = Torvalor.Ficheiro2.BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC()
        If (UCase(CAMINHO) <> "VAZIO") Then
            Dim ADTD_CAMINHO As Boolean
            ADTD_CAMINHO = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Servidor", CAMINHO)
            If (ADTD_CAMINHO) Then
                Dim MENSA5 As String
                Dim msm1 As String = "O Servidor foi actualizado com sucesso!"
                Dim msm2 As String = "O Sistema será reiniciado!"
                MENSA5 = msm1 & vbCrLf & msm2

                MessageBox.Show(MENSA5, "JALNEVAN/Notification for Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Application.Restart()

            Else
                Dim meSa1 As String = "Não foi possível actualizar o caminho do servidor!"
                Dim meSa2 As String = "Por favor, tente novamente!"

                Dim MENSA41 As String = meSa1 & vbCrLf & meSa2
                MessageBox.Show(MENSA41, "JALNEVAN/Notification for Developer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Falha")
        End If

    End Sub


    ''' <summary>
    ''' Chooses an action from the footer flag set by the last BUSCAR_DADOS_SOBRE_INTERVALO run, not
    ''' from a fresh query. "True" opens the close dialog for the open break's code; "False" opens
    ''' the dialog that starts a break for this employee and page. The footer and menu caption are
    ''' not refreshed here; they change only when BUSCAR_DADOS_SOBRE_INTERVALO runs again, for
    ''' example through ACTUALIZAR_FORMULARIO.
    ''' </summary>
    Private Sub TIRAR_INTERVALO_ou_fechar_intervalo()
        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim CODIGC_PAGINA As String = rodapeCodigoPagina.Text
        Dim DATA As Date = Now.Date
        ' The footer text "True" or "False" is converted back to Boolean here.
        Dim EXISTE_INTERVALO_ABERTO As Boolean = rodapeExisteIntervaloAberto.Text
        'BUSCAR PRIMEIRO SE EXISTE INTERVALO ABERTO
        If (EXISTE_INTERVALO_ABERTO) Then
            'FECHAR_INTERVALO
            Dim INTERVALOX100 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)
            Dim CODIGO_INTERVALOX As String
            CODIGO_INTERVALOX = INTERVALOX100.BUSCAR_CODIGO_DO_INTERVALO_ABERTO(CODIGO_FUNCIONARIO, DATA)
            Dim x As New FrmIntervaloFecho()
            x.rodapeCodigoIntervalo.Text = CODIGO_INTERVALOX
            x.ShowDialog()
        Else
            Dim INTERVALO100 As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)
            Dim x As New FrmIntervaloAbertura()
            x.rodapeCodigoFuncionario.Text = CODIGO_FUNCIONARIO
            x.rodapeCodigoPagina.Text = CODIGC_PAGINA
            x.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Reruns only the break lookup, so the entry and exit labels keep the values from the last
    ''' employee lookup.
    ''' </summary>
    Private Sub ACTUALIZAR_FORMULARIO()
        BUSCAR_DADOS_SOBRE_INTERVALO()
    End Sub

    ''' <summary>
    ''' Opens the day report for today, this employee and this page. IdModelo50 is passed through as
    ''' the report model: "01", "02" or "03", from the three menu items further down.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_DE_INTERVALOS(ByVal IdModelo50 As String)

        Dim DATA01 As Date = Now.Date.Date
        Dim CODIGO_FUNCIONARIO As String = rodapeCodigoFuncionario.Text
        Dim CODIGO_LIVRO As String = rodapeCodigoPagina.Text
        Dim FORM01 As New FrtLivroDia
        FORM01.rodapeCodigoFuncionario.Text = CODIGO_FUNCIONARIO
        FORM01.rodapeCodigoPagina.Text = CODIGO_LIVRO

        FORM01.textoData.Value = DATA01
        FORM01.rodapeModelo.Text = IdModelo50
        FORM01.ShowDialog()

    End Sub

    ''' <summary>
    ''' Records a break of type "CINT00" in two steps. ADICIONAR_INTERVALO creates the break
    ''' starting now and returns its code; TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO then
    ''' ends it at a time read a moment later, so the start and end are almost equal. Both steps use
    ''' dalbenia.AutoHoraExtra10.
    ''' </summary>
    Private Sub ADICIONAR_INTERVALO_PADRAO()
        Dim ASSINAR_COM_HORA_EXTRA_10 As Boolean = dalbenia.AutoHoraExtra10
        Dim INTERVALOX As New Lanrobex.IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        Dim DATA_ACTUAL As Date = Now.Date
        Dim TEMPO_DE_ENTRADA As Date = DateTime.Now
        Dim CODIGO_PAGINA As String = rodapeCodigoPagina.Text
        Dim TIPO_DE_INTERVALO As String = "CINT00"
        Dim DESCRICAO_DO_TIPO_DE_INTERVALO As String = "Assinatura de entrada!"
        Dim motivo As String = "Assinatura de entrada!"
        Dim TEMPO_DE_SAIDA As Date = DateTime.Now
        Dim CODIGO_INTERVALO As String
        CODIGO_INTERVALO = INTERVALOX.ADICIONAR_INTERVALO(TIPO_DE_INTERVALO, rodapeCodigoFuncionario.Text, _
                                                          DESCRICAO_DO_TIPO_DE_INTERVALO, DESCRICAO_DO_TIPO_DE_INTERVALO, CODIGO_PAGINA, _
                                                          TEMPO_DE_ENTRADA, ASSINAR_COM_HORA_EXTRA_10, True)


        ' A returned code longer than one character counts as success, and a shorter result stops
        ' before the second step. If the first step succeeds but the second does not, the break
        ' stays recorded and an error is shown.
        If (CODIGO_INTERVALO.Length > 1) Then
            Dim intervalox_adicionado As String
            intervalox_adicionado = INTERVALOX.TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(CODIGO_INTERVALO, TEMPO_DE_SAIDA, motivo, ASSINAR_COM_HORA_EXTRA_10)
            If (intervalox_adicionado.Length > 1) Then
                MessageBox.Show("O Intervalo padrão foi registado com sucesso!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' When both steps succeed, this main form is closed.
                Me.Close()
            Else
                MessageBox.Show("O intervalo padrão foi cadastrado, mas não foi actualizado!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            MessageBox.Show("Falha ao registar o intervalopadrao", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub AdicionarIntervaloPadrãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarIntervaloPadrãoToolStripMenuItem.Click
        ADICIONAR_INTERVALO_PADRAO()
    End Sub

    Private Sub ActualizarFormulárioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarFormulárioToolStripMenuItem.Click
        ACTUALIZAR_FORMULARIO()
    End Sub

    Private Sub subItemIntervalo_Click(sender As Object, e As EventArgs) Handles subItemIntervalo.Click
        TIRAR_INTERVALO_ou_fechar_intervalo()
    End Sub

    Private Sub SobreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreToolStripMenuItem.Click
        Dim x As New FrmSobre
        x.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens report document "01" for this employee, kept out of the taskbar. The Detalhado item
    ''' below opens the same form with "02".
    ''' </summary>
    Private Sub ResumoMensalDePresençasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResumoMensalDePresençasToolStripMenuItem.Click
        Dim FORM01 As New FrmRelatorio
        FORM01.ShowInTaskbar = False
        FORM01.rodapeDocumento.Text = "01"
        FORM01.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        FORM01.ShowDialog()

    End Sub

    Private Sub DetalhadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetalhadoToolStripMenuItem.Click
        Dim FORM01 As New FrmRelatorio
        FORM01.ShowInTaskbar = False
        FORM01.rodapeDocumento.Text = "02"
        FORM01.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        FORM01.ShowDialog()
    End Sub

    Private Sub SimplesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SimplesToolStripMenuItem.Click
        IR_PARA_RELATORIO_DE_INTERVALOS("01")
    End Sub

    Private Sub DetalhadoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DetalhadoToolStripMenuItem1.Click
        IR_PARA_RELATORIO_DE_INTERVALOS("02")
    End Sub

    Private Sub MuitoDetalhadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MuitoDetalhadoToolStripMenuItem.Click
        'TODAS AS COLUNAS
        IR_PARA_RELATORIO_DE_INTERVALOS("03")
    End Sub
End Class
