' Runs the sign-in screen for the points book. An employee types a signature code and presses
' Enter or the enter button. That first makes sure today's diary exists, creating it if needed,
' and then looks for today's book page. If the page exists, the code is matched to an employee,
' and the name and codes go to an F000TESTE form that is shown modally while this one hides. If
' there is no page, a new one is created only when Eu_posso_rubricar10 allows it, and every
' database helper is built from the shared String_de_Conexao.
Imports Lanrobex
Public Class F000LOGIN_TESTE

    '<=========================SAIR_DO_APLICATIVO=========================>


    ''' <summary>
    ''' Pede confirmação ao usuário e fecha a aplicação
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SAIR_DO_APLICATIVO()
        Dim resposta As DialogResult
        resposta = MessageBox.Show("Tem certeza de que deseja fechar a aplicação?",
                                   "JALNEVAN/Confirmação de saída!",
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question)
        ' Application.Exit runs only on Yes; any other answer leaves the form open unchanged.
        If resposta = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        Else

        End If
    End Sub


    '<=========================ENTAR_PARA_ASSINATURA_SO=========================>


    ''' <summary>
    ''' CONFIRMA A RUBRICACAO E REDIRECIONA O USUARIO
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ENTAR_PARA_ASSINATURA_SO()
        ' Working-hours, overtime, INSS and salary-calculation settings are copied from shared
        ' values so they can be stored on a new page if one must be created below.
        Dim A As Integer = Hora_de_entrada
        Dim B As Integer = Minuto_de_entrada
        Dim C As Integer = Hora_de_Saida
        Dim D As Integer = Minuto_de_Saida
        Dim E As Boolean = AutoHoraExtra10
        Dim F As Boolean = ColectarINSS60
        Dim G As String = TipoDeCalculoSalarial
        Dim livro As PaginaDoLivroDePontos = New PaginaDoLivroDePontos(String_de_Conexao)
        Dim assinaturas As AssinaturaDoLivroDePontos = New AssinaturaDoLivroDePontos(String_de_Conexao)
        Dim pessoal As Funcionario = New Funcionario(String_de_Conexao)

        ' valorNaoApresentado is passed twice to ADICIONAR_PAGINA_NO_LIVRO, so a newly created
        ' page gets "0" in both of those fields.
        Dim valorNaoApresentado As String = "0"
        Dim valorExtraAuto As String = "0"
        Dim ExistePagina As Boolean

        ' Now.Date.Date drops the time, so the page check and the page-code lookup both use
        ' today's date at midnight.
        ExistePagina = livro.EISTE_UMA_PAGINA_PARA_HOJE(Now.Date.Date)

        If ExistePagina = True Then
            Dim codigoDapagina As String = livro.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date.Date)
            Dim codigoDeAssinaturaFuncionario As String = textoSenha.Text
            ' The typed text is passed untrimmed as the signature code, and every attribute lookup
            ' below uses that same text.
            Dim existe As Boolean = pessoal.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(codigoDeAssinaturaFuncionario)
            If existe = True Then
                Dim nomeCompleto As String = pessoal.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("Nome", codigoDeAssinaturaFuncionario)
                Dim cod_fun As String = pessoal.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("CodigoFuncionario", codigoDeAssinaturaFuncionario)
                Dim frm As F000TESTE = New F000TESTE
                ' The footer fields carry the page code, employee code, signature code and
                ' integration flag into the next form, so they must be filled before ShowDialog.
                frm.rodapeCodigoPagina.Text = codigoDapagina
                frm.rodapeCodigoFuncionario.Text = cod_fun
                frm.rodapeCodigoAssinatura.Text = codigoDeAssinaturaFuncionario
                frm.textoNomeCompleto.Text = nomeCompleto
                frm.rodapeEhIntegrado.Text = rodapeEhTintegrado.Text
                Me.Visible = False
                Me.ShowInTaskbar = False
                frm.ShowInTaskbar = True
                ' ShowDialog blocks until F000TESTE closes, and only then does Me.Hide run on this
                ' already invisible form.
                frm.ShowDialog()
                Me.Hide()

            Else
                MessageBox.Show("CÔDIGO INVÁLIDO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            If Eu_posso_rubricar10 = True Then
                Dim codigoDeAssinaturaFuncionario As String = textoSenha.Text


                ' The signing code is written into the page's observations, recording which code
                ' created the page.
                Dim observacoes As String = "Rubricado por(Côdigo de assinatura[" + codigoDeAssinaturaFuncionario + "]"
                Dim existe As Boolean = livro.ADICIONAR_PAGINA_NO_LIVRO(Now.Date.Date, valorNaoApresentado, valorNaoApresentado, observacoes, A, B, C, D, E, F, G)
                ' On success no message is shown and this form stays open, so a later Enter finds
                ' the new page and takes the first branch.
                If existe = True Then

                Else
                    Dim msg As String = "Não foi possível rubricar o livro!" + vbNewLine + "Tente novamente ou comunique o Adminstrador"
                    MessageBox.Show(msg, "JALNEVAN/Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else

                Dim msg As String = "Lamentamos, mas a página do livro ainda não rubricada hoje!" + vbNewLine
                Dim msg1 As String = "E notamos que o administrador não lhe deu permissão para rubricar o livro."
                Dim msg2 As String = "Por favor, contacte o che do departamento de RH, para aterar as definições."
                Dim msgFinal As String = msg + vbNewLine + msg1 + vbNewLine + msg2
                MessageBox.Show(msgFinal, "JALNEVAN/Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Repeats the same Yes/No exit confirmation as SAIR_DO_APLICATIVO.
    ''' </summary>
    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click
        Dim resposta As DialogResult
        resposta = MessageBox.Show("Tem certeza de que deseja fechar a aplicação?",
                                   "JALNEVAN/Confirmação de saída!",
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question)
        If resposta = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        Else

        End If
    End Sub


    Private Sub textoSenha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoSenha.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the code box signs in just like
        ' botaoEntrar.
        If e.KeyChar = Chr(13) Then
            entrar_mesmo_ja()
        End If
    End Sub

    Private Sub entrar_mesmo_ja()
        Dim hoje As Date = Date.Now.Date
        Dim diarios As Diario = New Diario(String_de_Conexao)
        ' Today's diary must exist before any book page is checked; if it is missing, one is
        ' created with False and "Admin", and sign-in continues only when creation returns True.
        Dim diarioExiste As Boolean = diarios.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(hoje)
        If diarioExiste = True Then
            ENTAR_PARA_ASSINATURA_SO()
        Else
            Dim Funci As Funcionario = New Funcionario(String_de_Conexao)
            Dim CaixaExiste As Boolean = diarios.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(hoje, False, "Admin")
            If CaixaExiste = True Then
                ENTAR_PARA_ASSINATURA_SO()
            Else
                MessageBox.Show("Não foi possível iniciar o diário. Contacte o Administrador!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click
        entrar_mesmo_ja()
    End Sub

    Private Sub selectorMostrar_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrar.CheckedChanged
        ' Checking selectorMostrar turns masking off so the typed code is visible, and unchecking
        ' masks it again.
        textoSenha.UseSystemPasswordChar = Not selectorMostrar.Checked
    End Sub

    Private Sub F000LOGIN_TESTE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removing the border also removes the title bar and its close box.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        INICIAR1222222(rodapeCaminhoDoServidor.Text)
    End Sub


End Class
