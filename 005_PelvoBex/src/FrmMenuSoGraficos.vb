' Menu form for client statistics: each of its three menu items builds a new FzEstCliProProvincia
' to fill contentorSala, passing a criterion that also sets the window title. On load, the
' exposition menu and two footer items appear only while the SIGE_Estamos_em_teste flag is set.
' The back button opens the menu chosen through ABRIR_O_MENU_SELECCIONADO and then closes this
' form.
Imports Lanrobex

Public Class FrmMenuSoGraficos


    ''' <summary>
    ''' Removes the taskbar entry and hides the form before the next menu opens, so only the new
    ''' menu shows; Close runs after that call returns.
    ''' </summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ABRIR_O_MENU_SELECCIONADO(EU2.USER_NAME)
        Me.Close()
    End Sub


    Dim BBB As New CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL())
    Dim rr As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub CONTROLO_DE_VISIBILIDADE_MODULAR()


    End Sub
    Private Sub IR_PARA_ESTATIASTICA_POR_BAIRRO(ByVal Criterio50 As String)
        Dim frm As New FzEstCliProProvincia
        frm.Dock = DockStyle.Fill
        frm.rodapeCriterio.Text = Criterio50

        ' The container is emptied before adding, so each click swaps in one statistics control
        ' instead of stacking another docked one.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        ' For "Cidade" the title becomes "ESTATÍSTICA DE CLIENTES POR [CIDADES]", since an S is
        ' appended to the upper-cased criterion.
        legendaTitulo.Text = "ESTATÍSTICA DE CLIENTES POR" + " [" + UCase(Criterio50) + "S]"


    End Sub

    Private Sub FrmMenuSoGraficos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Sizes the left panel to exactly the menu's width.
        contentorEsquerda.Width = menuCompleto.Width
        CONTROLO_DE_VISIBILIDADE_MODULAR()
    End Sub


    Private Sub PorEMAILToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    Private Sub botaoVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltar.Click
        VOLTAR()
    End Sub

    Private Sub EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMQUAISPROVÍNCIASSEENCONTRAMToolStripMenuItem.Click
        IR_PARA_ESTATIASTICA_POR_BAIRRO("Provincia")

    End Sub

    Private Sub EMQUAISCIDADESSEENCONTRAMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMQUAISCIDADESSEENCONTRAMToolStripMenuItem.Click
        IR_PARA_ESTATIASTICA_POR_BAIRRO("Cidade")
    End Sub

    Private Sub QUETIPOSDECLIENTESTEMOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QUETIPOSDECLIENTESTEMOSToolStripMenuItem.Click
        IR_PARA_ESTATIASTICA_POR_BAIRRO("Categoria")
    End Sub
End Class
