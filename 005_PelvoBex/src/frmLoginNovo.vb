' Runs the login screen: on load it handles first-run admin setup and a backwards clock, then
' checks the typed credentials against the database before handing over to the main menu.
' FAZER_LOGIN screens the text for disallowed characters and confirms the account. It then makes
' sure an economic year exists for the current calendar year, creating the year and a document
' series when missing, and passes control to ENTRAR_MESMO. ENTRAR_MESMO turns away a user on
' vacation today. Otherwise it records the login, loads per-user state, ensures today's journal,
' closes yesterday's cash and opens the selected menu before closing the form. Every helper object
' is built from the same shared connection string.
Imports Lanrobex
Public Class frmLoginNovo
    ''' <summary>
    ''' Fields are created once with the form, so every login attempt reuses these instances. The
    ''' existence check and the year creation use two separate AnoEconomico objects.
    ''' </summary>
    Dim dd As New Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff As New FeriasFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim doidois As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim tdtd As New TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim kkkkk As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim sdsd As New Seriedor

    ''' <summary>
    ''' Final stage of a login, reached only from FAZER_LOGIN after the account and the economic
    ''' year have been confirmed.
    ''' </summary>
    Private Sub ENTRAR_MESMO(ByVal Username50 As String, ByVal Senha50 As String)
        Dim ESTEUTILIZADOREXISTE As Boolean = True
        ' The user lookup by name runs before any branch, and its CODIGO feeds the vacation check
        ' for today's date. The flag is the negation, so True means the user may enter.
        Dim OUTRAAUTENTIDADE As Boolean = Not ff.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Usuario1.BUSCAR(Username50).CODIGO, Now.Date)


        If ESTEUTILIZADOREXISTE = True Then


            If OUTRAAUTENTIDADE = True Then

                ' Stamps the last-login date before any other step. The Boolean result is stored
                ' but never tested.
                Dim EXECUTEI_ACTUALIZAR_DATA_DE_ULTIMO_LOGIN As Boolean = Torvalor.UniversalForms.ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Call EU2.Cria(Username50)
                Call Iniciando.Carregar_Valores(Username50)
                Dim hoje As Date = Now.Date.Date
                Dim SeOUtilizadorNaoEstiverDeFERIAS As Boolean = True

                Label1.Text = ""
                Label1.Visible = False
                Me.ShowInTaskbar = False
                ' Hidden rather than closed, so the dialogs and the menu opened below can still
                ' run. The form is closed only at the end of this branch.
                Me.Hide()

                Dim todayD As Date
                todayD = Now.Date
                ' When the journal check for today returns False, a journal for today is added
                ' with False and the username.
                If dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(todayD) = False Then
                    Call dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, Username50)
                End If


                ' UCase makes the comparison case-insensitive, so "sim" or "Sim" also shows the
                ' modal notice before privileges are applied.
                If UCase(Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("RestauroPorOrganizar")) = "SIM" Then
                    Dim frmISB As New FrmInformacaoDeSerieBanidas
                    frmISB.ShowDialog()
                End If
                EUPOSSO.EXECUTAR_PRIVILEGIOS()
                ' Order here is privileges, then yesterday's cash closing, then the menu, all
                ' keyed by the same username.
                Call ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(Username50)

                Call ModuloModulos.ABRIR_O_MENU_SELECCIONADO(Username50)


                ' Runs only after ABRIR_O_MENU_SELECCIONADO has returned.
                Me.Close()

            Else
                ' On vacation, only a message is shown and the form stays open for another
                ' attempt.
                Dim mensagem As String = "VOCÊ ESTÁ DE FÉRIAS!" & vbCrLf & "contactar o administrador"
                MessageBox.Show(mensagem, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else

            MessageBox.Show("VOCÊ ESTÁ BLOQUEADO!" & vbCrLf & "contactar o administrador", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Shared entry point for the Entrar button and for Enter pressed in the password box.
    ''' </summary>
    Private Sub FAZER_LOGIN()

        Dim username50 As String = textoUsername.Text
        Dim senha50 As String = textoSenha.Text
        ' Username and password are joined so one character check covers both, e.g. "ana" and "x1"
        ' are checked as "anax1".
        Dim textoDeValidacao As String = username50 & senha50
        Dim ValidacaoDeTextoSQLINjection As Boolean = Torvalor.Validar.NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA(textoDeValidacao)

        If ValidacaoDeTextoSQLINjection = True Then

            ' Reads textoSenha.Text again, the same value held in senha50.
            Dim ESTEUTILIZADOREXISTE As Boolean = Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, username50, textoSenha.Text)


            If ESTEUTILIZADOREXISTE = True Then
                Dim ESTEANOECONOMICOEXISTE As Boolean = doidois.ESTE_ANO_ECONOMICO_EXISTE(Now.Year)
                If ESTEANOECONOMICOEXISTE = True Then
                    ' Whatever the series check returns, login continues: on False a warning is
                    ' shown and ENTRAR_MESMO is still called.
                    Dim IS_SERIES_TODAS_SERIES_ZERADAS As Boolean = Seriedor.TODAS_AS_SERIES_ESTAO_EM_DIAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                    If IS_SERIES_TODAS_SERIES_ZERADAS = True Then
                        ENTRAR_MESMO(username50, senha50)
                    Else

                        Dim pgr As String = "Notamos que não existem séries válidas!"
                        Dim pgr2 As String = "Terá que criar novas séries de documentos."
                        Dim mensagem As String = pgr & pgr2
                        MessageBox.Show(mensagem, "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ENTRAR_MESMO(username50, senha50)

                    End If

                Else
                    ' Success is judged by querying the year's existence again, not by
                    ' ANOFOICRIADO. A year that was created while its series step failed therefore
                    ' still lets the user in.
                    Dim ANOFOICRIADO As Boolean = CRIAR_ANO_ECONOMICO()
                    Dim EXISTENOVOLEGAL As Boolean = doidois.ESTE_ANO_ECONOMICO_EXISTE(Now.Year)
                    If EXISTENOVOLEGAL = True Then
                        Call ENTRAR_MESMO(username50, senha50)
                    Else
                        Dim mensagem As String = "Tentamos criar um novo ano, mas não foi possível!" & vbCrLf & "Tente novamente ou contate o fabricante."
                        MessageBox.Show(mensagem, "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

            Else
                MessageBox.Show("ESTA CONTA DE USUÁRIO NÃO EXISTE!" & vbCrLf & "contactar o administrador", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            Dim avisoSQLINjection As String = "ATENÇÃO" & vbCrLf & "EXISTEM CARACTERES NÃO PERMITODOS" & vbCrLf & "Elimine-os e Tente novamente!"
            MessageBox.Show(avisoSQLINjection, "Verificação de SQL Injection", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Asks ADICIONAR23 to add Now.Year and treats the call as successful only when it returns that
    ''' same number. If Now.Year is N and N comes back, a series named "N" is created. The function
    ''' returns True only when both the year and the series succeed, and each failure shows its own
    ''' message.
    ''' </summary>
    Private Function CRIAR_ANO_ECONOMICO() As Boolean
        Dim ProximoAano As Integer = Now.Year
        Dim ano As Integer
        Dim RsultadoBool As Boolean = False
        Dim ESTERESULTADO As Boolean
        Dim comentario As String = "Sem comentário"

        ano = kkkkk.ADICIONAR23(ProximoAano)
        If ano = ProximoAano Then
            ESTERESULTADO = CRIAR_NOVA_SERIE_DE_DOCUMENTOS(ano.ToString)
            If ESTERESULTADO = True Then
                RsultadoBool = True
            Else

                Dim mensagem As String = "Falha ao criar asséries!"
                MessageBox.Show(mensagem, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RsultadoBool = False
            End If
        Else
            Dim mensagem As String = "Falha ao criar o novo ano!"
            MessageBox.Show(mensagem, "Ango Gestão/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            RsultadoBool = False
        End If


        Return RsultadoBool
    End Function
    ''' <summary>
    ''' Registers a series under the given name with letter "P", module "Profissional" and a
    ''' validity running from today to today plus 12 years. Only when registration succeeds is the
    ''' series assigned to the document types, and True is returned only when both steps succeed.
    ''' </summary>
    Private Function CRIAR_NOVA_SERIE_DE_DOCUMENTOS(ByVal DimSerie80 As String) As Boolean
        Dim comentario As String = "Sem comentário"
        Dim LetraDoSeriador As String = "P"
        Dim NomeDoModulo As String = "Profissional"
        Dim AnosADD As Integer = 12
        Dim hoje As DateTime = Now.Date
        ' AddYears keeps the day of the month where it can. A start on 29 February ends on 28
        ' February when the target year is not a leap year.
        Dim dataLimite As DateTime = hoje.AddYears(AnosADD)
        Dim RESULTADODA_SERIE_CRIADA As Boolean
        Dim OBJECTOSERIE As New SerieDeDocumento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        RESULTADODA_SERIE_CRIADA = OBJECTOSERIE.ADICIONAR33(DimSerie80, comentario, AnosADD, hoje, dataLimite, NomeDoModulo, CChar(LetraDoSeriador))
        Dim objTdD As TiposDeDocumentos
        Dim RESULTADODA_SERIE_enviada_aos_documentos As Boolean
        If RESULTADODA_SERIE_CRIADA = True Then
            objTdD = New TiposDeDocumentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            RESULTADODA_SERIE_enviada_aos_documentos = objTdD.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P(DimSerie80)
            If RESULTADODA_SERIE_enviada_aos_documentos = True Then
                Return True
            Else
                MessageBox.Show("Falha AO ATRIBUIR SÉRIE À TODOS DOCUMENTOS")
                Return False
            End If
        Else
            MessageBox.Show("Falha no cadastro das séries")
            Return False
        End If
    End Function
    ''' <summary>
    ''' When the admin's initial data is not yet updated, the setup dialog is shown modally. The
    ''' username is then fixed to "admin" and locked; otherwise the box is cleared and enabled.
    ''' </summary>
    Private Sub CONTROLAR_SE_EH_A_PRIMEIRA_VEZ()
        Dim objPP As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS As Boolean = Torvalor.UniversalForms.Utilizador.O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS = False Then
            Dim EXISTE_O_UTILIZADOR_ADMIN As Boolean
            ' True when the application folder path ends with "Debug". CStr turns it into "True"
            ' or "False" for the dialog's test-mode field.
            EXISTE_O_UTILIZADOR_ADMIN = Application.StartupPath.EndsWith("Debug")

            Dim frmCDUI As New Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio
            frmCDUI.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            frmCDUI.rodaoeNomeDeUsuario.Text = "admin"
            frmCDUI.rodapeEstamosEmTeste.Text = CStr(EXISTE_O_UTILIZADOR_ADMIN)
            frmCDUI.ShowDialog()


            textoUsername.Text = "admin"
            textoUsername.Enabled = False

        Else

            textoUsername.Text = ""
            textoUsername.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Same first-run branch as CONTROLAR_SE_EH_A_PRIMEIRA_VEZ, but the setup dialog gets no
    ''' test-mode value.
    ''' </summary>
    Private Sub CONTROLAR_ANO_E_SERIE()
        Dim objPP As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS As Boolean = Torvalor.UniversalForms.Utilizador.O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS = False Then

            Dim frmCDUI As New Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio
            frmCDUI.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            frmCDUI.rodaoeNomeDeUsuario.Text = "admin"
            frmCDUI.ShowDialog()
            textoUsername.Text = "admin"
            textoUsername.Enabled = False

        Else

            textoUsername.Text = ""
            textoUsername.Enabled = True

        End If
    End Sub
    Private Sub CONTROLAR_RECUO_DE_DATA()

        Dim objPP As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' A False result shows the warning dialog modally. Afterwards the code read from the
        ' application decides whether the process ends.
        Dim ESTE_UTILIZADOR_NAO_RECUOU_A_DATA As Boolean = CBool(Torvalor.UniversalForms.ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao))
        If ESTE_UTILIZADOR_NAO_RECUOU_A_DATA = False Then

            Dim fmd As New Torvalor.UniversalForms.FrmMensagemDataRecuada
            fmd.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            fmd.ShowDialog()
            ' Compared after UCase, so "sair" in any case ends the process.
            If UCase(Torvalor.UniversalForms.Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()) = "SAIR" Then
                ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
                Application.Exit()
                End
            End If

        End If
    End Sub


    Private Sub ESCREVER_DADOS_DA_VESAO()
        Dim versao_id As String
        Dim versaoDoAplicativo As String

        ' Label text is built from the numeric application version and the stored
        ' "JALNEVAN_Versao" preference, e.g. version 12 with ID abc gives "Versão 12 [ID: abc]".
        versaoDoAplicativo = CStr(Lanrobex.programador.VersaoDoAplicativoINTEIRO)
        versao_id = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Versao")
        legendaVersao.Text = "Versão " & versaoDoAplicativo & " [ID: " & versao_id & "]"
    End Sub
    ''' <summary>
    ''' Order matters. First-run setup can lock the username, and the clock check may end the
    ''' process before the IP control and the version label run.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        CONTROLAR_SE_EH_A_PRIMEIRA_VEZ()
        CONTROLAR_RECUO_DE_DATA()
        Call Agora.IR_PARA_CONTROLO_DE_IP()
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        ' When the configured server is exactly "VB", both boxes are prefilled with "0".
        If VARIAVEIS_DE_CONEXAO.dalbenia.Servidor = "VB" Then
            textoUsername.Text = "0"
            textoSenha.Text = "0"

        End If


        Call ESCREVER_DADOS_DA_VESAO()
    End Sub



#Region "BOTAOS"

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click

        ' Only a Yes answer exits, and End stops the process right after Application.Exit.
        If MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Application.Exit()
            End
        End If
    End Sub


#End Region


    Private Sub selectorMostrar_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrar.CheckedChanged

        ' A checked box shows the password as plain text; an unchecked box masks it.
        textoSenha.UseSystemPasswordChar = Not selectorMostrar.Checked
    End Sub

    Private Sub textoUsername_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoUsername.KeyPress
        ' Chr(13) is Enter. It moves focus to the password box, where Enter submits the login.
        If e.KeyChar = Chr(13) Then
            textoSenha.Focus()
        End If

    End Sub

    Private Sub textoSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoSenha.KeyPress
        If e.KeyChar = Chr(13) Then
            FAZER_LOGIN()
        End If
    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click
        FAZER_LOGIN()
    End Sub

    Private Sub imagemSenha_Click(sender As Object, e As EventArgs) Handles imagemSenha.Click
        textoSenha.Focus()
    End Sub

    Private Sub imegemUsername_Click(sender As Object, e As EventArgs) Handles imegemUsername.Click
        textoUsername.Focus()
    End Sub

    Private Sub textoSenha_MouseClick(sender As Object, e As MouseEventArgs) Handles textoSenha.MouseClick
        ' The separator under the password turns blue on click or hover and back to black when the
        ' mouse leaves.
        BunifuSeparator1.LineColor = System.Drawing.Color.Blue
    End Sub

    Private Sub textoSenha_MouseLeave(sender As Object, e As EventArgs) Handles textoSenha.MouseLeave
        BunifuSeparator1.LineColor = System.Drawing.Color.Black
    End Sub

    Private Sub textoSenha_MouseHover(sender As Object, e As EventArgs) Handles textoSenha.MouseHover
        BunifuSeparator1.LineColor = System.Drawing.Color.Blue
    End Sub
End Class
