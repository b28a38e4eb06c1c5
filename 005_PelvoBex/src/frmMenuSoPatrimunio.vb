' Main menu window for the asset module: it docks one panel at a time into contentorSala and opens
' the other screens as modal dialogs. The shared Diario object dd is used by
' preparar_ambiente_de_trabalho and by the journal-signing item, and each one creates today's
' journal only when none exists yet. preparar_ambiente_de_trabalho runs from menuServicos and
' after a change of user, not from Load. Load runs only the company-configuration and
' invoice-notification routines. Exit, end of session and change of user each ask for a Yes/No
' confirmation before acting.
Imports Lanrobex
Imports Torvalor.UniversalForms
Public Class frmMenuSoPatrimunio
    ''' <summary>
    ''' One Diario built from the dalbenia connection string and kept for the form's lifetime, so
    ''' the journal check and the journal creation both go through the same object.
    ''' </summary>
    Dim dd As New Diario(dalbenia.String_de_Conexao)

    Private Sub preparar_ambiente_de_trabalho()
        ' The footer label rodape4 is shown only while the SIGE_Estamos_em_teste flag is True.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Now.Date gives today at midnight, and the second .Date leaves it unchanged. Because this
        ' is check-then-add, only the first call on a given day adds a journal, and later calls
        ' that day find it and add nothing.
        Dim existe = dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)
        If existe = False Then
            dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, USER_NAME)
        End If
        ' The left container takes the width of the full menu, so the side menu is not cut off.
        contentorEsquerda.Width = menuCompleto.Width
        ' The method always ends on the home page, so a change of user also resets whatever panel
        ' was showing.
        IR_PARA_PAGINA_INICIAL()
    End Sub
    Private Sub IR_PARA_VISUALIZAR_IMOBILIZADOS()
        Dim paineBens As New fzMenuImobilizados1
        paineBens.Dock = DockStyle.Fill
        ' Clearing before adding keeps exactly one panel in contentorSala. Controls.Clear removes
        ' the old panel from the container but does not dispose it.
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(paineBens)
        legendTituloDaOpcao.Text = "MENU IMOBILIZADOS"
    End Sub
    Private Sub IR_PARA_VISUALIZAR_CATEGORIS()
        ' Categories open as a modal window instead of a docked panel, so the current panel stays
        ' in place underneath.
        Dim paineCategorias As New F14CategoriasEJuros
        paineCategorias.ShowDialog()
    End Sub
    Private Sub IR_PARA_PAGINA_INICIAL()
        contentorSala.Controls.Clear()
        Dim pagina As New Fz00PaginaInicialGeral
        pagina.Dock = DockStyle.Fill
        contentorSala.Controls.Add(pagina)
        legendTituloDaOpcao.Text = "JALNEVAN: " & "Módulo Vendas"
    End Sub
    ''' <summary>
    ''' Entidade50 feeds both the panel footer and the title. For example, "Fornecedor" gives the
    ''' title "OS NOSSOS Fornecedor".
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50 As String)
        Dim viewer4 As New Fz02MenuClientes
        viewer4.Dock = DockStyle.Fill
        viewer4.rodapeEntidade.Text = Entidade50
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(viewer4)
        legendTituloDaOpcao.Text = "OS NOSSOS " & Entidade50
    End Sub
    Private Sub IR_PARA_USUARIOS()
        Dim Abrir As New Torvalor.UniversalForms.FrmUtilizadores
        ' The user-management form gets its connection string through the text of a footer label.
        Abrir.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Abrir.ShowDialog()
    End Sub
    Private Sub CONTROLO_DE_CAIXA()
        ' Copies code, opening date and state of the current till from NAVEGANDO into the footer
        ' labels. CStr formats the date with the current culture.
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = CStr(NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura)
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
    End Sub
    ''' <summary>
    ''' The workspace is not prepared here, so no journal check happens on load.
    ''' </summary>
    Private Sub frmMenuSoPatrimunio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        CONTROLA_NOTIFICACOES_DE_FACTURAS()
    End Sub
    Private Sub SAIR()
        ' Only a Yes answer exits. Any other answer leaves the form open and unchanged.
        Dim resultado = MessageBox.Show("Tem certeza de que deseja sair do aplicativo?", "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resultado = DialogResult.Yes Then
            Dim CAIXA_FOI_FECHADA = True
            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End
        End If
    End Sub
    ''' <summary>
    ''' Once the login dialog closes, the workspace is prepared again whatever the dialog's result,
    ''' so the journal check runs again with the then-current USER_NAME.
    ''' </summary>
    Private Sub MUDAR_DE_USUARIO()
        Dim resultado = MessageBox.Show("Tem certeza de que deseja cambiar o usuário?", "Confirmação: câmbio de usuário!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resultado = DialogResult.Yes Then
            Dim viewer As New frmLoginMudarDeUsuario
            viewer.ShowDialog()
            preparar_ambiente_de_trabalho()
        End If
    End Sub
    Private Sub botaoEncerrarAplicacao_Click(sender As Object, e As EventArgs) Handles botaoEncerrarAplicacao.Click
        SAIR()
    End Sub
    Private Sub botaoMudarDeUsuario_Click(sender As Object, e As EventArgs) Handles botaoMudarDeUsuario.Click
        MUDAR_DE_USUARIO()
    End Sub
    Private Sub TERMINAR_SESSAO()
        Dim resultado = MessageBox.Show("Tem certeza de que deseja terminar a sessão?", "Confirmação de término de sessão!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resultado = DialogResult.Yes Then
            Dim CAIXA_FOI_FECHADA2 = True
            ' This form is hidden rather than closed, so it stays in memory while the new login
            ' dialog runs modally on top of it.
            Me.Visible = False
            Me.ShowInTaskbar = False
            Me.Hide()

            Dim viewer As New frmLoginNovo
            viewer.ShowInTaskbar = True
            viewer.ShowDialog()
        End If
    End Sub
    Private Sub menuUsuarios_Click(sender As Object, e As EventArgs) Handles menuUsuarios.Click
        IR_PARA_USUARIOS()
    End Sub
    Private Sub botaoTerminarSessao_Click(sender As Object, e As EventArgs) Handles botaoTerminarSessao.Click
        TERMINAR_SESSAO()
    End Sub
    Private Sub menuServicos_Click(sender As Object, e As EventArgs) Handles menuServicos.Click
        preparar_ambiente_de_trabalho()
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        IR_PARA_CLIENTES("Cliente")
    End Sub
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        IR_PARA_CLIENTES("Fornecedor")
    End Sub
    Private Sub botaoPatrimonio_Click(sender As Object, e As EventArgs) Handles botaoPatrimonio.Click
        IR_PARA_VISUALIZAR_IMOBILIZADOS()
    End Sub
    Private Sub menuCategorias_Click(sender As Object, e As EventArgs) Handles menuCategorias.Click
        IR_PARA_VISUALIZAR_CATEGORIS()
    End Sub
    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        SAIR()
    End Sub
    Private Sub botaoTerminarSessao2_Click(sender As Object, e As EventArgs) Handles botaoTerminarSessao2.Click
        TERMINAR_SESSAO()
    End Sub
    Private Sub botaoMudarDeUsuario2_Click(sender As Object, e As EventArgs) Handles botaoMudarDeUsuario2.Click
        MUDAR_DE_USUARIO()
    End Sub
    Private Sub botaoReiniciar2_Click(sender As Object, e As EventArgs) Handles botaoReiniciar2.Click
        VOLTAR()
    End Sub
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub
    Private Sub itemAlterarSenha_Click(sender As Object, e As EventArgs) Handles itemAlterarSenha.Click
    End Sub
    Private Sub itemCopiaERestauro_Click(sender As Object, e As EventArgs) Handles itemCopiaERestauro.Click
        ' The backup and restore screen, the recycling screen and the integrated menu all open
        ' modally and block this window until they close.
        Dim c As New FgCopiaDeSeguranca
        c.ShowDialog()
    End Sub
    Private Sub itemReciclagem_Click(sender As Object, e As EventArgs) Handles itemReciclagem.Click
        Dim rec As New frmReciclagem2
        rec.ShowInTaskbar = False
        rec.ShowDialog()
    End Sub
    Private Sub visualizadorTitulo_Click(sender As Object, e As EventArgs) Handles visualizadorTitulo.Click
        ' Each click flips the title panel's visibility, and the menu check mark is kept equal to
        ' that visibility.
        If Panel5.Visible = True Then
            Panel5.Visible = False
            visualizadorTitulo.Checked = False
        Else
            Panel5.Visible = True
            visualizadorTitulo.Checked = True
        End If
    End Sub
    Private Sub visualizadorMenuLateral_Click(sender As Object, e As EventArgs) Handles visualizadorMenuLateral.Click
        ' Same toggle pattern for the left container, mirrored by the Checked state of its menu
        ' item.
        If contentorEsquerda.Visible = True Then
            contentorEsquerda.Visible = False
            visualizadorMenuLateral.Checked = False
        Else
            contentorEsquerda.Visible = True
            visualizadorMenuLateral.Checked = True
        End If
    End Sub
    Private Sub itemListaImobilizados_Click(sender As Object, e As EventArgs) Handles itemListaImobilizados.Click
        Dim rr As New Frm14ListaDeImobilizados
        rr.ShowDialog()
    End Sub
    Private Sub subMenuRegisto_Click(sender As Object, e As EventArgs) Handles subMenuRegisto.Click
        Dim r2 As New Frm00SobreRegisto
        ' The registration form receives the module code "VD", the company taxpayer number and the
        ' connection string through its footer labels.
        r2.rodapeCodigoModuloModulo.Text = "VD"
        r2.rodapeNifDoCliente.Text = NAVEGANDO.NÓS_SOMOS.Contribuinte
        r2.rodapeStringDeConexao.Text = dalbenia.String_de_Conexao
        r2.rodapeStringDasLicencas.Text = dalbenia.String_de_Conexao
        r2.ShowDialog()
    End Sub
    Private Sub SobreOAplicativoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreOAplicativoToolStripMenuItem.Click
        Dim a As New LivroDePontosJalnevanEP.FrmSobre
        a.ShowDialog()
    End Sub
    Private Sub EbrirMegaMenuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EbrirMegaMenuToolStripMenuItem.Click
        Dim audio As New frmMenuIntegrado
        audio.ShowInTaskbar = False
        audio.ShowDialog()
    End Sub
    Private Sub RubricarDiárioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RubricarDiárioToolStripMenuItem.Click

        ' Same check as preparar_ambiente_de_trabalho, but here finding a journal already present
        ' for today shows an error message instead of passing silently.
        Dim existe = dd.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date.Date)
        If existe = False Then
            dd.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, USER_NAME)
        Else
            MessageBox.Show("O Diário já foi rubricado!", "Rúbrica do diário", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub VOLTAR()
        ' The form is hidden and taken off the taskbar before the selected menu opens, and it is
        ' closed only after ABRIR_O_MENU_SELECCIONADO returns.
        ShowInTaskbar = False
        Me.Hide()
        ABRIR_O_MENU_SELECCIONADO(USER_NAME)
        Me.Close()
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        VOLTAR()
    End Sub
    Private Sub GestãoDosMódulosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GestãoDosMódulosToolStripMenuItem.Click
        Dim G As New FrmPacotesDoAPP
        G.ShowDialog()
    End Sub
    Private Sub FecharCaixaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        ' Closing today's till is handed entirely to ModuloCAIXA, and the footer labels are not
        ' refreshed here.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()
    End Sub
End Class
