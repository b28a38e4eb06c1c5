' Main menu form that sends the user to the sales, treasury, services, human resources and
' administration modules. On load it fills the footer with the logged-in user, shows today's cash
' register, and enables the administration tile according to the user's permissions. Each module
' button follows the same path: it checks for pending entries, hides this menu, opens the module
' form modally with its back buttons visible, and closes this menu when that form returns. If
' entries are pending, the user is instead offered closing of the previous day's cash register.
Imports System.Data.OleDb


Public Class FrmMenuPacoteABC
    ''' <summary>
    ''' Cash summary helper, built once per form instance from the shared connection string.
    ''' </summary>
    Dim dd As New Lanrobex.CaixaResum(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub CONTROLO_DOS_MODULOS()
        'O modulo de Facturação é simples... não tem muitas verificações.
        'pelo contrario o modulo da Tesouraria é o mais MAN LITTLE.

    End Sub
    ''' <summary>
    ''' Always returns True, so each module button opens its form directly and the cash-closing
    ''' branch is not reached.
    ''' </summary>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean

        Return True

    End Function
    ''' <summary>
    ''' Copies the code, opening date and state text of the shared current cash register into the
    ''' header labels. It is called again after a previous day is closed so the labels show the
    ''' refreshed register.
    ''' </summary>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        textoCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub
    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub
    Private Sub FrmMenuPacoteABC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '-----------------Controlar o acesso ao botão de administração--------------------

        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA

        '-----------------Fim de Controlar o acesso ao botão de administração------------

        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO


        'Proteger o meu modulo ====================================

        rodapeAccess.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Yesterday is prepared before today, which is the same order the closing branches use to
        ' refresh the labels.
        PREPARANDO_CAIXA_DE_ONTEM()
        PREPARANDO_CAIXA_DE_HOJE()


        ' Removes the window frame, so the form has no caption buttons and leaves only through its
        ' own menu buttons.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        CONTROLO_DOS_MODULOS()

        Me.rodapeDataDoUltimoDocSaft.Text = MODULOSAFT.Data_do_Ultimo_documento
    End Sub

    Private Sub menuVendas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuVendas.Click


        If NAO_HA_NADA_POR_LANCAR() Then 'Verificar se tem documentos por lançar
            ' The menu style setting is upper-cased so that "simples" or "Completo" in the
            ' configuration still match the comparisons below.
            Dim SIMPLICIDADE As String = UCase(NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)

            ' The expired-product check runs before the style is checked, so it also runs when the
            ' style is invalid.
            VERIFICAR_PRODUTO_EXPIRADO()


            If SIMPLICIDADE = "SIMPLES" Then
                Dim formSimples As New frmMenuSoVendasSimples
                ' The menu is hidden rather than closed so it stays alive while the modal child
                ' runs, and it is closed only after ShowDialog returns.
                Me.Hide()
                formSimples.botaoVoltar.Visible = True
                formSimples.botaoVoltarSeparador.Visible = True
                ' The simple menu receives the username and the employee code and name; the
                ' complete menu below receives only the code and name.
                formSimples.rodapeUsername.Text = rodapeUsername.Text
                formSimples.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                formSimples.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                formSimples.ShowDialog()
                Me.Close()
            Else
                If SIMPLICIDADE = "COMPLETO" Then
                    Dim fvenda As New frmMenuSoVendas
                    Me.ShowInTaskbar = False
                    Me.Hide()
                    fvenda.botaoVoltar.Visible = True
                    fvenda.botaoVoltarSeparador.Visible = True
                    fvenda.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                    fvenda.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                    fvenda.ShowDialog()
                    Me.Close()
                Else
                    ' Any value other than SIMPLES or COMPLETO, including an empty setting, leaves
                    ' the user on this menu with only this message.
                    MessageBox.Show("O módulo de venda seleccionado é inválido!")
                End If
            End If

        Else
            ' Left takes the first ten characters of the footer text, which holds the date part of
            ' a date-time text. A shorter text is returned whole without error.
            Dim TEXTO_ONTEM As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim TEXTO1 As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim TEXTO2 As String = " do dia " & TEXTO_ONTEM & " não foi fechada." & vbNewLine & vbNewLine
            Dim Texto_do_MessageBox As String = TEXTO1 & TEXTO2 + "DESEJA FECHÁ-LA E CONTINUAR?"

            If MessageBox.Show(Texto_do_MessageBox, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'FECHAR A CAIXA DE ALGUM DIA   
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()

            End If
        End If


    End Sub

    Private Sub menuTesouraria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTesouraria.Click


        If NAO_HA_NADA_POR_LANCAR() Then

            ' The treasury menu gets its back and restart buttons made visible, but no footer
            ' values are copied into it.
            Dim tect As frmMenuSoTesouraria
            tect = New frmMenuSoTesouraria
            Me.ShowInTaskbar = False
            Me.Hide()
            tect.botaoVoltar1.Visible = True
            tect.botaoReiniciar2.Visible = True
            tect.botaoVoltarSeparador.Visible = True
            tect.ShowDialog()
            Me.Close()
        Else
            Dim TEXTO_ONTEM As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim TEXTO1 As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim TEXTO2 As String = " do dia " & TEXTO_ONTEM & " não foi fechada." & vbNewLine & vbNewLine
            Dim Texto_do_MessageBox As String = TEXTO1 & TEXTO2 + "DESEJA FECHÁ-LA E CONTINUAR?"

            If MessageBox.Show(Texto_do_MessageBox, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'FECHAR A CAIXA DE ALGUM DIA
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If


    End Sub

    Private Sub menuAplicacao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuAplicacao.Click


        ' Leaving the application is handled by the cash controller, not by closing this form.
        ControladorDeCaixa.SAIR_DO_APLICATIVO()
    End Sub


    Private Sub botaoServicoPadrao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles botaoServicoPadrao.Click


        If NAO_HA_NADA_POR_LANCAR() Then

            ' The services menu receives the employee code and name from this footer, just as the
            ' complete sales menu does.
            Dim servico1 As New frmMenuSoServicos23
            Me.ShowInTaskbar = False
            Me.Hide()
            servico1.botaoVoltar.Visible = True
            servico1.botaoVoltarSeparador.Visible = True
            servico1.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            servico1.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            servico1.ShowDialog()
            Me.Close()

        Else

            Dim TEXTO_ONTEM As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim TEXTO1 As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim TEXTO2 As String = " do dia " & TEXTO_ONTEM & " não foi fechada." & vbNewLine & vbNewLine
            Dim Texto_do_MessageBox As String = TEXTO1 & TEXTO2 + "DESEJA FECHÁ-LA E CONTINUAR?"

            If MessageBox.Show(Texto_do_MessageBox, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'FECHAR A CAIXA DE ALGUM DIA
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If

        End If


    End Sub

    Private Sub BunifuTileButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BunifuTileButton9.Click

        ' Reached only when the Load permission check left this tile enabled.
        ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub menuRecursosHumanos_Click(sender As Object, e As System.EventArgs) Handles menuRecursosHumanos.Click
        If NAO_HA_NADA_POR_LANCAR() Then

            Me.ShowInTaskbar = False
            Me.Hide()

            Dim rh = New frmMenuSoRH
            ' The HR menu's exit button and its separator are hidden and its back buttons are
            ' shown, so the user returns here rather than leaving the application.
            rh.botaoSairB.Visible = False
            rh.botaoSairBSeparador.Visible = False
            rh.botaoVoltarA.Visible = True
            rh.botaoVoltarB.Visible = True
            rh.botaoVoltarBSeparador.Visible = True

            rh.ShowDialog()
            Me.Close()
        Else
            Dim TEXTO_ONTEM As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)

            Dim TEXTO1 As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim TEXTO2 As String = " do dia " & TEXTO_ONTEM & " não foi fechada." & vbNewLine & vbNewLine
            Dim Texto_do_MessageBox As String = TEXTO1 & TEXTO2 + "DESEJA FECHÁ-LA E CONTINUAR?"

            If MessageBox.Show(Texto_do_MessageBox, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                'FECHAR A CAIXA DE ALGUM DIA
                ControladorDeCaixa.FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If

        End If

    End Sub
End Class
