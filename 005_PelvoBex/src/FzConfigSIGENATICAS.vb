' Lets a privileged user view and edit the program's certification constants, company details, RSA
' key pair and server location. On load it fills the controls from the shared dd object and from
' locally stored system variables, and the editing tabs start enabled only if the edit switch is
' on. Saving sends the constants to dd in two calls and stores the two keys as local variables,
' and success is reported only when all three steps succeed. A separate button saves the server
' path and restarts the application, and another checks that a chosen PEM public key pairs with
' the stored private key.
Imports Lanrobex
Imports Torvalor

Public Class FzConfigSIGENATICAS
    ''' <summary>
    ''' dd is the one instance used both to read the constants on load and to write them on save,
    ''' built from VARIAVEIS_DE_CONEXAO.dalbenia's connection string when the form is created.
    ''' </summary>
    Dim dd As New Lanrobex.ConstantesSIGENATICAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Copies each stored constant into its matching control; ACTUALIZAR later reads the same
    ''' controls back, so a control added here needs a matching read there.
    ''' </summary>
    Private Sub BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        Dim CONETO As New Lanrobex.ConstantesSIGENATICAS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The values shown come from this fetch through dd, which replaces the instance created on
        ' the line above.
        CONETO = dd.BUSCAR_VARIAVEIS_DO_PROGRAMADOR
        selectorEstamosEmTeste.Checked = CONETO.SIGE_Estamos_em_teste
        selectorIgualarNIF.Checked = CONETO.NifDoCompradorEhoDoConsumidorFinal
        selectorMostrarMotivoDeIsencao.Checked = CONETO.MostrarCodigoMotivoIsencao
        textoCertificado.Text = CONETO.SIGE_NumeroCertificadoAGT
        textoNomeDoAplicativo.Text = CONETO.SIGE_NomeApp
        textoVersãoDoAplicativo.Text = CONETO.SIGE_Versao_do_APP
        textoInfoRodapePublicidade.Text = CONETO.SIGE_InfoRodapeSIGE
        textoInfoCertificadoAGT.Text = CONETO.SIGE_InfoRodapeAGT
        textoLema.Text = CONETO.SIGE_Lema
        selectorCambiarModeloFactura.Checked = CONETO.CambiarFacturaTempoReal
        selectorUsarSeriesManuais.Checked = CONETO.UsarSerieManual
        selectorUsarSeriesIntegradas.Checked = CONETO.UsarSerieIntegrada
        textoVersaoDaChave.Text = CONETO.SIGE_Versao_da_chave
        textoNomeEmpresa.Text = CONETO.SIGE_NomeDaEmpresa
        textoNifEmpresa.Text = CONETO.SIGE_NIF_da_empresa
        textoTelefoneEmpresa.Text = CONETO.SIGE_TelefoneDaEmpresa
        textoEmailEmpresa.Text = CONETO.SIGE_EmailDaEmpresa
        textoAnoValidacao.Text = CONETO.SIGE_AnoDeValidacao
        textoEndereco.Text = CONETO.SIGE_EnderecoDaEmpresa
        textoInformacaoBancaria.Text = CONETO.SIGE_InformacaoBancaria
        textoMensagemPadrao.Text = CONETO.SIGE_TituloDaMessageBoxPadrao
        textoMensagemValidacao.Text = CONETO.SIGE_TituloDaMessageBoxValidacao
        comboModuloInicial.Text = CONETO.SIGE_Modulo_padrao
        textoChavePrivada.Text = CONETO.Chave_privadaXML
        textoChavePublica.Text = CONETO.Chave_publicaXML
        comboNifConsumidorFinalFactura.Text = CONETO.NIF_ConsumidorFinalFacturas
        comboNifConsumidorFinalSaft.Text = CONETO.NIF_ConsumidorFinalSAFT
    End Sub
    ''' <summary>
    ''' Validates, then saves in three independent steps. Nothing is written unless the certificate
    ''' field is non-empty and the year parses as an integer: "2024" goes on as 2024, while "20a4"
    ''' or an empty year field shows a warning and returns.
    ''' </summary>
    Private Sub ACTUALIZAR()
        If textoCertificado.Text.Length > 0 Then
            Dim AnoValidacaoLido As Integer
            If Not Integer.TryParse(textoAnoValidacao.Text, AnoValidacaoLido) Then
                MessageBox.Show("Por favor, informe um ano de validação numérico", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim SIGE_Estamos_em_teste As Boolean = selectorEstamosEmTeste.Checked
            Dim NifDoCompradorEhoDoConsumidorFinal As Boolean = selectorIgualarNIF.Checked
            Dim SIGE_NumeroCertificadoAGT As String = textoCertificado.Text
            Dim Chave_privadaXML As Object
            Dim Chave_publicaXML As Object
            Chave_privadaXML = textoChavePrivada.Text
            Chave_publicaXML = textoChavePublica.Text
            Dim SIGE_NomeApp As String = textoNomeDoAplicativo.Text
            Dim SIGE_Versao_do_APP As String = textoVersãoDoAplicativo.Text
            Dim SIGE_InfoRodapeSIGE As String = textoInfoRodapePublicidade.Text
            Dim SIGE_InfoRodapeAGT As String = textoInfoCertificadoAGT.Text
            Dim SIGE_Lema As String = textoLema.Text
            Dim NIF_ConsumidorFinalFacturas As String = comboNifConsumidorFinalFactura.Text
            Dim NIF_ConsumidorFinalSAFT As String = comboNifConsumidorFinalSaft.Text
            Dim MostrarCodigoMotivoIsencao As String = selectorMostrarMotivoDeIsencao.Checked
            Dim CambiarFacturaTempoReal As String = selectorCambiarModeloFactura.Checked
            Dim UsarSerieManual As Boolean = selectorUsarSeriesManuais.Checked
            Dim UsarSerieIntegrada As Boolean = selectorUsarSeriesIntegradas.Checked
            ' First group of constants, passed in the order ACTUALIZAR_PARTE1 takes them; the
            ' returned string is converted with CBool below.
            Dim PrimeiraParte As String = dd.ACTUALIZAR_PARTE1(SIGE_Estamos_em_teste, SIGE_NumeroCertificadoAGT, Chave_privadaXML, Chave_publicaXML, SIGE_NomeApp, SIGE_Versao_do_APP, SIGE_InfoRodapeSIGE, SIGE_InfoRodapeAGT, SIGE_Lema, NIF_ConsumidorFinalFacturas, NIF_ConsumidorFinalSAFT, NifDoCompradorEhoDoConsumidorFinal, MostrarCodigoMotivoIsencao, CambiarFacturaTempoReal, UsarSerieManual, UsarSerieIntegrada)
            Dim SIGE_Versao_da_chave As String = textoVersaoDaChave.Text
            Dim SIGE_NomeDaEmpresa As String = textoNomeEmpresa.Text
            Dim SIGE_NIF_da_empresa As String = textoNifEmpresa.Text
            Dim SIGE_EmailDaEmpresa As String = textoEmailEmpresa.Text
            Dim SIGE_TelefoneDaEmpresa As String = textoTelefoneEmpresa.Text
            Dim SIGE_AnoDeValidacao As Integer = AnoValidacaoLido
            Dim SIGE_EnderecoDaEmpresa As String = textoEndereco.Text
            Dim SIGE_InformacaoBancaria As Object = textoInformacaoBancaria.Text
            Dim SIGE_TituloDaMessageBoxPadrao As String = textoMensagemPadrao.Text
            Dim SIGE_TituloDaMessageBoxValidacao As String = textoMensagemValidacao.Text
            Dim SIGE_Modulo_padrao As String = comboModuloInicial.Text
            ' Second group, which takes the year parsed at the start rather than the raw text of
            ' the field.
            Dim SegundaParte As String = dd.ACTUALIZAR_PARTE2(SIGE_Versao_da_chave, SIGE_NomeDaEmpresa, SIGE_NIF_da_empresa, SIGE_EmailDaEmpresa, SIGE_TelefoneDaEmpresa, SIGE_AnoDeValidacao, SIGE_EnderecoDaEmpresa, SIGE_InformacaoBancaria, SIGE_TituloDaMessageBoxPadrao, SIGE_TituloDaMessageBoxValidacao, SIGE_Modulo_padrao)
            ' The keys are also stored as local system variables, so the same key text is kept
            ' both with the constants and locally.
            Dim TerceiraParte As Boolean = ACTUALIZAR_CHAVES_LOCALMENTE(Chave_privadaXML, Chave_publicaXML)
            ' A step is not undone when another one fails, so the warning branch can follow a save
            ' that partly went through.
            If CBool(PrimeiraParte) And CBool(SegundaParte) And TerceiraParte Then
                ' Runs only after all three steps report success, and is given EU2.USER_NAME.
                Call Carregar_Valores(EU2.USER_NAME)
                Dim Mensagem As String = "As definições foram gravadas com sucesso"
                Dim titullo As String = "JALNEVAN/Notificação"
                MessageBox.Show(Mensagem, titullo, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                Dim Mensagem As String = "Algumas constantes não foram actualizadas!" & vbNewLine & "Por favor, revê os dados e tente novamente."
                Dim titullo As String = "JALNEVAN/Notificação"
                MessageBox.Show(Mensagem, titullo, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Else
            Dim Mensagem As String = "Por favor, informe o nº do Certificado (AGT)"
            Dim titullo As String = "JALNEVAN/Notificação para o Programador"
            MessageBox.Show(Mensagem, titullo, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Stores the private key under "MyNsabi" and the public key under "MyNsabiYeto"; Button1_Click
    ''' reads "MyNsabi" back. Both writes always run, and the result is True only when both report
    ''' success.
    ''' </summary>
    Private Function ACTUALIZAR_CHAVES_LOCALMENTE(ByVal Chave_Privada50 As Object, ByVal Chave_Publica50 As Object) As Boolean
        Dim Parte1 As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_BIG_STRING_DO_SISTEMA("MyNsabi", Chave_Privada50)
        Dim Parte2 As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_BIG_STRING_DO_SISTEMA("MyNsabiYeto", Chave_Publica50)
        If Parte1 And Parte2 = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The constants load first, then the server field; setting a radio button there fires its
    ''' CheckedChanged handler. The tabs here follow the edit switch directly, without the key
    ''' prompt that HABILITAR_DESABILITAR shows when the switch is toggled.
    ''' </summary>
    Private Sub FzConfigSIGENATICAS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        BUSCAR_CONSTANTES_DO_ESTADOVALORES()
        BUSCAR_DADOS_LOCAIS()
        TabControl1.Enabled = selectorEdicao.Checked
    End Sub
    Private Sub botaoSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSalvar.Click
        ACTUALIZAR()
    End Sub
    ''' <summary>
    ''' Each link opens its form modally with ShowDialog, blocking this form until that one closes;
    ''' every linked form except LinkLabel1's is kept off the taskbar.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim FM As New FrmMoedas
        FM.ShowInTaskbar = False
        FM.ShowDialog()
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim FORM As New F00MenuModulos
        FORM.ShowInTaskbar = False
        FORM.ShowDialog()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim FORM As New FrmFormasPgmto
        FORM.ShowDialog()
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim ZZ As New F03MenuActEcon
        ZZ.ShowInTaskbar = False
        ZZ.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs on every toggle of the edit switch, whether it is turned on or off. When the
    ''' executable's folder ends in bin\Debug the tabs follow the switch at once; otherwise a
    ''' security key is asked for and the tabs change only if it is accepted.
    ''' </summary>
    Private Sub HABILITAR_DESABILITAR()
        If Application.StartupPath.EndsWith("bin\Debug") = True Then
            TabControl1.Enabled = selectorEdicao.Checked
        Else
            ' The typed key is upper-cased before the check; a cancelled InputBox gives an empty
            ' string, which goes through the same check.
            Dim PASSWORD As String = UCase(InputBox("DIgite a cheve de segurança:", "Autenticação (Nando crazy key)"))
            ' Both the user check for EU2.USER_NAME with the typed key and
            ' EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA must hold; And evaluates both sides.
            If Torvalor.UniversalForms.Utilizador.ESTE_USUARIO_EXISTE(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, PASSWORD) And EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA Then
                TabControl1.Enabled = selectorEdicao.Checked
            Else
                ' On failure the tab state is left as it was.
                MessageBox.Show("Chave de segurança errada!" & vbNewLine & "You can se Nando Crazy Key", "Programador/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub selectorEdicao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectorEdicao.CheckedChanged
        HABILITAR_DESABILITAR()
    End Sub
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim FORM As New FrmMotivodDeIsencao
        FORM.ShowInTaskbar = False
        FORM.ShowDialog()
    End Sub
    ''' <summary>
    ''' Saves the server field as the "Servidor" system variable, the same name BUSCAR_DADOS_LOCAIS
    ''' reads on load.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS_LOCAIS()

        ' An empty field writes nothing and only shows an error.
        If textoServidor.Text <> String.Empty Then
            Dim Parte1 As String = textoServidor.Text
            Dim Parte2 As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Servidor", Parte1)
            If Parte2 Then
                Dim MENSAGEM_A_EXIBIR1 As String = "O Servidor foi actualizado com sucesso!"
                Dim MENSAGEM_A_EXIBIR2 As String = "O Sistema será reiniciado!"
                Dim MENSAGEM_A_EXIBIR As String = MENSAGEM_A_EXIBIR1 & vbNewLine & MENSAGEM_A_EXIBIR2
                Dim TITTULO_DA_NOTIFICACAO As String = "JALNEVAN/Notification for Developer"
                ' The new server value takes effect only through the restart that follows this
                ' message.
                MessageBox.Show(MENSAGEM_A_EXIBIR, TITTULO_DA_NOTIFICACAO, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
                Application.Restart()
                End
            Else
                Dim MENSAGEM_A_EXIBIR1 As String = "Não foi possível actualizar o caminho do servidor!"
                Dim MENSAGEM_A_EXIBIR2 As String = "Por favor, tente novamente!"
                Dim MENSAGEM_A_EXIBIR As String = MENSAGEM_A_EXIBIR1 & vbNewLine & MENSAGEM_A_EXIBIR2
                Dim TITTULO_DA_NOTIFICACAO As String = "JALNEVAN/Notification for Developer"
                MessageBox.Show(MENSAGEM_A_EXIBIR, TITTULO_DA_NOTIFICACAO, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim MENSAGEM_A_EXIBIR1 As String = "Por favor, informe o caminho do servidor!"
            Dim MENSAGEM_A_EXIBIR2 As String = "Por favor, tente novamente!"
            Dim MENSAGEM_A_EXIBIR As String = MENSAGEM_A_EXIBIR1 & vbNewLine & MENSAGEM_A_EXIBIR2
            Dim TITTULO_DA_NOTIFICACAO As String = "JALNEVAN/Notification for Developer"
            MessageBox.Show(MENSAGEM_A_EXIBIR, TITTULO_DA_NOTIFICACAO, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ACTUALIZAR_DADOS_LOCAIS()
    End Sub
    ''' <summary>
    ''' Shows the stored server value and selects the matching radio button: "LOCAL" and "AQUI"
    ''' compare in any letter case, the fixed folder path must match exactly, and any other value
    ''' selects the free-choice button.
    ''' </summary>
    Private Sub BUSCAR_DADOS_LOCAIS()
        Dim varDeComparar As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Servidor")
        textoServidor.Text = varDeComparar


        If UCase(varDeComparar) = "LOCAL" Then
            ' Checking a radio button runs its handler, which overwrites the field, so a stored
            ' "local" is displayed as "Local".
            RadioButton2.Checked = True
            Exit Sub
        ElseIf UCase(varDeComparar) = "AQUI" Then
            RadioButton1.Checked = True
            Exit Sub
        ElseIf varDeComparar = "C:\O SOFTWARE\1-Empresarial\sigeEP\PelvoBex\bin\Debug" Then
            RadioButton3.Checked = True
            Exit Sub
        Else
            RadioButton4.Checked = True
            ' Set again because RadioButton4's handler clears the field when it becomes checked.
            textoServidor.Text = varDeComparar
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' These handlers do not test Checked, so each also runs when its button is cleared. Each fixed
    ''' choice writes its value and locks both the field and the folder button.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        textoServidor.Text = "Aqui"
        Button3.Enabled = False
        textoServidor.Enabled = False
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        textoServidor.Text = "Local"
        Button3.Enabled = False
        textoServidor.Enabled = False
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        textoServidor.Text = "C:\O SOFTWARE\1-Empresarial\sigeEP\PelvoBex\bin\Debug"
        Button3.Enabled = False
        textoServidor.Enabled = False
    End Sub
    ''' <summary>
    ''' Clears the field and enables only the folder button, so a custom path can be entered only by
    ''' browsing; the field itself stays disabled.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        textoServidor.Text = ""
        Button3.Enabled = True
        textoServidor.Enabled = False
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' A result of "VAZIO", in any letter case, is taken as no folder chosen and empties the
        ' field, which ACTUALIZAR_DADOS_LOCAIS then rejects as empty.
        Dim CAMINHO As String = Ficheiro.BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC
        If UCase(CAMINHO) <> "VAZIO" Then
            textoServidor.Text = CAMINHO
        Else
            textoServidor.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks a public key file against the stored private key without saving anything. The chosen
    ''' .txt file is read as PEM text, converted to XML form, and compared with the "MyNsabi" value
    ''' that ACTUALIZAR_CHAVES_LOCALMENTE stores.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.Filter = "Arquivos de texto (*.txt)|*.txt"
        openFileDialog1.ShowDialog()

        Dim TEXT As String = Ficheiro2.LER_FICHEIRO(openFileDialog1.FileName)
        Dim TEXTOO As String = Torvalor.TorvalorRSA.CONVERTER_CHAVE_PUBLICA_PEM_PARA_XML(TEXT)

        Dim minHavePrivada As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("MyNsabi")
        ' The result only picks between the matching and non-matching messages below.
        Dim ParidadeVerificada As Boolean = Lanrobex.AssinaturaDIgital.VERIFICAR_PARIDADE_DAS_CHAVES(minHavePrivada, TEXTOO)

        If ParidadeVerificada = True Then
            Dim MENSAGEM As String = "COORECTO" & vbNewLine & "A CHAVE PRIVADA LOCAL E A CHAVE PÚBLICA QUE INFORMOU, SÃO PARES"
            Dim titulo As String = "Manutenção de Chaves"
            MessageBox.Show(MENSAGEM, titulo, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim MENSAGEM As String = "LAMENTAMOS!" & vbNewLine & "A CHAVE PRIVADA LOCAL E A CHAVE PÚBLICA QUE INFORMOU, NÃOSÃO PARES"
            Dim titulo As String = "Manutenção de Chaves"
            MessageBox.Show(MENSAGEM, titulo, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
