''' <summary>
''' Main window of the attendance book: a timer keeps rebuilding a date-and-time footer label, and
''' menu items and buttons open other dialogs, passing each the values held in the footer labels
''' (employee code, page code). The employee lookup resolves the signing code in
''' rodapeCodigoAssinatura into a name greeting and into rodapeCodigoFuncionario, so the dialogs
''' that copy that label show whatever the last lookup left there. The password dialog refreshes the
''' signing code after it closes. Other handlers confirm before quitting, create today's diary when
''' none exists, and store a new server path before restarting the application.
''' </summary>
Public Class F000TESTE

    ''' <summary>
    ''' Builds the footer text as "weekday, day DE month DE year   hour: minute: second", with the
    ''' time parts read from one call to Now and each date part from its own call.
    ''' </summary>
    Private Sub MOSTRAR_DATA()
        Dim Hour, minutos, segundos As String
        Dim DIA_Numerico, DIA_Comp, MES_comp, DiaDaSemana, MES_Letras As String
        Dim ANO, DataLEtras, HoraLetras, TudoJunto As String

        ' The clock parts are all taken from this one snapshot, so hour, minute and second always
        ' belong to the same instant.
        Dim agora As Date = Now
        segundos = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(agora.Second, 2)
        minutos = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(agora.Minute, 2)
        Hour = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(agora.Hour, 2)

        DIA_Numerico = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
        Dim ljm As Lanrobex.Lumingo = New Lanrobex.Lumingo(Now.Date, True)
        DiaDaSemana = ljm.Nome_do_Dia
        MES_comp = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
        MES_Letras = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        ANO = Torvalor.Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Year, 2)

        DataLEtras = DiaDaSemana & ", " & DIA_Numerico & " DE " & MES_Letras & " DE " & ANO
        HoraLetras = Hour & ": " & minutos & ": " & segundos
        TudoJunto = DataLEtras & "   " & HoraLetras
        ' Called on every Timer1 tick, so the label changes only as often as the timer fires.
        textoHoraActual.Text = TudoJunto
    End Sub

    ''' <summary>
    ''' Each tick rebuilds the whole footer string from scratch; no state is kept between ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        MOSTRAR_DATA()
    End Sub

    ''' <summary>
    ''' Looks up the employee whose signing code sits in rodapeCodigoAssinatura and fills the
    ''' greeting and rodapeCodigoFuncionario, which the dialog-opening handlers below then copy.
    ''' </summary>
    Private Sub BUSCAR_DADOS_DO_FUNCIONARIO()
        Dim codigoDeAssinaturaSuportado As String
        Dim existe As Boolean

        Dim FA As Lanrobex.AssinaturaDoLivroDePontos = New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim Func As Lanrobex.Funcionario = New Lanrobex.Funcionario(dalbenia.String_de_Conexao)

        codigoDeAssinaturaSuportado = rodapeCodigoAssinatura.Text
        ' The existence check comes first so that the two attribute lookups below run only for a
        ' code that matches an employee.
        existe = Func.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(codigoDeAssinaturaSuportado)
        Dim nomeCompleto As String = ""

        Dim codigoFuncionario As String = ""
        Dim codigoPagina As String = ""
        ' The page code is read here but only used in the signature lookup on the matching branch.
        codigoPagina = rodapeCodigoPagina.Text

        If existe = True Then
            nomeCompleto = Func.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("Nome", codigoDeAssinaturaSuportado)
            codigoFuncionario = Func.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("CodigoFuncionario", codigoDeAssinaturaSuportado)

            textoNomeCompleto.Text = "Olá, Sr. " & nomeCompleto
            rodapeCodigoFuncionario.Text = codigoFuncionario
            Dim Func2 As Lanrobex.FuncionarioAssinante = New Lanrobex.FuncionarioAssinante(dalbenia.String_de_Conexao)
            Dim FA2 As Lanrobex.AssinaturaDoLivroDePontos = New Lanrobex.AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
            Func2 = FA2.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(codigoPagina, codigoFuncionario)

        Else
            nomeCompleto = "000000000000"
            codigoFuncionario = "0"

            textoNomeCompleto.Text = "Nenhum funcionário encontrado"
            ' When no employee matches, "0" is what every later dialog receives as the employee
            ' code.
            rodapeCodigoFuncionario.Text = "0"
        End If
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Only Enter (character 13) triggers the lookup; every other key is left to the text box as
    ''' typed.
    ''' </summary>
    Private Sub textoCodigoAssinante_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            BUSCAR_DADOS_DO_FUNCIONARIO()
        End If
    End Sub

    Private Sub VerResumoMensalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerResumoMensalToolStripMenuItem.Click
        ' Unlike Button6 and Button7, this path sets no rodapeDocumento, so the report form gets
        ' only the employee code.
        Dim frt As FrmRelatorio = New FrmRelatorio
        frt.ShowInTaskbar = False

        frt.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        frt.ShowDialog()
    End Sub

    Private Sub FecharOLivroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FecharOLivroToolStripMenuItem.Click


        Dim resp As DialogResult

        resp = MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "JALNEVAN/Confirmação de saída!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Any answer other than Yes, including closing the box, leaves the application running.
        If resp = DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub TrocarMinhaSenhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrocarMinhaSenhaToolStripMenuItem.Click
        Dim frt As F01AlterarSenha = New F01AlterarSenha
        frt.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        ' ShowDialog blocks, so the signing code below is re-read only after the password dialog
        ' has closed.
        frt.ShowDialog()
        ' The later lookups by signing code need the password as it is now stored.
        rodapeCodigoAssinatura.Text = New Lanrobex.Funcionario(dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_ASSINATURA(rodapeCodigoFuncionario.Text)
    End Sub


    ''' <summary>
    ''' Opens the absence justification dialog for the current month and year of the employee in the
    ''' footer.
    ''' </summary>
    Private Sub VER_FALTAS()
        Dim codigoFuncionario As String
        codigoFuncionario = rodapeCodigoFuncionario.Text
        Dim frt As F02JustificacaoDeFaltas2 = New F02JustificacaoDeFaltas2
        frt.rodapeCodigoFuncionario.Text = codigoFuncionario
        ' CStr adds no padding, so March arrives as "3" and not "03".
        frt.rodapeMes.Text = CStr(Now.Month)
        frt.rodapeAno.Text = CStr(Now.Year)
        frt.textoPeriodo.Text = "-----"
        frt.ShowDialog()
    End Sub

    Private Sub BunifuThinButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BunifuThinButton21.Click
        VER_FALTAS()
    End Sub

    Private Sub ABRIR_DIARIO()
        ' Only the date part is kept, so the diary check and creation work on the whole day
        ' regardless of the clock time.
        Dim hoje As Date = Now.Date

        Dim DiaR As Lanrobex.Diario = New Lanrobex.Diario(dalbenia.String_de_Conexao)
        ' A diary is created only when the check returns False; if one already exists for today
        ' the method ends without any message.
        If DiaR.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(hoje) = False Then

            Dim resp As Boolean
            ' The outcome of this single creation attempt decides which message is shown; a
            ' failure is not retried.
            resp = DiaR.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(hoje, False, "Admin")

            If resp = True Then
                MessageBox.Show("O diário foi aberto com sucesso!")
            Else
                MessageBox.Show("Não foi possível iniciar o diário. Contacte o Administrador!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub BrirDiárioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrirDiárioToolStripMenuItem.Click
        ABRIR_DIARIO()
    End Sub

    ''' <summary>
    ''' Reads a folder path and saves it as the "Servidor" system string, restarting the application
    ''' only after a successful save.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS_LOCAIS()
        Dim SERVIDOR As String = Torvalor.Ficheiro2.BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC
        Dim resp As Boolean
        ' UCase makes the "VAZIO" check case-insensitive, so "vazio" or "Vazio" also ends in the
        ' "Falha" message with nothing saved.
        If UCase(SERVIDOR) <> "VAZIO" Then
            resp = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Servidor", SERVIDOR)

            If resp = True Then
                Dim msg1 As String = String.Concat("O Servidor foi actualizado com sucesso!")
                Dim msg2 As String = String.Concat("O Sistema será reiniciado!")
                Dim msg3 As String = msg1 & vbNewLine & msg2
                MessageBox.Show(msg3, "JALNEVAN/Notification for Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The restart follows the success message, so the user sees it before the
                ' application closes.
                Application.Restart()
            Else
                Dim msg1 As String = String.Concat("Não foi possível actualizar o caminho do servidor!")
                Dim msg2 As String = String.Concat("Por favor, tente novamente!")
                Dim msg3 As String = msg1 & vbNewLine & msg2
                MessageBox.Show(msg3, "JALNEVAN/Notification for Developer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Falha")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ACTUALIZAR_DADOS_LOCAIS()
    End Sub

    ''' <summary>
    ''' Button2, Button4 and Button5 open the same day-book form with the same employee and page
    ''' codes and differ only in rodapeModelo ("01", "02", "03").
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim codigoFuncionario As String = rodapeCodigoFuncionario.Text
        Dim codigoPagina As String = rodapeCodigoPagina.Text
        Dim frt As FrtLivroDia = New FrtLivroDia
        frt.rodapeCodigoFuncionario.Text = codigoFuncionario
        frt.rodapeCodigoPagina.Text = codigoPagina
        frt.rodapeModelo.Text = "01"
        frt.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim codigoFuncionario As String = rodapeCodigoFuncionario.Text
        Dim codigoPagina As String = rodapeCodigoPagina.Text
        ' This interval form receives the employee and page codes but no model value.
        Dim frt As FrmIntervaloAbertura = New FrmIntervaloAbertura
        frt.rodapeCodigoFuncionario.Text = codigoFuncionario
        frt.rodapeCodigoPagina.Text = codigoPagina
        frt.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim codigoFuncionario As String = rodapeCodigoFuncionario.Text
        Dim codigoPagina As String = rodapeCodigoPagina.Text
        Dim frt As FrtLivroDia = New FrtLivroDia
        frt.rodapeCodigoFuncionario.Text = codigoFuncionario
        frt.rodapeCodigoPagina.Text = codigoPagina
        frt.rodapeModelo.Text = "02"
        frt.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim codigoFuncionario As String = rodapeCodigoFuncionario.Text
        Dim codigoPagina As String = rodapeCodigoPagina.Text
        Dim frt As FrtLivroDia = New FrtLivroDia
        frt.rodapeCodigoFuncionario.Text = codigoFuncionario
        frt.rodapeCodigoPagina.Text = codigoPagina
        frt.rodapeModelo.Text = "03"
        frt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Button6 and Button7 open the same report form and differ only in the model written to
    ''' rodapeDocumento ("01" here, "02" there).
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim modelo_relatorio As String = "01"

        Dim frt As FrmRelatorio = New FrmRelatorio
        frt.ShowInTaskbar = False
        frt.rodapeDocumento.Text = modelo_relatorio
        frt.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        frt.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim modelo_relatorio As String = "02"

        Dim frt As FrmRelatorio = New FrmRelatorio
        ' The order of these assignments does not matter, since all of them are made before
        ' ShowDialog opens the form.
        frt.rodapeDocumento.Text = modelo_relatorio
        frt.ShowInTaskbar = False
        frt.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
        frt.ShowDialog()
    End Sub

End Class
