''' <summary>
''' Loads the state constants into text boxes (login attempt limit, password time, backup time and
''' secondary backup folder), lets the user edit and save them, and can run an on-demand backup.
''' Values are read through the class-level ConstantesDoEstado instance dd and written back through
''' the same instance. VALIDAT_CAMPOS is the shared check for the backup location. It runs again
''' after loading, after a combo change and after a folder is picked, so the warning label stays
''' current, and ACTUALIZAR needs it to pass before writing. The combo choice "Sistema" and the
''' literal "Sistema" in textoLocal together mark that no custom folder is set.
''' </summary>
Public Class FzConfigUsusrios
    ''' <summary>
    ''' Built from the dalbenia connection string; both loading and saving go through this shared
    ''' instance.
    ''' </summary>
    Dim dd As New Lanrobex.ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim dd As New Lanrobex.ConstantesDoEstado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The displayed values come from the object returned by Me.dd.BUSCAR_TODAS_CONSTANTES,
        ' which replaces the local instance.
        dd = Me.dd.BUSCAR_TODAS_CONSTANTES
        textoLimiteDeTentativas.Text = dd.U1_Limite_de_tentativas_de_login
        textoTempoDaSenha.Text = dd.U1_Tempo_da_senha
        textoTempoDeCopia.Text = dd.U1_Tempo_da_Back_up
        textoLocal.Text = dd.Local_do_BackUp_Secundario
        ' The combo shows whether a custom secondary folder is configured; the folder text itself
        ' is shown either way.
        If dd.Local_do_BackUp_Secundario_Esta_Configurado Then
            comboLocalGeral.Text = "Personalizado"

        Else
            comboLocalGeral.Text = "Sistema"

        End If
        ' Refreshes the location warning label for the loaded values; the result is not used here.
        VALIDAT_CAMPOS()
    End Sub

    ''' <summary>
    ''' Returns True when textoLocal names an existing directory, or when it holds a placeholder
    ''' word while the combo is on Sistema. Both values are uppercased first, so textoLocal
    ''' "Sistema" with combo "sistema" passes the placeholder rule. An empty textoLocal with combo
    ''' "Personalizado" fails both tests and shows the warning. The label is updated as a side
    ''' effect, which is why some callers ignore the return value.
    ''' </summary>
    Private Function VALIDAT_CAMPOS() As Boolean
        Dim VALIDAR_CAMPOS As Boolean = False
        Dim local As String = UCase(textoLocal.Text)
        Dim local_combo As String = UCase(comboLocalGeral.Text)

        'Os possiveis valores que podem estar em lacal sao {'SISTEMA','LOCAL','VAZIO'}

        Dim QUANDO_NAO_ESCOLHER_CAMIHO_DO_BACK_UP_SECUNDARIO = (local = "SISTEMA" Or local = "LOCAL" Or local = "VAZIO") And local_combo = "SISTEMA"
        Dim VALIDADE_DO_DIRECTORIO = My.Computer.FileSystem.DirectoryExists(local)


        If VALIDADE_DO_DIRECTORIO Or QUANDO_NAO_ESCOLHER_CAMIHO_DO_BACK_UP_SECUNDARIO Then
            legendaValidaLocal.Text = ""
            VALIDAR_CAMPOS = True
        Else
            legendaValidaLocal.Text = "Por favor,seleccione um local válido!"
            VALIDAR_CAMPOS = False
        End If

        Return VALIDAR_CAMPOS
    End Function

    Private Sub ACTUALIZAR()

        '1. Verificar se os dados estao de acordo;
        ' VALIDAT_CAMPOS checks only the backup location; the numeric fields are parsed here.
        Dim U1_Limite_de_tentativas_de_login As Integer
        Dim U1_Tempo_da_senha As Integer
        Dim U1_Tempo_da_Back_up As Integer
        ' AndAlso stops at the first failure, so the numbers are parsed only when the location is
        ' valid. Any non-integer, such as "12a" or an empty box, sends control to the error
        ' message below without calling the update.
        If VALIDAT_CAMPOS() AndAlso
           Integer.TryParse(textoLimiteDeTentativas.Text, U1_Limite_de_tentativas_de_login) AndAlso
           Integer.TryParse(textoTempoDaSenha.Text, U1_Tempo_da_senha) AndAlso
           Integer.TryParse(textoTempoDeCopia.Text, U1_Tempo_da_Back_up) Then
            Dim Local_do_BackUp_Secundario As String = textoLocal.Text

            '2. Actualizar
            Dim FOI_ACTUALIZADO As String = dd.ACTUALIZAR_CONSTANTES_EXPOSTAS(U1_Limite_de_tentativas_de_login,
                                                                              U1_Tempo_da_senha,
                                                                              U1_Tempo_da_Back_up,
                                                                              Local_do_BackUp_Secundario)


            ' Iniciando.Carregar_Valores runs with EU2.USER_NAME only on this success branch.
            If FOI_ACTUALIZADO Then
                Dim MENSAGEM, a, B As String
                a = "AS DEFINIÇÕES FORAM ACTUALIZADAS!" + vbNewLine
                B = "E já estão disponíveis em todo sistema."

                MENSAGEM = a + B
                MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Iniciando.Carregar_Valores(EU2.USER_NAME)
            Else

                Dim MENSAGEM, a, B As String
                a = "Algumas constantes não foram actualizadas!" + vbNewLine
                B = "Por favor, revê os dados e tente novamente."

                MENSAGEM = a + B
                MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Else
            Dim MENSAGEM As String = "Os campos não estão preenchidos correctamente!"
            MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub FzConfigUsusrios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
    End Sub

    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click

        ACTUALIZAR()

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub textoLimiteDeTentativas_OnValueChanged(sender As Object, e As EventArgs) Handles textoLimiteDeTentativas.OnValueChanged

    End Sub

    Private Sub BUSCAR_LOCAL()
        ' A picked folder is accepted only if it exists; a pick that does not exist puts the
        ' "Sistema" marker back.
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dir As String = FolderBrowserDialog1.SelectedPath
            If My.Computer.FileSystem.DirectoryExists(dir) Then
                textoLocal.Text = dir
                VALIDAT_CAMPOS()
            Else
                Dim MESAGEM As String = "Não escolheu um director válido!"
                MessageBox.Show(MESAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                textoLocal.Text = "Sistema"
            End If
        Else
            ' On cancel, an existing folder already in the box is kept, and anything else becomes
            ' "Sistema".
            If Not My.Computer.FileSystem.DirectoryExists(textoLocal.Text) Then textoLocal.Text = "Sistema"
        End If
    End Sub

    Private Sub comboLocalGeral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboLocalGeral.SelectedIndexChanged
        Dim local_combo As String = UCase(comboLocalGeral.Text)

        ' Any placeholder word resets the location to "Sistema" and hides the browse button, so no
        ' folder can be picked in this mode.
        If local_combo = "SISTEMA" Or local_combo = "LOCAL" Or local_combo = "VAZIO" Then
            textoLocal.Text = "Sistema"
            botaoBuscarLocal.Visible = False

        ElseIf Not My.Computer.FileSystem.DirectoryExists(textoLocal.Text) Then
            botaoBuscarLocal.Visible = True
            textoLocal.Text = ""
        Else

        End If

        VALIDAT_CAMPOS()
    End Sub

    Private Sub botaoBuscarLocal_Click(sender As Object, e As EventArgs) Handles botaoBuscarLocal.Click
        BUSCAR_LOCAL()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim VERIFICADOR_DE_BACK_UP As New Lanrobex.CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL)
        ' The secondary location comes from NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO, not from textoLocal,
        ' so unsaved edits on this form do not change where the copy goes.
        Dim U1_Local_do_BackUp_Secundario = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Local_do_BackUp_Secundario
        Dim n_foi_feito_o_back_up_hoje As Boolean = True


        Dim String_Local As String = LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL
        Dim VERIFICADOR_DE_BACK_UP_LOCAL As New Lanrobex.CopiasSigenatica(String_Local)

        Dim sem_back_up_local_hoje As Boolean = Not VERIFICADOR_DE_BACK_UP_LOCAL.ja_houve_back_up_hoje(Now.Date)


        ' No zero padding: day 5 of month 3 gives "_5_3_" before the year. Now is read once, so
        ' all parts come from the same date.
        Dim AGORA As Date = Now
        Dim NOME_DO_BANCO = "AutoBackUp_" + AGORA.Day.ToString + "_" + AGORA.Month.ToString + "_" + AGORA.Year.ToString

        ' The Boolean result decides between the welcome notice and the unavailable-server error
        ' shown below.
        Dim FOI_FEITO_O_BACK_UP_LOCAL As Boolean = VERIFICADOR_DE_BACK_UP.EXECTAR_UM_BACK_UP_DO_SERVIDOR33(NOME_DO_BANCO,
                                                       False,
                                                       n_foi_feito_o_back_up_hoje,
                                                       EU2.USER_NAME,
                                                  VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_Completo_do_Banco,
                                                  VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Copias,
                                                  U1_Local_do_BackUp_Secundario
                                                       )

        If FOI_FEITO_O_BACK_UP_LOCAL Then
            Dim PARTE1 As String = "Bem vindo(a), " + EU2.Adjectivo + vbNewLine

            Dim PARTE2 As String = "Para garantir a segurança dos dados" + vbNewLine +
                                     "Efectuamos uma cópia de segurança automática."
            Dim PARTE3 As String = vbNewLine + vbNewLine +
                                     "Desejamos-lhe um bom trabalho."


            Dim mensagem As String = PARTE1 + PARTE2 + PARTE3
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            Dim mensagem, mensagemA, mensagemB As String

            mensagemA = "O SERVIDOR DE CÓPIAS DE SEGURANÇÃO NÃO ESTÁ DISPONÍVEL"

            mensagemB = ""

            mensagem = mensagemA + mensagemB

            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
