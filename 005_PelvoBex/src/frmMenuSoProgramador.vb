''' <summary>
''' Hosts a maintenance menu: a panel area, contentorSala, shows one embedded configuration control
''' at a time, and menu items open other forms or run one-shot database jobs. Two private helpers
''' swap the panel. Each one clears contentorSala, docks a new control into it and sets the title
''' label to match, and the Load event shows the first panel by default. Each database job builds a
''' data object, or calls a module, with a connection string and gets back a Boolean. That Boolean
''' only decides whether an information box or an error box appears. Most jobs and forms use
''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, while the territory, province, municipality,
''' country and invoice-model screens, and the source side of the rights transfer, use the string
''' from Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL.
''' </summary>
Public Class frmMenuSoProgramador

    ''' <summary>
    ''' Builds a new FzConfigSIGENATICAS on every call, so returning to this panel shows a new
    ''' instance, not the one that was on screen before.
    ''' </summary>
    Private Sub IR_PARA_DEFINICOES_PROGRAMAR_1()
        Dim obj As New FzConfigSIGENATICAS
        obj.Dock = DockStyle.Fill
        ' Clearing first keeps exactly one control in contentorSala; Controls.Clear removes the
        ' previous panel without disposing it.
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(obj)

        ' The title is set after the swap, so the label always matches the panel of the last
        ' helper that ran.
        legendTituloDaOpcao.Text = "VARIAVEIA DO PROGRAMADOR"

    End Sub
    ''' <summary>
    ''' Same swap steps as IR_PARA_DEFINICOES_PROGRAMAR_1, but with FzConfigBdLocal and its own
    ''' title; ToolStripButton1_Click is its only caller.
    ''' </summary>
    Private Sub IR_PARA_DEFINICOES_LOCAIS()
        Dim obj As New FzConfigBdLocal
        obj.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(obj)

        legendTituloDaOpcao.Text = "VARIAVEIA DO PROGRAMADOR (LOCAIS)"

    End Sub
    ''' <summary>
    ''' Rebuilds the default panel, so anything typed into the panel that was showing and not stored
    ''' by that panel is dropped.
    ''' </summary>
    Private Sub menuGeral_Click(sender As Object, e As EventArgs) Handles menuGeral.Click
        IR_PARA_DEFINICOES_PROGRAMAR_1()
    End Sub

    ''' <summary>
    ''' Without this call contentorSala would open empty and the title label would keep its initial
    ''' text.
    ''' </summary>
    Private Sub frmMenuSoProgramador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IR_PARA_DEFINICOES_PROGRAMAR_1()
    End Sub

    ''' <summary>
    ''' The form has ControlBox off, so this button and botaoSalvar are the ways to close it from
    ''' the panel.
    ''' </summary>
    Private Sub botaoVoltar_Click(sender As Object, e As EventArgs) Handles botaoVoltar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form exactly as botaoVoltar does; this handler itself writes nothing.
    ''' </summary>
    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        IR_PARA_DEFINICOES_LOCAIS()
    End Sub

    Private Sub EfectuarRessetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EfectuarRessetToolStripMenuItem.Click
        ' ShowDialog is modal, so this menu stays blocked until the reset form closes.
        Dim obj As New FrmMenuReset
        obj.ShowDialog()
    End Sub

    Private Sub itemRegistoDeModulos_Click(sender As Object, e As EventArgs) Handles itemRegistoDeModulos.Click
        Dim obj As New F00MenuModulos
        ' ShowInTaskbar is set before ShowDialog, so the dialog appears without its own taskbar
        ' button.
        obj.ShowInTaskbar = False
        obj.ShowDialog()
    End Sub

    Private Sub botaoFormasDePagamento_Click(sender As Object, e As EventArgs) Handles botaoFormasDePagamento.Click
        Dim obj As New F00Empresa1
        obj.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim formulario As New frmMenuSoServicos23
        formulario.ShowInTaskbar = False
        formulario.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' The back and restart buttons are made visible before ShowDialog, so they are in place
        ' when the form first appears; the next handler opens the same form with identical
        ' settings.
        Dim formulario As New frmMenuSoLavandariaMesmo
        formulario.botaoVoltar.Visible = True
        formulario.botaoReiniciar2.Visible = True
        formulario.ShowInTaskbar = False
        formulario.ShowDialog()
    End Sub

    Private Sub MenuSóLavandariaRápidoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuSóLavandariaRápidoToolStripMenuItem.Click
        Dim formulario As New frmMenuSoLavandariaMesmo
        formulario.botaoVoltar.Visible = True
        formulario.botaoReiniciar2.Visible = True
        formulario.ShowInTaskbar = False
        formulario.ShowDialog()
    End Sub

    Private Sub MedeloDeMenuSóToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MedeloDeMenuSóToolStripMenuItem.Click
        Dim formulario As New FrmPacotesDoAPP
        formulario.ShowDialog()
    End Sub

    Private Sub VendaMascaradaDeServiçoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VendaMascaradaDeServiçoToolStripMenuItem.Click

    End Sub

    Private Sub MenuCópiaDeSegurançaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuCópiaDeSegurançaToolStripMenuItem.Click
        ' Each click creates a new backup form; CópiaDeSegurançaToolStripMenuItem_Click below
        ' opens the same form the same way.
        Dim formulario As New FgCopiaDeSeguranca
        formulario.ShowDialog()
    End Sub

    Private Sub InstruçõesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles InstruçõesToolStripMenuItem1.Click

        Dim aviso1 As String
        Dim aviso2 As String
        Dim aviso3 As String
        Dim aviso4 As String

        ' Help text only; the CMV repair it describes is run by ExecutarToolStripMenuItem_Click.
        aviso1 = "" & "HÁ ERRO DE CMV NA TABELA DETALHEVENDAS NAS VERSÕES < 4.6!"
        aviso2 = "" & "PODEMOS RESOLVER, BUSCANDO OS REGISTOS DO DETALHES DE LOTEAMENTO"
        aviso3 = "" & "SE BEM EXECUTADA ESTA FUNÇÃO, CORRIGE TODOS ERROS!"
        aviso4 = aviso1 & vbCrLf & aviso2 & vbCrLf & aviso3

        MessageBox.Show(aviso4, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub ExecutarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExecutarToolStripMenuItem.Click
        ' All the work happens inside ACTUALIZAR_TODOS_CMV on the shared connection; this form
        ' reads only its Boolean, True for the information box and False for the error box.
        Dim obj As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim resultado As Boolean

        resultado = obj.ACTUALIZAR_TODOS_CMV

        Dim TEXTO_OK As String
        Dim TEXTO_FALHA As String

        If resultado = True Then

            TEXTO_OK = "" & "TODOS CMV FORAM ACTUALIZADOS COM SUCESSO!"

            MessageBox.Show(TEXTO_OK, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TEXTO_FALHA = "" & "NEM TODOS CMV FORAM ACTUALIZADOS!"
            MessageBox.Show(TEXTO_FALHA, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub UpDateTodosItensLoteadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpDateTodosItensLoteadosToolStripMenuItem.Click
        ' Same pattern as the CMV repair: ACTUALIZAR_IDPRODUTO_DE_ITENS_LOTEADOS does the update
        ' and its Boolean picks the message.
        Dim OBJ As New Lanrobex.ItemDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim RESULTADO As Boolean

        RESULTADO = OBJ.ACTUALIZAR_IDPRODUTO_DE_ITENS_LOTEADOS

        Dim TEXTO_OK As String
        Dim TEXTO_FALHA As String

        If RESULTADO = True Then

            TEXTO_OK = "" & "TODOS ITENS FORAM ACTUALIZADOS COM SUCESSO!"

            MessageBox.Show(TEXTO_OK, "Actualização!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            TEXTO_FALHA = "" & "NEM TODOS ITENS FORAM ACTUALIZADOS!"
            MessageBox.Show(TEXTO_FALHA, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub InstruçõesToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles InstruçõesToolStripMenuItem2.Click
        Dim aviso1 As String
        Dim aviso2 As String
        Dim aviso3 As String
        Dim aviso4 As String

        ' Help text for MODIFICAR_REGIME_DO_IVA, warning that every product receives the chosen
        ' regime's default tax data.
        aviso1 = "" & "SE DEFINIMOS UM REGIME E NÃO TEM COMO MUDAR OS IMPOSTOS DOS PRODUTOS!"
        aviso2 = "" & "PODEMOS RESOLVER, ALTERANDO O REGIME E MUDAR TODOS DADOS SOBRE IVA"
        aviso3 = "" & "Todos produtos, receberão os dados padrão do Regime!"
        aviso4 = aviso1 & vbCrLf & aviso2 & vbCrLf & aviso3

        MessageBox.Show(aviso4, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Asks for a regime code and applies it to two groups, "VD" and "PS", through
    ''' ProdutoOuServico. The prompt offers "2" as a default, and only the exact strings "0", "1" or
    ''' "2" are accepted. So " 1", "01" or Cancel, which makes InputBox return an empty string, all
    ''' go to the error branch and nothing is changed.
    ''' </summary>
    Private Sub MODIFICAR_REGIME_DO_IVA()
        Dim texto_A As String
        Dim texto_B As String
        Dim texto_C As String
        Dim escolha As String

        texto_A = "" & "INFORME O REGIME DO IVA." & vbCrLf & vbCrLf & "0 - Regime Geral" & vbCrLf

        texto_B = "" & "1 - Regime Simplificado" & vbCrLf & "2 - Regime de Exclusão"

        texto_C = texto_A & texto_B

        escolha = InputBox(texto_C, "Cambiando o Regime do IVA", "2")

        If escolha = "0" Or escolha = "1" Or escolha = "2" Then

            ' CInt is reached only after the exact-match check, so the conversion cannot fail
            ' here; for input "1", novo_regime is 1.
            Dim novo_regime As Integer = CInt(escolha)
            Dim OBJ As New Lanrobex.ProdutoOuServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim RESULTADO As Boolean
            Dim RESULTADO2 As Boolean
            Dim RESULTADO_FINAL As Boolean

            ' Both calls always run with the same regime, and the "PS" update is attempted even
            ' when the "VD" update returns False.
            RESULTADO = OBJ.ACTUALIZAR_E_UNIFICAR_TODOS_IMPOSTOS_NUM_REGIME1("VD", novo_regime)
            RESULTADO2 = OBJ.ACTUALIZAR_E_UNIFICAR_TODOS_IMPOSTOS_NUM_REGIME1("PS", novo_regime)

            ' True only when both groups succeed; for example, True for "VD" and False for "PS"
            ' gives False and the error box.
            RESULTADO_FINAL = RESULTADO And RESULTADO2

            Dim TEXTO_OK As String
            Dim TEXTO_FALHA As String

            If RESULTADO_FINAL = True Then

                Dim aviso1 As String
                aviso1 = "" & "o IVA de todos Prodtos e Serviços foram actualizadoa!"

                TEXTO_OK = "" & aviso1

                MessageBox.Show(TEXTO_OK, "Actualização!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim aviso1 As String
                aviso1 = "" & "NEM TODOS ITENS FORAM ACTUALIZADOS!"
                TEXTO_FALHA = "" & aviso1
                MessageBox.Show(TEXTO_FALHA, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Barra As String
            Dim Aviso1 As String
            Dim Aviso2 As String

            Aviso1 = "" & "POR FAVOR, DIGITE UM REGIME VÁLIDO!"
            Aviso2 = "" & "Siga o Menu, na hora de digitar"
            Barra = Aviso1 & vbCrLf & Aviso2


            MessageBox.Show(Barra, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub ExecutarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExecutarToolStripMenuItem1.Click
        ' The only caller of MODIFICAR_REGIME_DO_IVA.
        Call MODIFICAR_REGIME_DO_IVA()
    End Sub

    Private Sub ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirTodosProdutosServiçosDoSistemaToolStripMenuItem.Click
        ' The delete starts as soon as the item is clicked; EXCLUIR_DEFINITIVAMENTE_TODOS_PRODUTOS
        ' decides what is removed, and its Boolean only chooses the message.
        Dim OBJ As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim RESULTADO As Boolean

        RESULTADO = OBJ.EXCLUIR_DEFINITIVAMENTE_TODOS_PRODUTOS

        Dim aviso1 As String
        Dim aviso2 As String

        If RESULTADO = True Then
            aviso1 = "" & "Todos Produtos foram excluídos!"

            MessageBox.Show(aviso1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            aviso2 = "" & "Alguns produtos não foram excluídos!"

            MessageBox.Show(aviso2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub ExcluirTodosServiçosDoSistemaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirTodosServiçosDoSistemaToolStripMenuItem.Click
        ' Service counterpart of the product delete above, using
        ' Servico.EXCLUIR_DEFINITIVAMENTE_TODOS with the same message logic.
        Dim OBJ As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim RESULTADO As Boolean

        RESULTADO = OBJ.EXCLUIR_DEFINITIVAMENTE_TODOS

        Dim aviso1 As String
        Dim aviso2 As String

        If RESULTADO = True Then
            aviso1 = "" & "Todos Serviços foram excluídos!"

            MessageBox.Show(aviso1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            aviso2 = "" & "Alguns serviços não foram excluídos!"

            MessageBox.Show(aviso2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirDefinitivamenteTodosServiçosDaReciclagemToolStripMenuItem.Click
        ' Same Servico class, but a different method; only the success text differs from the
        ' handler above.
        Dim OBJ As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim RESULTADO As Boolean

        RESULTADO = OBJ.EXCLUIR_DEFINITIVAMENTE_TODOS_que_estao_na_reciclagem

        Dim aviso1 As String
        Dim aviso2 As String

        If RESULTADO = True Then
            aviso1 = "" & "Todos Serviços foram excluídos da Reciclagem!"

            MessageBox.Show(aviso1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            aviso2 = "" & "Alguns serviços não foram excluídos!"

            MessageBox.Show(aviso2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GERIRUTILIZADORESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GERIRUTILIZADORESToolStripMenuItem.Click
        ' Context reaches the users form through its footer labels: connection string, test flag
        ' and a fixed entity name. They are filled before ShowDialog, so they are already set when
        ' the form loads.
        Dim Formulario As New Torvalor.UniversalForms.FrmUtilizadores
        Formulario.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Formulario.rodapeEstamosEmTeste.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Formulario.rodapeEntidade.Text = "Programador"
        Formulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies rights from the local database (source) to the shared one (destination) in two
    ''' separate transfers: general rights, then category rights. Each transfer shows its own
    ''' message box, so the user sees two boxes. The second transfer runs even when the first
    ''' reports records that were not carried over.
    ''' </summary>
    Private Sub ActualizarDireitosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarDireitosToolStripMenuItem.Click
        Dim STR_DESTINO As String
        Dim STR_ORIGEM As String

        Dim texto As String
        Dim aviso1 As String

        STR_ORIGEM = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        STR_DESTINO = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim RESULTADO As Boolean
        RESULTADO = TransferenciaDeDadosUSER.TU2_TRANSFERIR_DIREITOS_gerais(STR_ORIGEM, STR_DESTINO)

        If RESULTADO = True Then
            aviso1 = "" & "SUCESSO!"
            texto = aviso1
            MessageBox.Show(texto, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            aviso1 = "" & "Alguns Registos não foram transportados!"

            texto = "" & aviso1
            MessageBox.Show(texto, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'Transferindo os direitos das categorias
        STR_ORIGEM = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        STR_DESTINO = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Dim RESULTADO_2 As Boolean
        ' Source and destination are fetched again just before this call, so the category transfer
        ' uses the same lookups as the general one.
        RESULTADO_2 = TransferenciaDeDadosUSER.TU3_TRANSFERIR_DIREITOS_DA_CATEGORIA(STR_ORIGEM, STR_DESTINO)

        If RESULTADO_2 = True Then
            aviso1 = "" & "sUCESSO!"
            texto = aviso1
            MessageBox.Show(texto, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            aviso1 = "" & "Alguns Registos não foram transportados!"
            texto = "" & aviso1
            MessageBox.Show(texto, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub InstruçõesToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles InstruçõesToolStripMenuItem3.Click
        Dim texto As String
        ' Help text for ActualizarDireitos: it adds records missing from the destination, for
        ' example privileges present in a newer version but not in the main one.
        texto = "" & "Actualiza as tabelas (Adiciona registos inexistentes):" & vbCrLf &
                "Ex: na nova versão tem novos privilégios que na principal não tem."
        MessageBox.Show(texto, "JALNEVAN/Instruções", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CorrigirDatasDosRecibosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CorrigirDatasDosRecibosToolStripMenuItem.Click
        ' The whole correction, including any message, lives in ModuloCorreccao; this handler adds
        ' nothing around it.
        ModuloCorreccao.CORRIGIR_ERROS_DE_DATA_NOS_RECIBO()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click

        ' Runs the default absence-justification update on the shared connection; a False result
        ' shows the message that no record was updated.
        Dim obj As New Lanrobex.AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim resultado As Boolean

        resultado = obj.ACTUALIZAR_JUSTIFICACAO_DE_FALTAS_PADRÃO

        Dim texto_ok As String
        Dim texto_falha As String
        Dim texto_Vazio As String

        If resultado = True Then

            Dim aviso1 As String
            aviso1 = "" & "OPERAÇÃO EFECTUADA COM SUCESSO!"
            texto_ok = "" & aviso1
            MessageBox.Show(texto_ok, "Manutenção!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim aviso1 As String
            aviso1 = "" & "Nenhum registo foi actualizado!"
            texto_Vazio = "" & aviso1
            texto_falha = "" & texto_Vazio
            MessageBox.Show(texto_falha, "Programador/Manutenção!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub AcessarPainelDeControloToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcessarPainelDeControloToolStripMenuItem.Click
        ' Delegates entirely to ModuloModulos; this form shows no result.
        PelvoBex.ModuloModulos.ABRIR_PAINEL_DE_CONTROLO()
    End Sub

    Private Sub subMenuUpDate_Click(sender As Object, e As EventArgs) Handles subMenuUpDate.Click
        ' Uses the shared connection string, unlike the territory screens below, which use the
        ' local one.
        Dim form As New Torvalor.UniversalForms.FrmUpDateGeral
        form.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        form.ShowDialog()
    End Sub

    Private Sub CópiaDeSegurançaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CópiaDeSegurançaToolStripMenuItem.Click
        Dim formulario As New FgCopiaDeSeguranca
        formulario.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click

        Dim RESULTADO_1 As Boolean
        Dim RESULTADO_2 As Boolean

        ' Both creations run, in this order, before the check, because each result is stored
        ' first; the intervals-category table is created before the intervals table.
        RESULTADO_1 = PelvoBex.ModuloCREATETABLE.TB_RH_ADICIONAT_TABELA_CATEGORIA_DE_INTERVALOS
        RESULTADO_2 = PelvoBex.ModuloCREATETABLE.TB_RH_ADICIONAT_TABELA_DE_INTERVALOS

        If RESULTADO_1 = True And RESULTADO_2 = True Then
            MessageBox.Show("Sucesso!")
        Else
            MessageBox.Show("Falha ao adicionar tabelas!")
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' Territories open with the province filter "Todas" and the local connection string, both
        ' passed through footer labels before ShowDialog.
        Dim formulario As New FrtTeritorios
        formulario.rodapeCodigoProvincia.Text = "Todas"
        formulario.rodapeStringDeConexao.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        formulario.ShowDialog()
    End Sub

    Private Sub GerirPrivínciasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirPrivínciasToolStripMenuItem.Click
        Dim Formulario As New Torvalor.UniversalForms.FrmProvincias
        Formulario.rodapeStringDeConexao.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        ' Show is modeless: the handler returns at once, this menu stays usable, and each click
        ' opens another window.
        Formulario.Show()

    End Sub

    Private Sub GerirMunicípiosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirMunicípiosToolStripMenuItem.Click
        Dim Formulario As New Torvalor.UniversalForms.FrmMunicipios
        Formulario.rodapeStringDeConexao.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        ' Modeless like the provinces screen, with the local connection string.
        Formulario.Show()
    End Sub

    Private Sub GerirPaísesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirPaísesToolStripMenuItem.Click
        Dim Formulario As New Torvalor.UniversalForms.FrmPaises
        Formulario.rodapeStringDeConexao.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        ' Modeless like the provinces screen, with the local connection string.
        Formulario.Show()
    End Sub

    Private Sub GerirModelosDeFacturasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerirModelosDeFacturasToolStripMenuItem.Click
        ' Modal, unlike the three screens above, but it also uses the local connection string.
        Dim Formulario As New Torvalor.UniversalForms.FrmModeloDeFactura
        Formulario.rodapeStringDeConexao.Text = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Formulario.ShowDialog()
    End Sub

    Private Sub CriarTabelaDeIPUToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CriarTabelaDeIPUToolStripMenuItem.Click
        Dim RESULTADO_1 As Boolean
        Dim RESULTADO_2 As Boolean
        Dim RESULTADO_3 As Boolean


        ' All three steps run in this order whatever the earlier ones return: update the IPU
        ' category codes, create the IPU categories table, then insert its default rows. Success
        ' needs all three to be True; any False gives the same failure text.
        RESULTADO_1 = PelvoBex.Urgentemente.ACTUALIZAR_CODIGO_CATEGORIA_IPU_TODOS(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        RESULTADO_2 = PelvoBex.Urgentemente.CRIAR_TABELA_CATEGORIAS_IPU(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        RESULTADO_3 = PelvoBex.Urgentemente.INSERIR_LINHAS_PADRAO_CATEGORIAS_IPU(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If RESULTADO_1 = True And RESULTADO_2 = True And RESULTADO_3 = True Then
            MessageBox.Show("A TABELA FOI CRIADA COM SUCESSO!")
        Else
            MessageBox.Show("Falha ao adicionar tabelas!")
        End If
    End Sub

    ''' <summary>
    ''' Writes a fixed value to the "JALNEVAN_Versao" preference and then reads it back. The message
    ''' shows the stored value, so if the write did not take, the old value appears under the
    ''' success text. The write's return value is not checked.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click

        Dim RESULTADO_1, texto As String

        RESULTADO_1 = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Versao", "F-26A")

        ' A second ProcuradorDePreferencias instance is created for the read, on the same shared
        ' connection as the write.
        Dim VERSAO_QUE_ESTAMOS_USANDO As String = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("JALNEVAN_Versao")
        texto = "" & "ACTUALIZADO COM SUCESSO!" & vbCrLf & vbCrLf & "Modelo: " & VERSAO_QUE_ESTAMOS_USANDO
        MessageBox.Show(texto)

    End Sub

End Class
