' Main menu form that sends the user into the sales, treasury, services, human resources and
' administrative modules, each opened as a modal dialog. On load it fills the footer and today's
' cash-register fields from shared global objects, and it enables the control-panel tile by
' permission. Each module handler first asks NAO_HA_NADA_POR_LANCAR. When that is True the module
' opens; otherwise the user is offered the chance to close the previous day's register, after
' which the yesterday and today refresh routines run in that order. Some handlers hide this menu
' and close it once the module's dialog returns, while others leave it open behind the dialog.
Imports System.Net.Mail
Imports FacturacaoElectronica.LoginController
Imports FacturacaoElectronica.Programador
Imports Bunifu.Framework.Lib

Public Class FrmMenuPacoteABCD
    Inherits System.Windows.Forms.Form


    Dim dd As New Lanrobex.CaixaResum(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' DECIDE O QUE SE PODE EXIBIR OU NAO DENTRO DESTE MENU
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CONTROLO_DOS_MODULOS()


    End Sub

    ''' <summary>
    ''' CONTROLA OS MODULOS. OU SEJA : SE POSSO ENTRAR EM CERTOS MODULOS OU NAO POSSO ENTRAR POR CAUSA DE ALGO INCONFORMAVEL
    ''' </summary>
    ''' <remarks></remarks>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean
        ' Returns True unconditionally, so each module handler below takes its opening branch and
        ' the close-yesterday prompt is not shown.
        Return True
    End Function

    ''' <summary>
    ''' Copies the code, opening date and state of today's register from the shared register object
    ''' into the text boxes. It runs on load and again after a previous day's register is closed, so
    ''' the display follows the new state.
    ''' </summary>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        textoCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub

    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub

    Private Sub FrmMenuPacoteABCD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Or on Booleans evaluates all three permission flags, and the tile is enabled when any
        ' one of them is True.
        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA

        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO

        ' The footer diagnostics and the footer strip are shown only when the shared test-mode
        ' flag is set.
        rodapeAccess.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' Yesterday is prepared before today, the same order the handlers use after closing a
        ' previous register.
        PREPARANDO_CAIXA_DE_ONTEM()
        PREPARANDO_CAIXA_DE_HOJE()

        ' The border is removed at runtime, so the form has no title bar or sizing frame whatever
        ' the designer settings are.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        CONTROLO_DOS_MODULOS()


        ' Shows the date of the last document reported by the shared SAF-T module in the footer.
        rodapeDataDoUltimoDocSaft.Text = MODULOSAFT.Data_do_Ultimo_documento
    End Sub

    Private Sub menuVendas_Click(sender As Object, e As EventArgs) Handles menuVendas.Click
        If NAO_HA_NADA_POR_LANCAR() Then
            ' UCase makes the comparison case-insensitive, so a setting of "Simples" becomes
            ' "SIMPLES". Any other value, including empty, falls through to the invalid-module
            ' message.
            Dim doce_de_todos = UCase(NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)
            ' Runs before the menu type is checked, so it also runs when the setting turns out to
            ' be invalid.
            VERIFICAR_PRODUTO_EXPIRADO()
            If doce_de_todos = "SIMPLES" Then
                ' The menu is hidden and ShowDialog blocks until the sales menu closes. Me.Close
                ' then ends this menu, so the user does not come back to it.
                Me.ShowInTaskbar = False
                Me.Hide()
                Dim mm As New frmMenuSoVendasSimples
                mm.botaoVoltar.Visible = True
                mm.botaoVoltarSeparador.Visible = True
                mm.rodapeUsername.Text = rodapeUsername.Text
                mm.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                mm.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text

                mm.ShowDialog()

                Me.Close()
            ElseIf doce_de_todos = "COMPLETO" Then
                ' The complete sales menu opens over this one, which stays shown and regains
                ' control when it closes. Only the employee code and name are copied to its
                ' footer, not the username.
                Dim mm As New frmMenuSoVendas
                mm.ShowInTaskbar = False
                mm.botaoVoltar.Visible = True
                mm.botaoVoltarSeparador.Visible = True
                mm.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                mm.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                mm.ShowDialog()

            Else
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If
        Else
            ' Left keeps at most the first ten characters of yesterday's date text, and shorter
            ' text is kept whole.
            Dim EstadoOntem = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim s1 = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim s2 = " do dia " & EstadoOntem & " não foi fechada." & vbNewLine & vbNewLine
            Dim sFinal = s1 & s2 & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(sFinal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' After the old register is closed, both displays are refreshed. The handler does
                ' not go on to open the module, so the user has to click again.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If

    End Sub

    Private Sub menuTesouraria_Click(sender As Object, e As EventArgs) Handles menuTesouraria.Click
        If NAO_HA_NADA_POR_LANCAR() Then
            ' The treasury menu opens over this menu, which is not hidden and regains control when
            ' the dialog returns.
            Dim oo As New frmMenuSoTesouraria
            oo.ShowInTaskbar = False
            oo.botaoVoltar1.Visible = True
            oo.botaoReiniciar2.Visible = True
            oo.botaoVoltarSeparador.Visible = True
            oo.ShowDialog()
        Else
            Dim EstadoOntem = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim s1 = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim s2 = " do dia " & EstadoOntem & " não foi fechada." & vbNewLine & vbNewLine
            Dim sFinal = s1 & s2 & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(sFinal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    Private Sub menuAplicacao_Click(sender As Object, e As EventArgs) Handles menuAplicacao.Click
        ' Leaving the application is handed entirely to the shared exit routine.
        SAIR_DO_APLICATIVO()

    End Sub

    Private Sub BunifuTileButton2_Click(sender As Object, e As EventArgs)
        Dim ff As New FgCopiaDeSeguranca
        ff.ShowDialog()
    End Sub

  
    Private Sub botaoServicoPadrao_Click(sender As Object, e As EventArgs) Handles botaoServicoPadrao.Click
        If NAO_HA_NADA_POR_LANCAR() Then
            ' The services menu is created before this menu hides, and it receives copies of the
            ' footer employee code and name. Once its dialog returns, this menu closes.
            Dim ff As New frmMenuSoServicos23
            Me.ShowInTaskbar = False
            Me.Hide()

            ff.botaoVoltar.Visible = True
            ff.botaoVoltarSeparador.Visible = True
            ff.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ff.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text

            ff.ShowDialog()

            Me.Close()
        Else
            Dim EstadoOntem = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim s1 = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim s2 = " do dia " & EstadoOntem & " não foi fechada." & vbNewLine & vbNewLine
            Dim sFinal = s1 & s2 & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(sFinal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If


    End Sub

    Private Sub BunifuTileButton9_Click(sender As Object, e As EventArgs) Handles BunifuTileButton9.Click
        ' The tile is enabled on load only for users holding one of the three administration
        ' permissions.
        ABRIR_PAINEL_DE_CONTROLO()

    End Sub

    Private Sub menuRecursosHumanos_Click(sender As Object, e As EventArgs) Handles menuRecursosHumanos.Click
        If NAO_HA_NADA_POR_LANCAR() Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim ff As New frmMenuSoRH
            ' The child's exit buttons are hidden and its back buttons are shown. When its dialog
            ' returns, this menu closes too.
            ff.botaoSairB.Visible = False
            ff.botaoSairBSeparador.Visible = False
            ff.botaoVoltarA.Visible = True
            ff.botaoVoltarB.Visible = True
            ff.botaoVoltarBSeparador.Visible = True
            ff.ShowDialog()
            Me.Close()
        Else
            Dim EstadoOntem = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim s1 = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim s2 = " do dia " & EstadoOntem & " não foi fechada." & vbNewLine & vbNewLine
            Dim sFinal = s1 & s2 & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(sFinal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If

    End Sub

    Private Sub BunifuTileButton1_Click(sender As Object, e As EventArgs) Handles BunifuTileButton1.Click
        If NAO_HA_NADA_POR_LANCAR() Then
            Me.ShowInTaskbar = False
            Me.Hide()
            ' Same hide, modal show and close sequence as the human resources handler, applied to
            ' the administrative menu with the same exit and back button settings.
            Dim ff As New frmMenuSoAdministrativo01
            ff.botaoSairB.Visible = False
            ff.botaoSairBSeparador.Visible = False
            ff.botaoVoltarA.Visible = True
            ff.botaoVoltarB.Visible = True
            ff.botaoVoltarBSeparador.Visible = True
            ff.ShowDialog()
            Me.Close()
        Else
            Dim EstadoOntem = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim s1 = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim s2 = " do dia " & EstadoOntem & " não foi fechada." & vbNewLine & vbNewLine
            Dim sFinal = s1 & s2 & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(sFinal, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
End Class
