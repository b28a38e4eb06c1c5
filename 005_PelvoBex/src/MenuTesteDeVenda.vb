' Runs a services sales window that, on load, prepares the database connection, loads the session
' for the user in textoUsername, closes the previous day's cash box, makes sure today's diary
' exists and then shows the general services panel. Most buttons either replace the single user
' control held in contentorSala or open a modal form. Those modal forms are set up through their
' "rodape" text fields before ShowDialog, so the values are already in place while the dialog
' runs. Shared settings come from VARIAVEIS_DE_CONEXAO and NAVEGANDO.
Imports System.Data.SqlClient
Imports Lanrobex
Public Class F000021_VENDA_DE_SERVIÇOS23

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Opens the services menu modally, outside the taskbar, with its back, separator and
        ' restart buttons made visible before it is shown.
        Dim Menu As New frmMenuSoServicos23
        Menu.ShowInTaskbar = False
        Menu.botaoVoltar.Visible = True
        Menu.botaoVoltarSeparador.Visible = True
        Menu.botaoReiniciar2.Visible = True
        Menu.ShowDialog()
    End Sub

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        ' The Diario is built from the connection string, so the connection must already be set
        ' up. Load does that first.
        Dim meu As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The login is whatever text is in textoUsername when Load runs. Every session step below
        ' is keyed on this string.
        Dim LOGINZITO_ACTUAL As String = textoUsername.Text
        'Estes valores vao durar nesta instancia ate que o programa seja desligado
        EU2.Cria(LOGINZITO_ACTUAL)
        Iniciando.Carregar_Valores(LOGINZITO_ACTUAL)

        ' Privileges run after EU2.Cria and Carregar_Valores, so they act on the session values
        ' just loaded for this login.
        EUPOSSO.EXECUTAR_PRIVILEGIOS()


        'esta funcao deveria simplesmente buscar a ultima caixa aberta e tentar fecha-la! 
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(LOGINZITO_ACTUAL)


        Dim meuLocalHoje As DateTime = Now.Date.Date
        Dim meuHojeGlobal As Date = Now.Date

        ' Today's diary is added only when the check returns False, so running Load again on the
        ' same day does not add a second one.
        If meu.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(meuHojeGlobal) = False Then
            meu.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, LOGINZITO_ACTUAL)
        End If
    End Sub

    Private Sub F000021_VENDA_DE_SERVIÇOS23_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Connection setup runs first. INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL reads
        ' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao when it builds the Diario. The default
        ' panel is shown only after the session values are loaded.
        LIGACOES_LOCAL.INICIALIZAR()

        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()
    End Sub

    ''' <summary>
    ''' Unlike IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF, this leaves the control's footer labels
    ''' untouched.
    ''' </summary>
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROFORMA()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz013MenuPSUniversalPROF
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA_PROFORMA()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz013MenuPSMecanicaProF
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)

    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz013MenuPSUniversal
        ' The module code "PS" and the proforma flag "False" go into footer labels as text. The
        ' control reads them from there.
        UserControlTeste.rodapeCodigoModulo.Text = "PS"
        UserControlTeste.rodapeEhProForma.Text = "False"
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)

    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        ' Same control as the PROFORMA variant, but here the module "PS" and the proforma flag
        ' "True" are written into its footer.
        Dim UserControlTeste As New Fz013MenuPSUniversalPROF
        UserControlTeste.rodapeCodigoModulo.Text = "PS"
        UserControlTeste.rodapeEhProForma.Text = "True"
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)

    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz013MenuPSMecanica
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_SERVICOS()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        ' Same control as IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL, but no module code or proforma
        ' flag is written into its footer.
        Dim UserControlTeste As New Fz013MenuPSUniversal
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub IR_PARA_MENU_VENDAS_DE_LAVANDARIA()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz013MenuPsLavandaria
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

        ' Opens the programmer menu modally, outside the taskbar.
        Dim Menu As New frmMenuSoProgramador
        Menu.ShowInTaskbar = False
        Menu.ShowDialog()
    End Sub
    Private Sub MENU_PRODUTO()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz02MenuProdutos
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        'APANHAR A VENDA ABERTA 
        Dim Venda_Aberta As New ContraVenda
        ' The instance created on the line above is replaced by the open sale returned here. Its
        ' document type and sale code are then handed to the credit note form.
        Venda_Aberta = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA
        Dim TelaDeVenda As New FrmNotaCredito10
        TelaDeVenda.ShowInTaskbar = False
        TelaDeVenda.rodapeCodigoTipoDocumento.Text = Venda_Aberta.Tipo_de_documento
        TelaDeVenda.rodapeCodigoContraVenda.Text = Venda_Aberta.Codigo_Venda
        TelaDeVenda.ShowDialog()
    End Sub
    Private Sub IR_PARA_NOTA_DE_CREDITO()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz03MenuDocumentosNC
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub

    Private Sub IR_PARA_MENU_SERVICOS()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz02MenuServicos114
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        IR_PARA_MENU_SERVICOS()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Dim meuMenu As New frmMenuIntegrado3
        meuMenu.ShowInTaskbar = False
        meuMenu.ShowDialog()
    End Sub

    'BUSCAR UMA NOVA CATEGORIA
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Nivel50 As String)
        ' The connection string and the test flag are read once and passed to whichever level form
        ' gets chosen.
        Dim stringDeConexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim sie_Estamos_em_teste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Nivel50 is a String compared against Integer cases, so Visual Basic converts it first.
        ' For example, "2" matches Case 2, and "4" falls to Case Else and shows the message.
        Select Case Nivel50
            Case 1
                Dim minha As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN1
                minha.rodapeCodigoMicroCategoria.Text = "Novo"
                minha.rodapeStringDeConexao.Text = stringDeConexao
                ' The Boolean is turned into the text "True" or "False" when it is assigned to the
                ' label.
                minha.rodapeEstamosEmTeste.Text = sie_Estamos_em_teste
                minha.ShowDialog()
            Case 2
                Dim minha As New Torvalor.UniversalForms.F02MicroCategoriaProdutoSoN2
                minha.rodapeCodigoMicroCategoria.Text = "Novo"
                minha.rodapeStringDeConexao.Text = stringDeConexao
                minha.rodapeEstamosEmTeste.Text = sie_Estamos_em_teste
                minha.ShowDialog()
            Case 3
                Dim minha As New Torvalor.UniversalForms.F02MicroCategoriaN3
                minha.rodapeCodigoMicroCategoria.Text = "Novo"
                minha.rodapeStringDeConexao.Text = stringDeConexao
                minha.rodapeEstamosEmTeste.Text = sie_Estamos_em_teste
                minha.ShowDialog()
            Case Else
                MessageBox.Show("Nível de categoria inválido!")
        End Select
    End Sub

    Private Sub Button8_Click_1(sender As Object, e As EventArgs)
        ' The category level passed in comes from the NAVEGANDO invoice settings, not from the
        ' user.
        BUSCAR_UMA_CATEGORIA(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias)
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        Dim Minha As New F02Servicos13
        ' The service form gets "Novo" as its code. After it closes, the services panel is rebuilt
        ' on the next line, so a service saved in the dialog appears in the list.
        Minha.rodapeCodigoServico.Text = "Novo"
        Minha.ShowDialog()
        IR_PARA_MENU_SERVICOS()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        IR_PARA_MENU_VENDAS_DE_LAVANDARIA()
    End Sub
    Private Sub IR_PARA_MENU_PECAS()
        'Primeiro Limpamos
        contentorSala.Controls.Clear()
        Dim UserControlTeste As New Fz02MenuPaca
        UserControlTeste.Dock = DockStyle.Fill
        'Deoos adicionamos
        contentorSala.Controls.Add(UserControlTeste)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        IR_PARA_MENU_PECAS()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROFORMA()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_MECANICA_PROFORMA()

    End Sub
    Private Sub ADICIONAR_NOVA_FACTURA()
        ' The cash box flag is read at click time. When it is False, no sale form is created and
        ' only the message is shown.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano Then
            'Só abre se a caixa tiver sido aberta
            Dim telavenda As New FrmFtPsA4PRE
            telavenda.rodapeEhProforma.Text = "False"
            ' The sale form gets the current box code, the proforma flag "False" and "Novo" as its
            ' sale id.
            telavenda.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
            telavenda.rodapeIdVenda.Text = "Novo"
            telavenda.ShowDialog()
        Else
            Dim tempMenssage As String = "A caixa não foi aberta" & vbCrLf & "Por favor, Abra a caixa."
            MessageBox.Show(tempMenssage)
        End If

    End Sub

    Private Sub Button8_Click_2(sender As Object, e As EventArgs) Handles Button8.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub botaoFR2_Click(sender As Object, e As EventArgs) Handles botaoFR2.Click
        Dim fr As New FrmTelaDeVendaPS23
        ' The quick sale form is given "Novo" as the invoice, client "0" and type "FR". The type
        ' is set in both the footer label and the combo so the two agree.
        fr.rodapeCodigoFactura.Text = "Novo"
        fr.rodapeEhProforma.Text = "False"
        fr.rodapeCodigoCliente.Text = "0"
        fr.rodapeCodigoTipoDocumento.Text = "FR"
        fr.comboTipoDocumento.Text = "FR"
        fr.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The large invoice form is opened for activity "PS" with the fixed invoice code "Ps1" and
        ' type "FT". Button10 and Button12 differ only in the type.
        Dim ft As New FrmFacturaBig2023
        ft.rodapeActividade.Text = "PS"
        ft.rodapeCodigoFactura.Text = "Ps1"
        ft.rodapeCodigoTipoDocumento.Text = "FT"
        ft.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim Fr As New FrmFacturaBig2023
        Fr.rodapeActividade.Text = "PS"
        Fr.rodapeCodigoFactura.Text = "Ps1"
        Fr.rodapeCodigoTipoDocumento.Text = "FR"
        Fr.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim fT2 As New FrmTelaDeVendaPS23
        ' Same setup as botaoFR2, but with document type "FT".
        fT2.rodapeCodigoFactura.Text = "Novo"
        fT2.rodapeEhProforma.Text = "False"
        fT2.rodapeCodigoCliente.Text = "0"
        fT2.rodapeCodigoTipoDocumento.Text = "FT"
        fT2.comboTipoDocumento.Text = "FT"
        fT2.ShowDialog()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim pro As New FrmFacturaBig2023
        pro.rodapeActividade.Text = "PS"
        pro.rodapeCodigoFactura.Text = "Ps1"
        pro.rodapeCodigoTipoDocumento.Text = "PP"
        pro.ShowDialog()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim pro2 As New FrmTelaDeVendaPS23
        pro2.rodapeCodigoFactura.Text = "Novo"
        ' A proforma is the only case where the flag is "True", paired with type "PP". Button20
        ' sets up the form the same way.
        pro2.rodapeEhProforma.Text = "True"
        pro2.rodapeCodigoCliente.Text = "0"
        pro2.rodapeCodigoTipoDocumento.Text = "PP"
        pro2.comboTipoDocumento.Text = "PP"
        pro2.ShowDialog()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        IR_PARA_MENU_VENDAS_DE_SERVICOS_GERAL_PROF()
    End Sub
    Private Sub IR_PARA_VENDAS()
        ' The panel is created and docked before the container is emptied. The result is the same
        ' as in the other panel methods.
        Dim Tela As New FzConfigVendas
        Tela.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Tela)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        IR_PARA_VENDAS()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' The notes view gets activity "PS", invoice "Ps1", via "1" and type "SNG" with model
        ' "SNG01". Button17 uses "SNE" and "SNE01" instead.
        Dim minha As New FrmNotasView2023
        minha.rodapeActividade.Text = "PS"
        minha.rodapeCodigoFactura.Text = "Ps1"
        minha.rodapeVia.Text = "1"
        minha.rodapeCodigoTipoDocumento.Text = "SNG"
        minha.rodapeModelo.Text = "SNG01"
        minha.ShowDialog()

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim minha As New FrmNotasView2023
        minha.rodapeActividade.Text = "PS"
        minha.rodapeCodigoFactura.Text = "Ps1"
        minha.rodapeVia.Text = "1"
        minha.rodapeCodigoTipoDocumento.Text = "SNE"
        minha.rodapeModelo.Text = "SNE01"
        minha.ShowDialog()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim pPRO As New FrmTelaDeVendaPS23
        pPRO.rodapeCodigoFactura.Text = "Novo"
        pPRO.rodapeEhProforma.Text = "True"
        pPRO.rodapeCodigoCliente.Text = "0"
        pPRO.rodapeCodigoTipoDocumento.Text = "PP"
        pPRO.comboTipoDocumento.Text = "PP"
        pPRO.ShowDialog()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click

    End Sub


    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim NC As New FrmNotaCredito10
        ' The credit note form gets "Novo" as the counter-sale code and the fixed origin sale
        ' "PS0001".
        NC.rodapeCodigoContraVenda.Text = "Novo"
        NC.rodapeActividade.Text = "PS"
        NC.rodapeVendaOrigem.Text = "PS0001"
        NC.ShowDialog()

    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim Importar As New FrmProdutosImportacao
        ' The import form is told to work on the entity "Servico".
        Importar.rodapeEntidade.Text = "Servico"
        Importar.ShowDialog()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        ' Shows the proforma name held in the PS invoice settings, so the current value can be
        ' checked.
        Dim datazita As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma
        MessageBox.Show(datazita)
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim tela As New FrtVendaDoCaixaHorizontal
        tela.rodapeActividade.Text = "Todos"
        tela.rodapeInicio.Text = Now.Date
        tela.rodapeFim.Text = Now.Date
        tela.ShowDialog()
    End Sub
End Class
