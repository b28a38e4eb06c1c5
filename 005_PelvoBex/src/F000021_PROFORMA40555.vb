''' <summary>
''' Hosts a proforma menu inside the contentorSala panel and opens other screens as modal dialogs.
''' On load it initialises LIGACOES_LOCAL, opens the connection through Lanrobex.Aplicacao, calls
''' EU2.Cria and then Iniciando.Carregar_Valores, passing the text of textoUsername to both calls.
''' It then fills the panel with the menu. textoUsername must therefore hold the company
''' identification before the form loads.
''' </summary>
Public Class F000021_PROFORMA40555

    ''' <summary>
    ''' Opens the sales menu as a modal dialog with its back, separator and restart buttons shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frm As New frmMenuSoVendas
        frm.ShowInTaskbar = False
        frm.botaoVoltar.Visible = True
        frm.botaoVoltarSeparador.Visible = True
        frm.botaoReiniciar2.Visible = True
        frm.ShowDialog()
    End Sub
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim IDENTIFICACAO_DA_EMPRESA_ACTUAL As String = textoUsername.Text
        Call Iniciando.Carregar_Valores(IDENTIFICACAO_DA_EMPRESA_ACTUAL)
    End Sub

    Private Sub F000021_PROFORMA40555_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LIGACOES_LOCAL.INICIALIZAR()
        Call Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        Call EU2.Cria(textoUsername.Text)

        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

        Call IR_PARA_MENU_VENDAS()
    End Sub
    Private Sub IR_PARA_MENU_VENDAS()
        ' Disposing a child control also takes it out of the container, so index 0 always points
        ' at the next remaining child until none are left.
        Do While contentorSala.Controls.Count > 0
            contentorSala.Controls(0).Dispose()
        Loop
        contentorSala.Controls.Clear()
        ' A new menu instance is built on each call, so any state from the previous one is lost.
        Dim tela = New Fz03MenuProforma

        tela.Dock = DockStyle.Fill
        contentorSala.Controls.Add(tela)
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim frm As New frmMenuSoProgramador
        frm.ShowInTaskbar = False
        frm.ShowDialog()
    End Sub
    Private Sub MENU_PRODUTO()

    End Sub
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()

    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim frm As New FrmTelaDeVenda2021_PP555
        frm.ShowInTaskbar = False
        ' Presets the sale screen for a new PP document with client code 0 and no open sale.
        frm.rodapeCodigoTipoDocumento.Text = "PP"
        frm.rodapeCodigoCliente.Text = "0"
        frm.rodapeCodigoDaVendaAberta.Text = "Vazio"
        frm.ShowDialog()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Presets the proforma view for activity VD, first copy, document code 001 and the PP
        ' goods model.
        Dim frm As New FrmProformaView2023
        frm.rodapeActividade.Text = "VD"
        frm.rodapeVia.Text = "1"
        frm.rodapeCodigoFactura.Text = "001"
        frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
        frm.rodapeCodigoTipoDocumento.Text = "PP"
        Dim NumeroDeCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias :    Dim DuplicidadeActual As Integer = 0
        frm.RodapeNumeroDaDuplicidade.Text = "1"
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns to the proforma menu by rebuilding the panel.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        IR_PARA_MENU_VENDAS()
    End Sub
End Class
