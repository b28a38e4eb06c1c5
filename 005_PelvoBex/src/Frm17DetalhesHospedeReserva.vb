''' <summary>
''' The reservations of one room (the footer's room code), opened from a reserved room's tile.
''' </summary>
Public Class Frm17DetalhesHospedeReserva

    Private Sub LISTAR_RESERVAS()
        ' Rows are cleared first, so a reload replaces the list instead of appending to it.
        tabela.Rows.Clear()
        ' Only reservations for the room code in rodapeCodigoQuarto are listed, so that label must
        ' be set before the form loads.
        For Each R As Lanrobex.Reserva In New Lanrobex.Reserva(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODAS_RESERVAS(rodapeCodigoQuarto.Text)
            tabela.Rows.Add(R.CodigoReserva, R.NomeCliente, R.NomeServico, R.DataHoraEntrada, R.DataHoraSaida, R.PrecoTotalDaReserva, R.ValorAdiantado, R.EstadoFormatadoPT)
        Next
    End Sub

    Private Sub Frm17DetalhesHospedeReserva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_RESERVAS()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Me.Close()
    End Sub
End Class
