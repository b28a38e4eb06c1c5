Imports Lanrobex

''' <summary>
''' The relationship with the clients of the control panel: each client with the last and the next
''' contact (the last one plus the interval typed, 30 days at first) and the days still left.
''' </summary>
Public Class Fz02MenuClientesMarketing

    Private Sub LISTAR()
        tabela.Rows.Clear()
        If Not IsNumeric(textoIntervalo.Text) Then Exit Sub
        For Each C In New ClienteMarketing(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_CLIENTES(CInt(textoIntervalo.Text))
            tabela.Rows.Add(C.CodigoCliente, C.NomeCliente, C.Telefone, C.Situacao, C.DataUltimaconversa.ToShortDateString, C.DataproximaConversa.ToShortDateString, C.DiasRestantes)
        Next
    End Sub

    Private Sub Fz02MenuClientesMarketing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        textoIntervalo.Text = "30"
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click
        LISTAR()
    End Sub
End Class
