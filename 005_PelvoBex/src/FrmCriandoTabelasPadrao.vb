''' <summary>
''' Shows, for six groups of default tables, whether each is already filled in the database reached
''' through VARIAVEIS_DE_CONEXAO.dalbenia, and lets the user copy groups into it from the local
''' source. CARREGAR_TUDO is the single refresh point: it runs on load and after every copy, and
''' after a successful empty or reset, so labels and link states follow the latest database state.
''' Copies read the local connection string through BUSCAR_STRING_DE_CONEXAO_LOCAL and write to the
''' dalbenia string, both fetched again at each click. Button4 copies all six groups in one go,
''' Button6 empties every table, and Button1 empties them and re-adds default data.
''' </summary>
Public Class FrmCriandoTabelasPadrao

    ''' <summary>
    ''' Re-reads every group's status from the connection held in VARIAVEIS_DE_CONEXAO.dalbenia.
    ''' Each check result fills its status label and, negated, decides whether that group's "Criar
    ''' tabela" link can be clicked. A group that reports itself up to date therefore cannot be
    ''' copied again from here until the tables are emptied.
    ''' </summary>
    Private Sub CARREGAR_TUDO()
        ' The string is read once and one EstruturaDaBD instance serves all six checks below, so
        ' every group is checked against the same connection string.
        Dim STRING_DE_CONEXAO = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim tabela As String
        Dim Object_t As New EstruturaDaBD
        '=======================
        tabela = "Utilizadores"
        ' The "Utilizadores" result is stored in AGTP and the "AGTP" result in AGT below; pairing
        ' of check, label and link is by block position, so moving a block must carry its label
        ' and link with it. Example: a True result puts its text form in validaGrupoUtilizadores
        ' and disables LinkLabel1.
        Dim AGTP = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoUtilizadores.Text = AGTP
        LinkLabel1.Enabled = Not AGTP

        '=====================================================
        tabela = "AGTP"
        Dim AGT = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoAGT.Text = AGT
        LinkLabel4.Enabled = Not AGT

        '=====================================================

        tabela = "SIGEVAR"
        Dim a = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoVariaveis.Text = a
        LinkLabel2.Enabled = Not a

        '=====================================================


        tabela = "TERCEIROS"
        Dim universal = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoUniversal.Text = universal
        LinkLabel3.Enabled = Not universal

        '==================================================

        tabela = "PRODUTOS"
        Dim produto = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoProduto.Text = produto
        LinkLabel6.Enabled = Not produto

        '==================================================

        tabela = "GASTOS"
        Dim gasto = Object_t.ESTE_GRUPO_DE_TABELAS_PADRAO_ESTAO_EM_DIA(STRING_DE_CONEXAO, tabela)
        validaGrupoTesouraria.Text = gasto
        LinkLabel7.Enabled = Not gasto

        '==================================================
    End Sub


    ''' <summary>
    ''' Each single-group link copies from the local source into the dalbenia connection, local
    ''' string first. It then reloads the statuses so the link just used becomes disabled if the
    ''' copy filled the group.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaDeDadosUSER.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        CARREGAR_TUDO()
    End Sub

    ''' <summary>
    ''' Same local-to-dalbenia copy as LinkLabel1 but through TransferenciaTabelasAGT; its result is
    ''' also discarded without a message, so a failed copy shows only as the link staying enabled
    ''' after the reload.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaTabelasAGT.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        CARREGAR_TUDO()
    End Sub

    Private Sub FrmCriandoTabelasPadrao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Statuses are filled on load so each link starts enabled or disabled to match the
        ' database before any click.
        CARREGAR_TUDO()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaVARIAVEIS.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        ' Unlike the LinkLabel1 and LinkLabel4 handlers, this one shows the transfer result in a
        ' message box, and only then reloads the statuses.
        MessageBox.Show(a)
        CARREGAR_TUDO()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaUNIVERSAL.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        ' Result is shown before the reload, as in LinkLabel2.
        MessageBox.Show(a)
        CARREGAR_TUDO()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Each transfer is assigned on its own line before anything is combined, so all six run in
        ' this order even when an earlier one fails.
        Dim b = TransferenciaDeDadosUSER.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        Dim c = TransferenciaTabelasAGT.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        Dim d = TransferenciaVARIAVEIS.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        Dim e1 = TransferenciaUNIVERSAL.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        Dim f = TransferenciaProdutoseServicos.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        Dim g = TransferenciaTesouraria.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)

        ' VB And on Booleans evaluates every operand and is True only when all six are True.
        ' Example: all True except c gives False and the failure box, yet the other five groups
        ' may already be copied; the reload then shows which ones.
        Dim RESULT = b And c And d And e1 And f And g

        If RESULT = True Then
            MessageBox.Show("AS TABELAS FORAM CRIADAS COM SUCESSO!")
        Else
            MessageBox.Show("Falha ao criar as tabelas!", "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' The reload runs on both outcomes so a partial copy is reflected in the labels and links.
        CARREGAR_TUDO()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim STRING_DE_CONEXAO = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim Object_t As New EstruturaDaBD
        '=======================
        Dim VALIDADOR = Object_t.ESVAZIAR_TODAS_TABELAS(STRING_DE_CONEXAO)

        If VALIDADOR = True Then
            Dim str As String = "Todas tabelas foram esvaziadas com sucesso!"
            MessageBox.Show(str, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            ' The reload happens only on success; after a failure the labels keep their earlier
            ' state, which may no longer match the database.
            CARREGAR_TUDO()

        Else
            Dim str2 As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(str2, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaProdutoseServicos.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        ' Result is shown before the reload, as in the other per-group links.
        MessageBox.Show(a)
        CARREGAR_TUDO()
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim STRING_DE_CONEXAO_LOCAL = BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim STRING_DE_CONEXAO_REMOTA = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim a = TransferenciaTesouraria.TRANSFERIR_TUDO_INICIAL(STRING_DE_CONEXAO_LOCAL, STRING_DE_CONEXAO_REMOTA)
        ' Result is shown before the reload, as in the other per-group links.
        MessageBox.Show(a)
        CARREGAR_TUDO()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim STRING_DE_CONEXAO = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' One call both empties the tables and adds default data, going through Transferencia
        ' rather than EstruturaDaBD.
        Dim VALIDADOR = Transferencia.ZERRAR_DB_E_ADD_DADOS_PADRAO(STRING_DE_CONEXAO)

        If VALIDADOR = True Then
            Dim str As String = "Todas tabelas foram esvaziadas com sucesso!" + vbNewLine + "E adicionados os dados padrão!"
            MessageBox.Show(str, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            ' As with Button6, the reload runs only on success.
            CARREGAR_TUDO()

        Else
            ' The failure text mentions only emptying, so it reads the same whichever part of the
            ' call failed.
            Dim str2 As String = "Falha ao esvaziar as tabelas!"
            MessageBox.Show(str2, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

End Class
