' On load, the form sets up the local and application connections, prepares the session for the
' user named in textoUsername, and then fills contentorSala with the order menu. Navigation
' buttons swap the user control hosted in contentorSala. The conversion buttons open a modal
' FrmConverterParaVENDA with a document type code, entity code and source name already filled in.
' Other buttons open separate menus or forms modally and dispose them once they close.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports itextsharp.text
Imports itextsharp.text.pdf
Imports IO
Imports Lanrobex

Public Class F000021_CONVERSAO444

#Region "BOTAO IR PARA MENU SO VENDAS"

    ''' <summary>
    ''' Shows the sales-only menu with its back, separator and restart buttons visible. Dispose
    ''' follows ShowDialog because a form shown modally is not disposed when it closes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim menuSoVendas As New frmMenuSoVendas
        menuSoVendas.ShowInTaskbar = False
        menuSoVendas.botaoVoltar.Visible = True
        menuSoVendas.botaoVoltarSeparador.Visible = True
        menuSoVendas.botaoReiniciar2.Visible = True
        menuSoVendas.ShowDialog()
        menuSoVendas.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Every step uses the same username read from textoUsername, in a fixed order: EU2.Cria, then
    ''' loading values, then applying privileges, and only then closing the previous day's cash
    ''' register.
    ''' </summary>
    Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim CONTROLER_LIVRO_DE_DIARIO As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim USERNAME As String


        USERNAME = textoUsername.Text

        EU2.Cria(USERNAME)
        Carregar_Valores(USERNAME)
        EXECUTAR_PRIVILEGIOS()

        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(USERNAME)


        Dim HOJE As Date
        Dim HOJE1 As Date

        HOJE1 = Now.Date.Date
        HOJE = Now.Date

        ' A diary for today is added only when this check returns False. Reloading the form on the
        ' same day therefore adds no further diary through this path.
        If CONTROLER_LIVRO_DE_DIARIO.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(HOJE) = False Then
            CONTROLER_LIVRO_DE_DIARIO.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, USERNAME)
        End If

    End Sub


    Private Sub F000021_CONVERSAO444_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both connection initializers run before INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL, which
        ' builds Lanrobex.Diario from the shared connection string.
        LIGACOES_LOCAL.INICIALIZAR()
        Aplicacao.INICIALIZAR_A_CONEXAO21()


        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        ' The order menu is the first content shown, so no other menu is active until the user
        ' navigates.
        IR_PARA_MENU_VENDAS_ENCOMENDA()

    End Sub

#Region "IR PARA MENU VENDAS"
    Private Sub IR_PARA_MENU_VENDAS()

        ' Clearing the container first keeps it holding a single menu. Dock Fill makes the new
        ' control take the container's whole area. The other menu methods follow the same pattern.
        LIMPAR_CONTENTOR(contentorSala)
        Dim menu_vendas As New Fz03MenuVendaAdinheiro
        menu_vendas.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_vendas)

    End Sub

#End Region

    ''' <summary>
    ''' Opens the programmer menu modally and releases it once it closes.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim menu_programador As New frmMenuSoProgramador
        menu_programador.ShowInTaskbar = False
        menu_programador.ShowDialog()
        menu_programador.Dispose()
    End Sub

#Region "IR PARA MENU PRODUTO"
    Private Sub MENU_PRODUTO()

        LIMPAR_CONTENTOR(contentorSala)
        Dim menu_produtos As New Fz02MenuProdutos
        menu_produtos.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_produtos)

    End Sub
#End Region

#Region "IR PARA MENU VENDAS"
    Private Sub IR_PARA_MENU_VENDAS_PRO_FORMA()


        LIMPAR_CONTENTOR(contentorSala)
        Dim menu_vendas As New Fz03MenuProforma
        menu_vendas.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_vendas)


    End Sub
#End Region

#Region "IR PARA MENU VENDAS"
    Private Sub IR_PARA_MENU_VENDAS_ENCOMENDA()

        LIMPAR_CONTENTOR(contentorSala)
        Dim menu_vendas As New Fz03MenuEncomenda444
        menu_vendas.Dock = DockStyle.Fill
        contentorSala.Controls.Add(menu_vendas)

    End Sub
#End Region


#Region "BOTAO CONVERTER ENCOMDENDA PARA FACTURA RECIBO"

    ''' <summary>
    ''' The four conversion handlers differ only in two preset values. Button15 uses FR with
    ''' Encomenda, Button1 uses FT with Encomenda, Button2 uses FR with Proforma, and Button4 uses
    ''' FT with Proforma. All four use entity code 001.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim CONVERTER As New FrmConverterParaVENDA
        CONVERTER.ShowInTaskbar = False

        ' These footer values are set before ShowDialog, so they are already in place when the
        ' dialog's Load runs.
        CONVERTER.rodapeCodigoTipoDocumento.Text = "FR"
        CONVERTER.rodapeCodigoEntidade.Text = "001"
        CONVERTER.rodapeNomeEntidade.Text = "Encomenda"

        CONVERTER.ShowDialog()
        CONVERTER.Dispose()

    End Sub

#End Region

#Region "BOTAO IR PARA O MENU VENDAS PRO FORMA"

    ''' <summary>
    ''' Replaces the container content with the pro forma menu.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        IR_PARA_MENU_VENDAS_PRO_FORMA()
    End Sub

#End Region

#Region "BOTAO IR PARA MENU PRE_ENCOMENDA"
    ''' <summary>
    ''' Opens the pre-invoice form with document type NE and ENCO in rodapeReurente. It does not
    ''' touch contentorSala.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click

        Dim pre_encomenda As New FrmPreFactura
        pre_encomenda.rodapeCodigoTipoDocumento.Text = "NE"
        pre_encomenda.rodapeReurente.Text = "ENCO"
        pre_encomenda.ShowDialog()
        pre_encomenda.Dispose()
    End Sub
#End Region

#Region "BOTAO IR PARA MENU VENDAS"

    ''' <summary>
    ''' Replaces the container content with the cash sales menu.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS()
    End Sub
#End Region

#Region "BOTAO CONVERTER ENCOMENDA PARA FACTURA"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim CONVERTER As New FrmConverterParaVENDA
        CONVERTER.ShowInTaskbar = False


        CONVERTER.rodapeCodigoTipoDocumento.Text = "FT"
        CONVERTER.rodapeCodigoEntidade.Text = "001"
        CONVERTER.rodapeNomeEntidade.Text = "Encomenda"


        CONVERTER.ShowDialog()
        CONVERTER.Dispose()
    End Sub

#End Region

#Region "BOTAO CONVERTE PRO FORMA PARA FACTURA RECIBO"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim CONVERTER As New FrmConverterParaVENDA
        CONVERTER.ShowInTaskbar = False


        CONVERTER.rodapeCodigoTipoDocumento.Text = "FR"
        CONVERTER.rodapeCodigoEntidade.Text = "001"
        CONVERTER.rodapeNomeEntidade.Text = "Proforma"

        CONVERTER.ShowDialog()
        CONVERTER.Dispose()
    End Sub
#End Region

#Region "BOTAO CONVERTE PRO FORMA PARA FACTURA"
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim CONVERTER As New FrmConverterParaVENDA
        CONVERTER.ShowInTaskbar = False


        CONVERTER.rodapeCodigoTipoDocumento.Text = "FT"
        CONVERTER.rodapeCodigoEntidade.Text = "001"
        CONVERTER.rodapeNomeEntidade.Text = "Proforma"

        CONVERTER.ShowDialog()
        CONVERTER.Dispose()
    End Sub
#End Region

End Class
