''' <summary>
''' Hotel workspace form: when it loads it sets up connections and per-user company state, using the
''' name typed into textoUsername, and then shows the rooms menu inside the panel contentorSala.
''' Each IR_PARA_MENU_* routine, and CARREGAR_TODOS_DOCUMENTOS, first calls LIMPAR_CONTENTOR on
''' contentorSala. It then adds a new user control docked to fill the panel, so the buttons switch
''' which menu is embedded there. The remaining buttons open modal dialogs. They preset the dialogs'
''' rodape* text fields with fixed codes for room, client, occupation, invoice or document type,
''' call ShowDialog, and dispose the dialog once it returns.
''' </summary>
Public Class F000021_HOTELARIA

    ''' <summary>
    ''' Opens frmMenuSoHotel modally with its back, back-separator and restart buttons made visible.
    ''' Dispose is called explicitly because Windows Forms does not dispose a form shown with
    ''' ShowDialog when it closes.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim f = New frmMenuSoHotel
        f.ShowInTaskbar = False
        f.botaoVoltar.Visible = True
        f.botaoVoltarSeparador.Visible = True
        f.botaoReiniciar2.Visible = True
        f.ShowDialog()
        f.Dispose()
    End Sub


    ''' <summary>
    ''' Reads the user name from textoUsername, so that box must already hold it when Load runs.
    ''' That name goes in turn to EU2.Cria, Iniciando.Carregar_Valores and the routine that closes
    ''' yesterday's cash register. Privileges are applied between those calls, and today's diary is
    ''' checked last.
    ''' </summary>
    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        Dim _Diario_1 As New Lanrobex.Diario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim username = Me.textoUsername.Text
        EU2.Cria(username)
        Iniciando.Carregar_Valores(username)
        EUPOSSO.EXECUTAR_PRIVILEGIOS()

        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_ONTEM(username)
        'VERIFICAR SE EXISTE UMA CAIXA PARA HOJE ,CASO ELE NAO EXISTA METER-A
        Dim hoje = Now.Date.Date
        Dim hoje_ = Now.Date
        ' The check uses the date with its time cut off, so at 14:30 on a given day it looks up
        ' that day at midnight. A new diary, added together with the general cash register, is
        ' created only when that check returns False.
        If _Diario_1.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(hoje_) = False Then
            _Diario_1.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(Now.Date.Date, False, username)
        End If
    End Sub

    ''' <summary>
    ''' Runs the two connection initialisers before INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL, which
    ''' builds a Lanrobex.Diario from VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao. After that it
    ''' embeds the rooms menu as the starting view.
    ''' </summary>
    Private Sub F000021_HOTELARIA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LIGACOES_LOCAL.INICIALIZAR()
        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
        IR_PARA_MENU_quartos_bacana()
    End Sub

    ''' <summary>
    ''' Looks up the currently open sale and hands its document type and sale code to
    ''' FrmNotaCredito10 through that form's footer text fields before opening it modally.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim _ContraVenda_1 As New ContraVenda()
        ' The instance created on the line above is replaced by the object this lookup returns, so
        ' the footer values come from the open sale.
        _ContraVenda_1 = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        Dim f = New FrmNotaCredito10
        f.ShowInTaskbar = False
        f.rodapeCodigoTipoDocumento.Text = _ContraVenda_1.Tipo_de_documento
        f.rodapeCodigoContraVenda.Text = _ContraVenda_1.Codigo_Venda
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Swaps the panel content for Fz02MenuSaftDocument, filling contentorSala.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DOCUMENTOS()
        LIMPAR_CONTENTOR(contentorSala)
        Dim _Fz02MenuSaftDocument_1 As New Fz02MenuSaftDocument
        _Fz02MenuSaftDocument_1.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(_Fz02MenuSaftDocument_1)
    End Sub



    ''' <summary>
    ''' Opens frmMenuIntegrado3 modally and disposes it after it closes.
    ''' </summary>
    Private Sub Button31_Click(sender As System.Object, e As System.EventArgs) Handles Button31.Click
        Dim f = New frmMenuIntegrado3
        f.ShowInTaskbar = False
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Rooms menu view. It is shown on load and again by Button14.
    ''' </summary>
    Private Sub IR_PARA_MENU_quartos_bacana()
        LIMPAR_CONTENTOR(contentorSala)
        Dim _Fz02MenuQuartosBacana1 As New Fz02MenuQuartosBacana17
        _Fz02MenuQuartosBacana1.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(_Fz02MenuQuartosBacana1)

    End Sub
    Private Sub IR_PARA_MENU_RESERVAS()
        LIMPAR_CONTENTOR(contentorSala)
        Dim _Fz02MenuReservas_1 As New Fz02MenuReservas
        _Fz02MenuReservas_1.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(_Fz02MenuReservas_1)
    End Sub

    ''' <summary>
    ''' The occupation id reaches the embedded control only through its rodapeCodigoOcupacao text,
    ''' which is set before the control is added to the panel.
    ''' </summary>
    Private Sub IR_PARA_MENU_COMPRAS_DO_HOSPEDE(ByVal IdOcupacao50 As String)
        LIMPAR_CONTENTOR(contentorSala)
        Dim _Fz02MenuComprasDoHospede_1 As New Fz02MenuComprasDoHospede
        _Fz02MenuComprasDoHospede_1.rodapeCodigoOcupacao.Text = IdOcupacao50
        _Fz02MenuComprasDoHospede_1.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(_Fz02MenuComprasDoHospede_1)

    End Sub
    ''' <summary>
    ''' Embeds Fz02MenuQuartosDepreciando. Both Button11 and Button15 lead here.
    ''' </summary>
    Private Sub IR_PARA_MENU_VIAGENS()
        LIMPAR_CONTENTOR(contentorSala)
        Dim _Fz02MenuQuartosDepreciando_1 As New Fz02MenuQuartosDepreciando
        _Fz02MenuQuartosDepreciando_1.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(_Fz02MenuQuartosDepreciando_1)

    End Sub


    ''' <summary>
    ''' Opens the room sale screen preset for trip VG01 and room QT3, with invoice "Novo", proforma
    ''' "False", client "0" and document type FR. FR is written both to the footer field and to
    ''' comboTipoDocumento. Button4 and Button8 apply the same preset to the summary and NN variants
    ''' of this screen.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim _FrmTelaDeVendaQuarto_1 As New FrmTelaDeVendaQuarto
        _FrmTelaDeVendaQuarto_1.rodapeCodigoViagem.Text = "VG01"
        _FrmTelaDeVendaQuarto_1.rodapeCodigoQuarto.Text = "QT3"
        _FrmTelaDeVendaQuarto_1.rodapeCodigoFactura.Text = "Novo"
        _FrmTelaDeVendaQuarto_1.rodapeEhProforma.Text = "False"
        _FrmTelaDeVendaQuarto_1.rodapeCodigoCliente.Text = "0"
        _FrmTelaDeVendaQuarto_1.rodapeCodigoTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuarto_1.comboTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuarto_1.ShowDialog()
        _FrmTelaDeVendaQuarto_1.Dispose()
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        IR_PARA_MENU_VIAGENS()
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        ' Room category maintenance dialog, opened modally and disposed on return.
        Dim _F09CategoriaQuarto_1 As New F09CategoriaQuarto
        _F09CategoriaQuarto_1.ShowDialog()
        _F09CategoriaQuarto_1.Dispose()
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        ' Room maintenance dialog, opened modally and disposed on return.
        Dim _F17Quarto_1 As New F17Quarto
        _F17Quarto_1.ShowDialog()
        _F17Quarto_1.Dispose()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Opens the room service menu limited to the "Padrao" category through its
        ' rodapeCodigoCategoria field.
        Dim _F17MenuServicoDoQuarto_1 As New F17MenuServicoDoQuarto
        _F17MenuServicoDoQuarto_1.rodapeCodigoCategoria.Text = "Padrao"
        _F17MenuServicoDoQuarto_1.ShowDialog()
        _F17MenuServicoDoQuarto_1.Dispose()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' Room occupation menu, modal.
        Dim _F17MenuOcupacaoDoQuarto_1 As New F17MenuOcupacaoDoQuarto
        _F17MenuOcupacaoDoQuarto_1.ShowDialog()
        _F17MenuOcupacaoDoQuarto_1.Dispose()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' Opens FrmMenuQuartosBcana17 as a modal dialog, while Button14 embeds
        ' Fz02MenuQuartosBacana17 in the panel instead.
        Dim _FrmMenuQuartosBcana17_1 As New FrmMenuQuartosBcana17
        _FrmMenuQuartosBcana17_1.ShowDialog()
        _FrmMenuQuartosBcana17_1.Dispose()
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        IR_PARA_MENU_quartos_bacana()
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        IR_PARA_MENU_VIAGENS()
    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        IR_PARA_MENU_RESERVAS()
    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        ' Reservation dialog preset with client "0", room QT1 and room service SQT5.
        Dim _Frm17Reserva_1 As New Frm17Reserva
        _Frm17Reserva_1.rodapeCodigoCliente.Text = "0"
        _Frm17Reserva_1.rodapeCodigoQuarto.Text = "QT1"
        _Frm17Reserva_1.rodapeCodigoServicoDoQuarto.Text = "SQT5"
        _Frm17Reserva_1.ShowDialog()
        _Frm17Reserva_1.Dispose()
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        ' Guest purchase dialog preset for occupation OCQ000004, category "Padrao", room QT1,
        ' service SQT5 and client "0".
        Dim _Frm17CompraDoHospede_1 As New Frm17CompraDoHospede
        _Frm17CompraDoHospede_1.rodapeCodigoCliente.Text = "0"
        _Frm17CompraDoHospede_1.rodapeCodigoOcupacao.Text = "OCQ000004"
        _Frm17CompraDoHospede_1.rodapeCodigoCategoriaQuarto.Text = "Padrao"
        _Frm17CompraDoHospede_1.rodapeCodigoQuarto.Text = "QT1"
        _Frm17CompraDoHospede_1.rodapeCodigoServicoDoQuarto.Text = "SQT5"
        _Frm17CompraDoHospede_1.ShowDialog()
        _Frm17CompraDoHospede_1.Dispose()
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        ' Unlike Button18, this shows guest purchases embedded in the panel, for the fixed
        ' occupation OCQ000014.
        Dim IdOcupacao50 As String = "OCQ000014"
        IR_PARA_MENU_COMPRAS_DO_HOSPEDE(IdOcupacao50)
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles Button20.Click
        ' Guest details for the same occupation OCQ000014, together with category CAT04 and room
        ' QT6.
        Dim _Frm17DetalhesHospede_1 As New Frm17DetalhesHospede
        _Frm17DetalhesHospede_1.rodapeCodigoOcupacao.Text = "OCQ000014"
        _Frm17DetalhesHospede_1.rodapeCodigoCategoriaQuarto.Text = "CAT04"
        _Frm17DetalhesHospede_1.rodapeCodigoQuarto.Text = "QT6"
        _Frm17DetalhesHospede_1.ShowDialog()
        _Frm17DetalhesHospede_1.Dispose()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Time definition dialog for invoice PS00000001 on room QT3, client "0", not a proforma.
        Dim _Frm17DefineTempo_1 As New Frm17DefineTempo
        _Frm17DefineTempo_1.rodapeCodigoFactura.Text = "PS00000001"
        _Frm17DefineTempo_1.rodapeCodigoQuarto.Text = "QT3"
        _Frm17DefineTempo_1.rodapeCodigoCliente.Text = "0"
        _Frm17DefineTempo_1.rodapeEhProforma.Text = "False"
        _Frm17DefineTempo_1.ShowDialog()
        _Frm17DefineTempo_1.Dispose()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Summary version of the room sale screen, using the same VG01/QT3/FR preset as Button7.
        Dim _FrmTelaDeVendaQuartoResumo_1 As New FrmTelaDeVendaQuartoResumo
        _FrmTelaDeVendaQuartoResumo_1.rodapeCodigoViagem.Text = "VG01"
        _FrmTelaDeVendaQuartoResumo_1.rodapeCodigoQuarto.Text = "QT3"
        _FrmTelaDeVendaQuartoResumo_1.rodapeCodigoFactura.Text = "Novo"
        _FrmTelaDeVendaQuartoResumo_1.rodapeEhProforma.Text = "False"
        _FrmTelaDeVendaQuartoResumo_1.rodapeCodigoCliente.Text = "0"
        _FrmTelaDeVendaQuartoResumo_1.rodapeCodigoTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuartoResumo_1.comboTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuartoResumo_1.ShowDialog()
        _FrmTelaDeVendaQuartoResumo_1.Dispose()

    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' NN version of the room sale screen, using the same preset as Button7 and Button4.
        Dim _FrmTelaDeVendaQuartoNN_1 As New FrmTelaDeVendaQuartoNN
        _FrmTelaDeVendaQuartoNN_1.rodapeCodigoViagem.Text = "VG01"
        _FrmTelaDeVendaQuartoNN_1.rodapeCodigoQuarto.Text = "QT3"
        _FrmTelaDeVendaQuartoNN_1.rodapeCodigoFactura.Text = "Novo"
        _FrmTelaDeVendaQuartoNN_1.rodapeEhProforma.Text = "False"
        _FrmTelaDeVendaQuartoNN_1.rodapeCodigoCliente.Text = "0"
        _FrmTelaDeVendaQuartoNN_1.rodapeCodigoTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuartoNN_1.comboTipoDocumento.Text = "FR"
        _FrmTelaDeVendaQuartoNN_1.ShowDialog()
        _FrmTelaDeVendaQuartoNN_1.Dispose()
    End Sub
End Class
