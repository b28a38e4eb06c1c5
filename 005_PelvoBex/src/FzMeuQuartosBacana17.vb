''' <summary>
''' Shows the current state of a single room and offers the actions that fit that state. PREPARA
''' reads the room code already held in rodapeCodigoQuarto, and BUSCAR_E_ESCREVER_DADOS loads the
''' room through QuartoComHospede. It then fills the labels, the footer fields and the form colours,
''' and calls DEFINIR_VISIBILIDADE to enable menu options. Each action opens a modal dialog or runs
''' the check-out, then calls PREPARA again so the panel shows the stored state afterwards. Because
''' of this, rodapeCodigoQuarto must be filled before the form loads.
''' </summary>
Public Class FzMeuQuartosBacana17


    ''' <summary>
    ''' Occupancy helper built once per form from the shared connection string; only the check-out
    ''' uses it.
    ''' </summary>
    Private KK As New Lanrobex.OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub LIBERAR_HOSPEDE()
        Dim DataDeSaidaCal As Date
        Dim TextoNumeroQuarto, TextoCatgoriaQuarto, TextoCodigoOcupacao As String

        TextoNumeroQuarto = Me.rodapeCodigoQuarto.Text
        ' The departure time is the moment the user confirms, not a date chosen on screen.
        DataDeSaidaCal = Now()
        TextoCatgoriaQuarto = Me.rodapeCategoriaQuarto.Text
        TextoCodigoOcupacao = Me.rodapeCodigoOcupacao.Text

        ' Room and occupation codes come from the footer fields that the last
        ' BUSCAR_E_ESCREVER_DADOS wrote, so they describe the room as it was last loaded.
        If KK.ACTUALIZAR_SAIDA_DO_HOSPEDE(TextoNumeroQuarto, TextoCodigoOcupacao, DataDeSaidaCal) Then

            MessageBox.Show("" &
                            "O CHECK OUT FOI REALIZADO COM SUCESSO!" _
                            , "Validação", MessageBoxButtons.OK, MessageBoxIcon.Information)


            Me.BUSCAR_E_ESCREVER_DADOS(TextoNumeroQuarto)
        Else

            MessageBox.Show("" &
                            "Não foi possível registar a saída do hóspede!" _
                            , "Validação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' Runs after both outcomes, so a failed check-out still reloads the panel from the
        ' database.
        Me.PREPARA()

    End Sub
    Private Sub DEFINIR_VISIBILIDADE(ByVal Estado50 As String)

        Dim ficha_do_hospede, check_out, detalhes_do_quarto, nova_reserva As Boolean


        detalhes_do_quarto = True

        ' UCase makes the comparison case-insensitive; for example "Ocupado" enables check-out and
        ' the guest record and disables adding a guest.
        ficha_do_hospede = UCase(Estado50) = "LIVRE"
        check_out = UCase(Estado50) = "OCUPADO"
        nova_reserva = UCase(Estado50) = "RESERVADO"

        ' A reserved room can still take a guest record, so "RESERVADO" enables adding a guest but
        ' not check-out. Any state other than the three words leaves only details, reservation and
        ' history enabled.
        ficha_do_hospede = ficha_do_hospede Or nova_reserva

        If UCase(Estado50) = "OCUPADO" Then


        End If

        opcaoAdicionarHospede.Enabled = ficha_do_hospede
        opcaoCheckOut.Enabled = check_out
        opcaoVerDetalhes.Enabled = detalhes_do_quarto

        opcaoReservarEsteQuarto.Enabled = detalhes_do_quarto

        opcaoVerFichaDoHospede.Enabled = check_out

        opcaoVerHistoricoDoQuarto.Enabled = detalhes_do_quarto


    End Sub
    Private Sub BUSCAR_E_ESCREVER_DADOS(ByVal CodigoQuarto50 As String)


        'Buscar Os dados Mais inmportantes

        Dim Quarto As New Lanrobex.QuartoComHospede(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CodigoQuarto50)

        Me.legendaNomeDoQuarto.Text = Quarto.NomeQuarto
        Me.LegendaDescricaoDoQuarto.Text = Quarto.DescricaoResumoLegenda
        Me.legenaNomeCliente.Text = Quarto.NomeClienteLegenda

        ' The state text stored here is what VER_DETALHES later switches on.
        Me.rodapeEstado.Text = Quarto.EstadoPT
        Me.rodapeCategoriaQuarto.Text = Quarto.CodigoCategoriaQuarto
        Me.rodapeCodigoOcupacao.Text = Quarto.CodigoOcupacao

        Me.BackColor = Quarto.CorDoFundoApresentacao
        Me.ForeColor = Quarto.CorDotextoApresentacao

        ' Menu options are reset on every load, so they follow the state just read.
        DEFINIR_VISIBILIDADE(Quarto.EstadoPT)


    End Sub

    Private Sub VER_DETALHES()
        Dim Ff As Frm17DetalhesHospede
        Dim DD As Frm17DetalhesHospedeReserva

        Dim titulo, Mensagem As String

        ' Accepts both single-letter and full-word states, while DEFINIR_VISIBILIDADE only
        ' compares full words.
        Select Case UCase(Me.rodapeEstado.Text)

            Case "O", "OCUPADO"


                Ff = New Frm17DetalhesHospede
                ' An occupied room passes occupation, category and room codes; a reservation
                ' dialog below only needs the room code.
                Ff.rodapeCodigoOcupacao.Text = Me.rodapeCodigoOcupacao.Text
                Ff.rodapeCodigoCategoriaQuarto.Text = Me.rodapeCategoriaQuarto.Text
                Ff.rodapeCodigoQuarto.Text = Me.rodapeCodigoQuarto.Text
                Ff.ShowDialog()
                Ff.Dispose()

            Case "R", "RESERVADO"

                DD = New Frm17DetalhesHospedeReserva
                DD.rodapeCodigoQuarto.Text = Me.rodapeCodigoQuarto.Text
                DD.ShowDialog()
                DD.Dispose()

            Case Else

                titulo = "ESTE QUARTO ESTÁ DESOCUPADO NESTE MOMENTO!"
                Mensagem = "Portanto, não há detalhes para lhe apresentar."
                MessageBox.Show(titulo & vbCrLf & vbCrLf & vbCrLf & Mensagem, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Select

        ' Reloads the room in case the dialog changed its state.
        Me.PREPARA()

    End Sub
    Private Sub PREPARA()


        Dim número As String

        número = Me.rodapeCodigoQuarto.Text

        BUSCAR_E_ESCREVER_DADOS(número)

    End Sub
    Private Sub FzMeuQuartosBacana17_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        PREPARA()

    End Sub
    Private Sub NOVO_DOCUMENTO(ByVal TipoDeEmissao50 As String)

        ' The category and room codes are placed in the shared variables before the invoice dialog
        ' is created.
        Codigo_do_momento = Me.rodapeCategoriaQuarto.Text
        String_do_momento = Me.rodapeCodigoQuarto.Text

        Dim Factura__ As New FrmPreFactura

        Factura__.rodapeCodigoTipoDocumento.Text = TipoDeEmissao50
        Factura__.rodapeReurente.Text = "PS"
        Factura__.rodapeEhProforma.Text = "False"
        Factura__.rodapeCodigoModulo.Text = "HT"
        ' This second assignment replaces "PS", so the dialog receives "HT".
        Factura__.rodapeReurente.Text = "HT"

        Factura__.ShowDialog()
        Factura__.Dispose()

        Me.PREPARA()

    End Sub
    Private Sub NOVA_RESERVA(ByVal TipoDeEmissao50 As String)

        'Criar uma nova reserva

        Codigo_do_momento = Me.rodapeCategoriaQuarto.Text
        String_do_momento = Me.rodapeCodigoQuarto.Text

        Dim Reserva As New FrmPreFactura

        Reserva.rodapeCodigoTipoDocumento.Text = TipoDeEmissao50
        Reserva.rodapeCodigoModulo.Text = "PS"
        Reserva.rodapeEhProforma.Text = "False"
        ' Same dialog as NOVO_DOCUMENTO but with module "PS" and "RHT", which makes it a
        ' reservation document.
        Reserva.rodapeReurente.Text = "RHT"

        Reserva.ShowDialog()
        Reserva.Dispose()
        Me.PREPARA()

    End Sub

    Private Sub NovaFacturaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NovaFacturaToolStripMenuItem.Click
        ' "FT" and "FR" are the document type codes handed to the invoice dialog.
        NOVO_DOCUMENTO("FT")
    End Sub
    Private Sub NovaFacturaReciboToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NovaFacturaReciboToolStripMenuItem.Click
        NOVO_DOCUMENTO("FR")
    End Sub
    Private Sub VER_HISTORICO()

        Dim VerHistoricoDoQuarto As New Frt17HistoricoQuarto
        ' The history and guest record dialogs both receive model "01".
        VerHistoricoDoQuarto.rodapeModelo.Text = "01"
        VerHistoricoDoQuarto.rodapeCodigoQuarto.Text = Me.rodapeCodigoQuarto.Text
        VerHistoricoDoQuarto.ShowDialog()
        VerHistoricoDoQuarto.Dispose()

    End Sub
    Private Sub VER_FICHA_DO_HOSPEDE()

        Dim VerFichaDoHospede As New Frt17FichaHospede
        ' The guest record is found by occupation code, so it only means something while the room
        ' is occupied, which is when the menu enables it.
        VerFichaDoHospede.rodapeCodigoOcupacao.Text = Me.rodapeCodigoOcupacao.Text
        VerFichaDoHospede.rodapeModelo.Text = "01"
        VerFichaDoHospede.ShowDialog()
        VerFichaDoHospede.Dispose()

    End Sub
    Private Sub opcaoVerDetalhes_Click(sender As System.Object, e As System.EventArgs) Handles opcaoVerDetalhes.Click
        VER_DETALHES()
    End Sub
    Private Sub opcaoReservarEsteQuarto_Click(sender As System.Object, e As System.EventArgs) Handles opcaoReservarEsteQuarto.Click
        ' Reservations are issued with document type "NE".
        NOVA_RESERVA("NE")
    End Sub


    Private Sub opcaoVerHistoricoDoQuarto_Click(sender As System.Object, e As System.EventArgs) Handles opcaoVerHistoricoDoQuarto.Click
        VER_HISTORICO()
    End Sub
    Private Sub LegendaDescricaoDoQuarto_Click(sender As System.Object, e As System.EventArgs) Handles LegendaDescricaoDoQuarto.Click

    End Sub
    Private Sub opcaoCheckOut_Click(sender As System.Object, e As System.EventArgs) Handles opcaoCheckOut.Click
        LIBERAR_HOSPEDE()
    End Sub
    Private Sub rodapeCodigoQuarto_Click(sender As System.Object, e As System.EventArgs) Handles rodapeCodigoQuarto.Click

    End Sub

    Private Sub rodapeEstado_Click(sender As System.Object, e As System.EventArgs) Handles rodapeEstado.Click

    End Sub
End Class
