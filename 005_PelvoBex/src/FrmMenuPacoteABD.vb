' A Windows Forms main menu that shows the current cash register and sends the user to the sales,
' treasury, services or administrative submenus. On load it fills the footer with the logged-in
' user's details, shows the test-only footer when test mode is on, fills today's register fields
' and removes the window border. Each menu handler first asks NAO_HA_NADA_POR_LANCAR. When that
' returns True, the handler hides this form, shows the chosen submenu modally and closes this form
' once the submenu returns. Otherwise it offers to close the earlier day's register named in the
' footer and then refreshes the register display.
Imports Lanrobex.CaixaResum
Imports Lanrobex
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports PelvoBex.VARIAVEIS_DE_CONEXAO_Documentos
Imports PelvoBex.VARIAVEIS_DE_CONEXAO_AUDITORIA
Imports PelvoBex.MODULOSAFT

Public Class FrmMenuPacoteABD
#Region "Exclusivo do frmMenuPacoteABD"
    Private dd As New CaixaResum(String_de_Conexao)


    Private Sub CONTROLO_DOS_MODULOS()
    End Sub

    ''' <summary>
    ''' Every menu handler checks this before it navigates. As written it returns True, so each
    ''' handler takes its navigation branch.
    ''' </summary>
    Private Function NAO_HA_NADA_POR_LANCAR() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' daqui em diante, ja deve ser caixas numeradas, e nao de data em data.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PREPARANDO_CAIXA_DE_HOJE()
        ' These read the shared current-register object. The method runs again after an earlier
        ' register is closed, so the displayed code, opening date and state stay current.
        textoCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa
        textodataDeHoje.Text = NÓS_A_NOSA_CAIXA.Data_Abertura
        textoEstadoDaCaixadeHoje.Text = NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub

    Private Sub PREPARANDO_CAIXA_DE_ONTEM()

    End Sub


#End Region


#Region "Moldulos do Menu"

    Private Sub FrmMenuPacoteABD_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The administration tile is enabled when the user holds any one of the three permissions.
        ' Or on Booleans evaluates all three operands.
        BunifuTileButton9.Enabled = EUPOSSO.ADMINISTAR_O_SISTEMA Or EUPOSSO.GERIR_UTILIZADORES Or EUPOSSO.EMITIR_ADMINISTRAR_SISTEMA


        rodapeUsername.Text = EU2.USER_NAME
        rodapeUsername2.Text = EU2.USER_NAME
        rodapeNomeFuncionario.Text = EU2.NOME_COMPLETO

        ' The footer and the access label appear only when the test-mode setting is True.
        rodapeAccess.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The earlier day's register is prepared before today's. The else branches of the menu
        ' handlers keep the same order.
        PREPARANDO_CAIXA_DE_ONTEM()
        PREPARANDO_CAIXA_DE_HOJE()
        ' The border is removed after the labels are filled, so the form opens borderless.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        CONTROLO_DOS_MODULOS()

        rodapeDataDoUltimoDocSaft.Text = Data_do_Ultimo_documento

    End Sub

    Private Sub menuVendas_Click(sender As Object, e As EventArgs) Handles menuVendas.Click
        Dim modulo As String
        If NAO_HA_NADA_POR_LANCAR() = True Then
            ' UCase makes the setting match regardless of case: "simples" becomes "SIMPLES" and
            ' picks the simple menu. Any value other than SIMPLES or COMPLETO, including an empty
            ' one, reaches the error message.
            modulo = UCase(NÓS_GOSTAMOS.DE_FACTURAS.GERAL_SimplicidadeDoMenu)
            ' The expired-product check runs before the menu is chosen, even when the menu setting
            ' is invalid.
            VERIFICAR_PRODUTO_EXPIRADO()

            If modulo = "SIMPLES" Then
                Dim f As New frmMenuSoVendasSimples
                ' The form is hidden before ShowDialog, so only the submenu is visible. ShowDialog
                ' blocks until the submenu closes, and then Me.Close ends this menu instead of
                ' returning to it.
                Me.ShowInTaskbar = False
                Me.Hide()
                f.botaoVoltar.Visible = True
                f.botaoVoltarSeparador.Visible = True
                f.rodapeUsername.Text = rodapeUsername.Text
                f.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                f.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                f.ShowDialog()
                Me.Close()
            ElseIf modulo = "COMPLETO" Then
                ' The complete sales menu receives the employee code and name, but not the
                ' username that the simple menu gets.
                Dim f As New frmMenuSoVendas
                Me.ShowInTaskbar = False
                Me.Hide()
                f.botaoVoltar.Visible = True
                f.botaoVoltarSeparador.Visible = True
                f.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
                f.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
                f.ShowDialog()
                Me.Close()
            Else
                MessageBox.Show("O módulo de venda seleccionado é inválido!")
            End If
        Else
            ' Left keeps the first ten characters of the previous-day label, which is the date
            ' part when the text starts with a dd/mm/yyyy date.
            Dim a As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim b As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim c As String = " do dia " & a & " não foi fechada." & vbNewLine & vbNewLine
            Dim d As String = b & c & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(d, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The register is closed using the code shown in the footer, and both displays are
                ' rebuilt. The user stays on this menu and must click the option again to
                ' navigate.
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    Private Sub menuTesouraria_Click(sender As Object, e As EventArgs) Handles menuTesouraria.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim f As New frmMenuSoTesouraria
            f.botaoVoltar1.Visible = True
            f.botaoReiniciar2.Visible = True
            f.botaoVoltarSeparador.Visible = True
            f.ShowDialog()
            Me.Close()
        Else
            Dim a As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim b As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim c As String = " do dia " & a & " não foi fechada." & vbNewLine & vbNewLine
            Dim d As String = b & c & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(d, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

    Private Sub menuAplicacao_Click(sender As Object, e As EventArgs) Handles menuAplicacao.Click
        ' The exit tile closes the whole application instead of going back to an earlier screen.
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub botaoServicoPadrao_Click(sender As Object, e As EventArgs) Handles botaoServicoPadrao.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Dim servicos As New frmMenuSoServicos23
            Me.ShowInTaskbar = False
            Me.Hide()
            servicos.botaoVoltar.Visible = True
            servicos.botaoVoltarSeparador.Visible = True
            servicos.rodapeCodigoFuncionario.Text = rodapeCodigoFuncionario.Text
            servicos.rodapeNomeFuncionario.Text = rodapeNomeFuncionario.Text
            servicos.ShowDialog()
            Me.Close()
        Else
            Dim a As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim b As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim c As String = " do dia " & a & " não foi fechada." & vbNewLine & vbNewLine
            Dim d As String = b & c & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(d, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub

#End Region

    Private Sub BunifuTileButton9_Click(sender As Object, e As EventArgs) Handles BunifuTileButton9.Click
        ' This is reachable only when the load step enabled the tile for a user with one of the
        ' three permissions.
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub BunifuTileButton1_Click(sender As Object, e As EventArgs) Handles BunifuTileButton1.Click
        If NAO_HA_NADA_POR_LANCAR() = True Then
            Me.ShowInTaskbar = False
            Me.Hide()
            Dim f As New frmMenuSoAdministrativo01
            ' In the administrative submenu the exit button is hidden and the back buttons are
            ' shown, so the user returns through navigation instead of quitting from there.
            f.botaoSairB.Visible = False
            f.botaoSairBSeparador.Visible = False
            f.botaoVoltarA.Visible = True
            f.botaoVoltarB.Visible = True
            f.botaoVoltarBSeparador.Visible = True
            f.ShowDialog()
            Me.Close()
        Else
            Dim a As String = Microsoft.VisualBasic.Left(rodapeDataOntem.Text, 10)
            Dim b As String = "Não é possível continuar, porque a caixa " & vbNewLine
            Dim c As String = " do dia " & a & " não foi fechada." & vbNewLine & vbNewLine
            Dim d As String = b & c & "DESEJA FECHÁ-LA E CONTINUAR?"
            If MessageBox.Show(d, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                FECHAR_CAIXA_DE_UM_DIA_ANTERIOR(rodapeCaixaOntem.Text)
                PREPARANDO_CAIXA_DE_ONTEM()
                PREPARANDO_CAIXA_DE_HOJE()
            End If
        End If
    End Sub
End Class
