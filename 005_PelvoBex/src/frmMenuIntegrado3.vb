' Main menu that sends the user to each business module and keeps its own footer and cash box
' labels current. On load it fills the footer from the logged-in user, enables the admin tile from
' the user's permissions, and shows the current cash box. Most module buttons pass through the
' same gate: if NAO_HA_NADA_POR_LANCAR is True, the menu hides itself and shows the module form
' modally, then reappears. Otherwise it offers to close the previous day's cash box and refresh
' the labels. NAVEGANDO, EUPOSSO and EU2 hold the shared session state that these handlers read.
Imports Lanrobex
Public Class frmMenuIntegrado3
    ''' <summary>
    ''' Built once per form instance, from the shared connection string in dalbenia, when the form
    ''' is constructed.
    ''' </summary>
    Dim dd As New Lanrobex.CaixaResum(dalbenia.String_de_Conexao)

    Private Sub CONTROLO_DOS_MODULOS()


    End Sub
    ''' <summary>
    ''' Returns True on every call, so each handler that tests it takes its first branch and opens
    ''' its module.
    ''' </summary>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Copies the code, opening date and status of the cash box held in NAVEGANDO.NÓS_A_NOSA_CAIXA
    ''' into the three labels. Load calls it, and so does each handler after the previous day's box
    ''' is closed, so the labels show the box's state at that moment.
    ''' </summary>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        textoCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = CStr(NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura)
        textoEstadoDaCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub
    Private Sub CONTROLAR_VISIBILIDADE()
        ' Or is not short-circuited, so all three permission flags are read. The tile is enabled
        ' if any one of them is True: for example, only GERIR_UTILIZADORES True gives False Or
        ' True Or False, which is True.
        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA
    End Sub
    ''' <summary>
    ''' The order matters: footer and visibility are set first, then the admin tile, then the cash
    ''' box labels, then the last document date.
    ''' </summary>
    Private Sub frmMenuIntegrado3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form has no title bar or border, so it can only be closed through the menu's own
        ' buttons or by code.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO

        ' The access label and the footer panel are shown only while the test flag in the
        ' programmer settings is True.
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CONTROLAR_VISIBILIDADE()
        PREPARANDO_CAIXA_DE_HOJE()
        CONTROLO_DOS_MODULOS()
        ' CStr converts the value to text for display, so the label shows whatever text that
        ' conversion gives for the stored value.
        rodapeDataDoUltimoDocSaft.Text = CStr(MODULOSAFT.Data_do_Ultimo_documento)

    End Sub
    ''' <summary>
    ''' Opens the human resources menu. The exit button and its separator are hidden on that menu
    ''' and the back buttons are shown, so the user returns here rather than leaving the program.
    ''' </summary>
    Private Sub menuRecursosHumanos_Click(sender As Object, e As EventArgs) Handles menuRecursosHumanos.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            ' The menu leaves the taskbar and hides while the module runs. ShowDialog blocks until
            ' the module closes, and only then are the taskbar entry and the window restored.
            Me.ShowInTaskbar = False

            Me.Hide()
            Dim ecr As New frmMenuSoRH
            ecr.botaoSairB.Visible = False
            ecr.botaoSairBSeparador.Visible = False

            ecr.botaoVoltarA.Visible = True
            ecr.botaoVoltarB.Visible = True
            ecr.botaoVoltarBSeparador.Visible = True

            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()
        Else
            ' Left keeps at most the first 10 characters of the date label. A label like
            ' "dd/MM/yyyy HH:mm" shrinks to its "dd/MM/yyyy" part, and a shorter label is kept
            ' whole.
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            ' The module opens only if the user answers Yes. After the old box is closed, the
            ' handler refreshes the labels and ends, so the user must click the module again to
            ' enter it.
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The box to close is named by the text of rodapeCaixaOntem, so that label must
                ' hold the previous day's box code before this runs.
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Picks the simple or the full sales menu from the configured menu mode.
    ''' </summary>
    Private Sub menuVendas_Click(sender As Object, e As EventArgs) Handles menuVendas.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            ' UCase makes the match case-insensitive, so "simples" and "Simples" both select the
            ' simple menu.
            Dim modulo As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)
            ' The product expiry check runs before either sales menu opens, and also when the mode
            ' is invalid.
            ModuloModulos.VERIFICAR_PRODUTO_EXPIRADO()
            If modulo = "SIMPLES" Then
                ' Unlike the full menu, this branch does not hide the main menu. It only removes
                ' it from the taskbar, so it stays visible behind the modal form.
                Dim frmmm As New frmMenuSoVendasSimples
                Me.ShowInTaskbar = False
                frmmm.botaoVoltar.Visible = True
                frmmm.botaoVoltarSeparador.Visible = True

                ' The simple menu receives the username, employee code and name. The full menu
                ' receives only the code and name.
                frmmm.rodapeUsername.Text = rodapeUsername.Text
                frmmm.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                frmmm.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                frmmm.ShowDialog()
                Me.ShowInTaskbar = True


            ElseIf modulo = "COMPLETO" Then
                Dim ecr As New frmMenuSoVendas
                Me.ShowInTaskbar = False
                Me.Hide()
                ecr.botaoVoltar.Visible = True
                ecr.botaoVoltarSeparador.Visible = True
                ecr.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                ecr.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                ecr.ShowDialog()
                Me.ShowInTaskbar = True
                Me.Show()

            Else
                ' For any mode other than the two known ones, only a message is shown, and the
                ' main menu's taskbar and visibility stay as they were.
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If
        Else

            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the treasury menu with its back and restart buttons visible, using the same hide,
    ''' modal show and restore sequence.
    ''' </summary>
    Private Sub menuTesouraria_Click(sender As Object, e As EventArgs) Handles menuTesouraria.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then

            Dim ecr As New frmMenuSoTesouraria
            Me.ShowInTaskbar = False

            Me.Hide()
            ecr.botaoVoltar1.Visible = True
            ecr.botaoReiniciar2.Visible = True
            ecr.botaoVoltarSeparador.Visible = True
            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The exit logic lives entirely in ControladorDeCaixa.
    ''' </summary>
    Private Sub menuAplicacao_Click(sender As Object, e As EventArgs) Handles menuAplicacao.Click

        Call ControladorDeCaixa.SAIR_DO_APLICATIVO()

    End Sub
    ''' <summary>
    ''' Opens the analytic accounting menu as is, with no buttons adjusted on it.
    ''' </summary>
    Private Sub menuContabAnalitica_Click(sender As Object, e As EventArgs) Handles menuContabAnalitica.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim ecr As New frmMenuSoConAnalit
            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the general accounting menu as is, with no buttons adjusted on it.
    ''' </summary>
    Private Sub menuContabGeral_Click(sender As Object, e As EventArgs) Handles menuContabGeral.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim ecr As New frmMenuSoCtblGeral
            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens the administrative menu, and like the human resources path it swaps the exit button
    ''' for the back buttons.
    ''' </summary>
    Private Sub BunifuTileButton1_Click(sender As Object, e As EventArgs) Handles BunifuTileButton1.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim ecr As New frmMenuSoAdministrativo01
            ecr.botaoSairB.Visible = False
            ecr.botaoSairBSeparador.Visible = False

            ecr.botaoVoltarA.Visible = True
            ecr.botaoVoltarB.Visible = True
            ecr.botaoVoltarBSeparador.Visible = True
            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens the asset menu with the standard hide, modal show and restore sequence.
    ''' </summary>
    Private Sub menuPatrimonio_Click(sender As Object, e As EventArgs) Handles menuPatrimonio.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim ecr As New frmMenuSoPatrimunio

            ecr.ShowDialog()
            Me.ShowInTaskbar = True

            Me.Show()

        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The main menu stays visible and keeps its taskbar entry here. Only the opened form is kept
    ''' off the taskbar.
    ''' </summary>
    Private Sub BunifuTileButton3_Click(sender As Object, e As EventArgs) Handles BunifuTileButton3.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then

            Dim ecn As New frmMenuSoCOnstrucao114
            ecn.botaoVoltar.Visible = True
            ecn.botaoReiniciar2.Visible = True

            ecn.botaoVoltarSeparador.Visible = True
            ecn.ShowInTaskbar = False
            ecn.ShowDialog()

        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a login form from the LivroDePontosJalnevanEP library without the cash box gate. The
    ''' main menu stays visible while it is open.
    ''' </summary>
    Private Sub BunifuTileButton4_Click(sender As Object, e As EventArgs) Handles BunifuTileButton4.Click

        Dim ecr As New LivroDePontosJalnevanEP.F000LOGIN
        ecr.ShowInTaskbar = True

        ' The login form gets the server path as text, and "True" as a string in
        ' rodapeEhTintegrado, so the child has to read these label values to learn how it was
        ' opened.
        ecr.rodapeCaminhoDoServidor.Text = dalbenia.Servidor
        ecr.rodapeEhTintegrado.Text = "True"
        ecr.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the services menu and hands it the employee code and name from this footer.
    ''' </summary>
    Private Sub botaoServicoPadrao_Click(sender As Object, e As EventArgs) Handles botaoServicoPadrao.Click

        If NAO_HA_NADA_POR_LANCAR() = True Then

            Dim ecn As New frmMenuSoServicos23
            Me.ShowInTaskbar = False
            Me.Hide()
            ecn.botaoVoltar.Visible = True

            ecn.botaoVoltarSeparador.Visible = True
            ecn.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ecn.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            ecn.ShowDialog()
            Me.ShowInTaskbar = True
            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The click runs only while the tile is enabled, which CONTROLAR_VISIBILIDADE decides at load
    ''' from the user's permissions.
    ''' </summary>
    Private Sub BunifuTileButton9_Click(sender As Object, e As EventArgs) Handles BunifuTileButton9.Click
        Call ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    ''' <summary>
    ''' Opens the travel agency menu with the same employee footer handoff as the services path.
    ''' </summary>
    Private Sub BunifuTileButton2_Click(sender As Object, e As EventArgs) Handles BunifuTileButton2.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Dim ecn As New frmMenuSoAgViagem
            Me.ShowInTaskbar = False
            Me.Hide()
            ecn.botaoVoltar.Visible = True

            ecn.botaoVoltarSeparador.Visible = True
            ecn.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ecn.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            ecn.ShowDialog()
            Me.ShowInTaskbar = True
            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the hotel menu with the same employee footer handoff and hide, modal show and restore
    ''' sequence.
    ''' </summary>
    Private Sub BunifuTileButton6_Click(sender As Object, e As EventArgs) Handles BunifuTileButton6.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Dim ecn As New frmMenuSoHotel
            Me.ShowInTaskbar = False
            Me.Hide()
            ecn.botaoVoltar.Visible = True

            ecn.botaoVoltarSeparador.Visible = True
            ecn.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ecn.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            ecn.ShowDialog()
            Me.ShowInTaskbar = True
            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the charts menu without the cash box gate, so the charts stay reachable whatever
    ''' NAO_HA_NADA_POR_LANCAR returns.
    ''' </summary>
    Private Sub menuGraficos_Click(sender As Object, e As EventArgs) Handles menuGraficos.Click

        Me.ShowInTaskbar = False

        Me.Hide()

        Dim ecr As New FrmMenuSoGraficos
        ecr.ShowDialog()
        Me.ShowInTaskbar = True

        Me.Show()

    End Sub

    ''' <summary>
    ''' Opens the laundry menu with the back buttons shown and the employee code and name copied
    ''' from this footer.
    ''' </summary>
    Private Sub botaoServicoLandaria_Click(sender As Object, e As EventArgs) Handles botaoServicoLandaria.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Dim ecn As New frmMenuSoLavandariaMesmo
            Me.ShowInTaskbar = False
            Me.Hide()

            ecn.botaoVoltar.Visible = True

            ecn.botaoVoltarSeparador.Visible = True
            ecn.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            ecn.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text

            ecn.ShowDialog()
            Me.ShowInTaskbar = True
            Me.Show()
        Else
            Dim abb As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim msg01 As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim msg02 As String = " do dia " & abb & " não foi fechada." & vbCrLf & vbCrLf
            Dim msge3 As String = msg01 + msg02 + "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(msge3, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
End Class
