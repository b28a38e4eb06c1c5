' Main menu form that sends the logged-in user to the sales, treasury, travel-agency, services and
' control-panel submenus. On load it fills the footer with user data from EU2, shows today's cash
' register from NAVEGANDO.NÓS_A_NOSA_CAIXA and the last SAFT document date, and enables the admin
' tile by permission. Each submenu tile first tests NAO_HA_NADA_POR_LANCAR. On True it hides this
' form, opens the submenu modally and closes this form once the submenu returns. On False it
' offers to close the previous day's cash register and then refreshes the register labels.
Imports Lanrobex

Imports System.Data.OleDb
Imports System.Math

Imports PelvoBex.UserLogin
Imports PelvoBex.UserLoggedInInfo


Public Class FrmMenuPacoteAB

    'INICIALIZAR...
    Dim dd As New CaixaResum(dalbenia.String_de_Conexao)


    'controlos extras...
    Private Sub CONTROLO_DOS_MODULOS()

    End Sub

    ''' <summary>
    ''' Returns True with no checks, so every tile handler below takes its first branch and opens
    ''' its submenu.
    ''' </summary>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reads the current register held in NAVEGANDO.NÓS_A_NOSA_CAIXA. It is called on load and
    ''' again after a previous day's register is closed, so the labels show the register as it
    ''' stands at that moment.
    ''' </summary>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        textoCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub


    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub


    ''' <summary>
    ''' Setting FormBorderStyle here gives a borderless form at runtime, whatever the designer
    ''' setting is.
    ''' </summary>
    Private Sub FrmMenuPacoteAB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The admin tile is enabled when any one of the three permissions is held. This runs only
        ' at load, so a change in permissions shows only after the form is reopened.
        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA


        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO
        ' Both footer strips are shown only while the testing flag is on.
        rodapeAccess.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'preparando a caixa de ontem
        PREPARANDO_CAIXA_DE_ONTEM()

        'preparando a caixa de hoje
        PREPARANDO_CAIXA_DE_HOJE()

        'mandante da ausencia de bordas...
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        'controlo dos modulos
        Call CONTROLO_DOS_MODULOS()

        rodapeDataDoUltimoDocSaft.Text = MODULOSAFT.Data_do_Ultimo_documento
    End Sub


    Private Sub menuVendas_Click(sender As Object, e As EventArgs) Handles menuVendas.Click

        If Me.NAO_HA_NADA_POR_LANCAR = True Then

            ' Uppercased so the parameter matches whatever its case, e.g. "Simples" becomes
            ' "SIMPLES". Any value other than SIMPLES or COMPLETO reaches the error message, and
            ' that happens only after the expiry check has run.
            Dim simplicidadeDoMenu As String = UCase(NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)

            '_________________________________________________________________________________
            'verificar se o produto expirou...
            VERIFICAR_PRODUTO_EXPIRADO()


            '_________________________________________________________________________________
            'seleccionando de acordo com o parametro da simplicidade
            If simplicidadeDoMenu = "SIMPLES" Then
                ' The form is hidden rather than closed, so this handler keeps running. ShowDialog
                ' blocks until the submenu is dismissed.
                Me.ShowInTaskbar = False
                Me.Hide()

                Dim frm As New frmMenuSoVendasSimples
                frm.botaoVoltar.Visible = True
                frm.botaoVoltarSeparador.Visible = True
                ' Only the simple sales menu also receives the username.
                frm.rodapeUsername.Text = Me.rodapeUsername.Text
                frm.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
                frm.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text


                'llamando
                frm.ShowDialog()
                ' Runs only after the modal submenu is dismissed, so returning from the submenu
                ' ends this menu as well.
                Me.Close()

            ElseIf simplicidadeDoMenu = "COMPLETO" Then


                ' The full sales menu gets the same back buttons and the employee code and name,
                ' but not the username.
                Dim frm As New frmMenuSoVendas

                Me.ShowInTaskbar = False
                Me.Hide()

                frm.botaoVoltar.Visible = True
                frm.botaoVoltarSeparador.Visible = True
                frm.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
                frm.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text

                'llamando
                frm.ShowDialog()
                Me.Close()

            Else
                ' The user stays on this menu and no submenu is opened.
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If


        Else

            ' Keeps the first 10 characters of the stored date, e.g. "dd/mm/yyyy hh:mm" becomes
            ' "dd/mm/yyyy", so the time is left out of the message.
            Dim dataCorrente As String = Strings.Left(Me.rodapeDataOntem.Text, 10)
            Dim pergunta As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim pergunta2 As String = " do dia " & dataCorrente & " não foi fechada." & vbCrLf & vbCrLf & "DESEJA FECHÁ-LA E CONTINUAR?"
            Dim resposta As String = pergunta & pergunta2


            ' Only a Yes answer closes the register. No leaves everything as it was and keeps this
            ' menu open.
            If MessageBox.Show(resposta, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Closes the register whose code is in rodapeCaixaOntem. No submenu is opened
                ' afterwards, so the user must click the tile again once the labels are refreshed.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(Me.rodapeCaixaOntem.Text)

                'CHAMANDO DE NOVO AS CAIXAS
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()

            End If

        End If

    End Sub

    Private Sub menuTesouraria_Click(sender As Object, e As EventArgs) Handles menuTesouraria.Click

        If Me.NAO_HA_NADA_POR_LANCAR = True Then

            ' Treasury shows its own back and restart buttons and copies no footer fields into the
            ' submenu.
            Me.ShowInTaskbar = False
            Me.Hide()

            Dim frm As New frmMenuSoTesouraria
            frm.botaoVoltar1.Visible = True
            frm.botaoReiniciar2.Visible = True
            frm.botaoVoltarSeparador.Visible = True
            frm.ShowDialog()
            Me.Close()


        Else

            Dim dataCorrente As String = Strings.Left(Me.rodapeDataOntem.Text, 10)
            Dim pergunta As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim pergunta2 As String = " do dia " & dataCorrente & " não foi fechada." & vbCrLf & vbCrLf & "DESEJA FECHÁ-LA E CONTINUAR?"
            Dim resposta As String = pergunta & pergunta2

            If MessageBox.Show(resposta, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Same closing and refresh sequence as the sales tile. The treasury submenu is not
                ' opened in this branch.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(Me.rodapeCaixaOntem.Text)
                'CHAMANDO DE NOVO AS CAIXAS
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()

            End If

        End If
    End Sub

    Private Sub menuAplicacao_Click(sender As Object, e As EventArgs) Handles menuAplicacao.Click
        ' Leaves the application directly, without the cash register check the other tiles make.
        SAIR_DO_APLICATIVO()
    End Sub


    Private Sub BunifuTileButton2_Click(sender As Object, e As EventArgs) Handles BunifuTileButton2.Click

        If Me.NAO_HA_NADA_POR_LANCAR = True Then

            ' Travel-agency submenu, passed the same fields as the full sales menu.
            Dim frm As New frmMenuSoAgViagem

            Me.ShowInTaskbar = False
            Me.Hide()

            frm.botaoVoltar.Visible = True
            frm.botaoVoltarSeparador.Visible = True
            frm.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
            frm.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text

            'llamando
            frm.ShowDialog()
            Me.Close()

        Else

            Dim dataCorrente As String = Strings.Left(Me.rodapeDataOntem.Text, 10)
            Dim pergunta As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim pergunta2 As String = " do dia " & dataCorrente & " não foi fechada." & vbCrLf & vbCrLf & "DESEJA FECHÁ-LA E CONTINUAR?"
            Dim resposta As String = pergunta & pergunta2

            If MessageBox.Show(resposta, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' After the register is closed, the labels are refreshed and the user stays on
                ' this menu.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(Me.rodapeCaixaOntem.Text)
                'CHAMANDO DE NOVO AS CAIXAS
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()

            End If

        End If
    End Sub

    Private Sub botaoServicoPadrao_Click(sender As Object, e As EventArgs) Handles botaoServicoPadrao.Click

        If Me.NAO_HA_NADA_POR_LANCAR = True Then

            ' Services submenu, following the same hide, modal show and close order as the other
            ' tiles.
            Dim frm As New frmMenuSoServicos23

            Me.ShowInTaskbar = False
            Me.Hide()

            frm.botaoVoltar.Visible = True
            frm.botaoVoltarSeparador.Visible = True
            frm.rodapeCodigoFuncionario.Text = Me.rodapeCodigoFuncionario.Text
            frm.rodapeNomeFuncionario.Text = Me.rodapeNomeFuncionario.Text

            'llamando
            frm.ShowDialog()
            Me.Close()

        Else

            Dim dataCorrente As String = Strings.Left(Me.rodapeDataOntem.Text, 10)
            Dim pergunta As String = "Não é possível continuar, porque a caixa " & vbCrLf
            Dim pergunta2 As String = " do dia " & dataCorrente & " não foi fechada." & vbCrLf & vbCrLf & "DESEJA FECHÁ-LA E CONTINUAR?"
            Dim resposta As String = pergunta & pergunta2

            If MessageBox.Show(resposta, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' The register code comes from the footer label, so that label must hold the
                ' previous day's code before this runs.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(Me.rodapeCaixaOntem.Text)
                'CHAMANDO DE NOVO AS CAIXAS
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()

            End If

        End If
    End Sub

    Private Sub BunifuTileButton9_Click(sender As Object, e As EventArgs) Handles BunifuTileButton9.Click
        ' No cash register check here. The control panel opens straight away, and this menu closes
        ' once ABRIR_PAINEL_DE_CONTROLO returns.
        Me.ShowInTaskbar = False
        Me.Hide()
        ABRIR_PAINEL_DE_CONTROLO()
        Me.Close()
    End Sub

End Class
