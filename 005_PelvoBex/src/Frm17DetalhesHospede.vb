' Shows the details of one room occupancy, identified by the code that must already be in
' rodapeCodigoOcupacao before the form loads. On load, a guest-purchases menu control is embedded
' in Panel11 with that code. The occupancy record is then looked up by the same code and written
' into the labels. Button2 passes the code on to a modal form.
Imports System.Data.SqlClient
Public Class Frm17DetalhesHospede

    Dim gg As New Lanrobex.CompraDoHospede(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New Lanrobex.Gastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub IR_PARA_MENU_COMPRAS_DO_HOSPEDE()
        Dim NºOcupação As String = rodapeCodigoOcupacao.Text

        ' Clearing first means a repeated call replaces the embedded menu instead of stacking a
        ' second one.
        Panel11.Controls.Clear()
        Dim obj As New Fz02MenuComprasDoHospede
        obj.rodapeCodigoOcupacao.Text = NºOcupação

        obj.Dock = DockStyle.Fill
        Panel11.Controls.Add(obj)
    End Sub

    Private Sub BUSCAR_E_ESCREVER_DADOS_DO_HOSPEDE()
        Dim NºOcupação As String = rodapeCodigoOcupacao.Text

        Dim OCUPAÇÃO As New Lanrobex.OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim NomeCliente, DataHoraEntrada, DataHoraSaida, EstadoOcupacaoPT, TempoRestante, TelefoneCliente, NifCliente As String

        Dim TEMPO_RESTANTE As New Lanrobex.OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The single record returned here supplies every label below.
        TEMPO_RESTANTE = OCUPAÇÃO.BUSCAR_UMA_OCUPACAO_POR_CODIGO(NºOcupação)

        NomeCliente = TEMPO_RESTANTE.NomeCliente
        DataHoraEntrada = TEMPO_RESTANTE.DataHoraEntrada
        DataHoraSaida = TEMPO_RESTANTE.DataHoraSaida
        EstadoOcupacaoPT = TEMPO_RESTANTE.EstadoOcupacaoPT
        TempoRestante = CStr(TEMPO_RESTANTE.TempoRestante)
        TelefoneCliente = TEMPO_RESTANTE.TelefoneCliente
        NifCliente = TEMPO_RESTANTE.NifCliente

        legendaNome.Text = NomeCliente
        legendadataEntrada.Text = DataHoraEntrada
        legendadataSaida.Text = DataHoraSaida
        legendaNomeDoQuarto.Text = TEMPO_RESTANTE.NomeQuarto
        ' The number is shown with an hours suffix, so a value of 3 displays as "3 HORAS".
        legendatempoRestante.Text = TempoRestante & " HORAS"
        legendaTelefone.Text = TelefoneCliente
        legendaBilhete.Text = NifCliente
        rodapeEstado.Text = EstadoOcupacaoPT
    End Sub


    Private Sub Frm17DetalhesHospede_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer is visible only while the test flag is set.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        IR_PARA_MENU_COMPRAS_DO_HOSPEDE()
        BUSCAR_E_ESCREVER_DADOS_DO_HOSPEDE()
    End Sub

    Private Sub botaoCalcelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCalcelar.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim obj As New Frt17FichaHospede
        obj.rodapeCodigoOcupacao.Text = rodapeCodigoOcupacao.Text
        obj.rodapeModelo.Text = "01"
        ' ShowDialog blocks until the form closes, and a modal form is not disposed on close,
        ' hence the explicit Dispose.
        obj.ShowDialog()
        obj.Dispose()
    End Sub
End Class
