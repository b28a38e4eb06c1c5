''' <summary>
''' Shows one kilapi whose code must already be in rodapeCodigoKilapi.Text when the form loads. On
''' load it fills the summary labels, then lists the kilapi's entries in TabelaResultados and
''' colours each row by its state. The loaded Id_kIL stays in rodapeIdKilapi for Button5 to pass on.
''' </summary>
Public Class FDetalheDeKilapisRecebidos
    Dim dd As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub CARRGAR_TABELA()
        Dim objecto As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista As New List(Of Lanrobex.KIlapiRecebidoTodosDetalhes)
        ' Rows.Clear drops earlier rows, so reloading does not duplicate entries.
        lista = objecto.LISTAR_TODOS_KILAPI_DADOS11(rodapeCodigoKilapi.Text)
        TabelaResultados.Rows.Clear()
        Dim NUMERO_DADOS As Integer = 0
        For Each kilapi As Lanrobex.KIlapiRecebidoTodosDetalhes In lista

            NUMERO_DADOS = NUMERO_DADOS + 1
            ' Rows are numbered "1ª", "2ª" and so on. Estado goes in column 6, which PINTAR_TABELA
            ' reads, so both methods must keep the same column order.
            TabelaResultados.Rows.Add(NUMERO_DADOS & "ª", "-----", kilapi.Id_kIL, CStr(kilapi.Valor_Total), "----", "---", kilapi.Estado, "-----", "")

        Next
        TabelaResultados.ClearSelection()
        ' This has to run after the rows are added, because it only colours rows already in the
        ' grid.
        PINTAR_TABELA()
    End Sub
    Private Sub PINTAR_TABELA()
        Dim EstilotLinha As New DataGridViewCellStyle
        For i As Integer = 0 To TabelaResultados.Rows.Count - 1
            Dim Estado As String = (TabelaResultados.Rows(i).Cells(6).Value)
            Dim Color As Drawing.Color
            ' "Pago" or "Paga" turns all nine cells blue; any other state, empty included, turns
            ' them red.
            If (Estado = "Pago" Or Estado = "Paga") Then Color = Color.Blue Else Color = Color.Red
            TabelaResultados.Rows(i).Cells(0).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(1).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(2).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(3).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(4).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(5).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(6).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(7).Style.ForeColor = Color
            TabelaResultados.Rows(i).Cells(8).Style.ForeColor = Color

        Next
    End Sub
    Private Sub CARREGAR_DADOS_DESTE_KILAPI(ByVal Codigo_do_Kilapi As String)
        Dim objecto As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The code is read from rodapeCodigoKilapi.Text through the shared dd instance, not from
        ' the parameter.
        objecto = dd.BUSCAR_ESTADO_DE_UM_KILAPI(rodapeCodigoKilapi.Text)
        rodapeIdKilapi.Text = objecto.Id_kIL
        legendaIdCliente.Text = objecto.Id_Cli
        legendaTaxaJuros.Text = objecto.Taxa_do_Juros
        ' Under comma-grouping, 1234.5 shows as "1,234.50 KZ" and 0.5 as ".50 KZ", because # drops
        ' the leading zero.
        legendaValorDividaTotal.Text = objecto.Valor_Total.ToString("#,###.00 KZ")
        legendaValorTotalDeJuros.Text = objecto.Valor_do_Juros
        legendaValorJurosJaPagos.Text = 0
        legendaValorDividaJaPaga.Text = objecto.Valor_ja_Pago.ToString("#,###.00 KZ")
        legendaValorResidual.Text = objecto.Valor_Faltante.ToString("#,###.00 KZ")
        legendaEstado.Text = objecto.Estado
        ' Under 50 percent paid is red, 50 to under 100 is green, and 100 or more is blue; 75, for
        ' example, is green.
        If objecto.Percentagem_ja_Paga < 100 Then
            If objecto.Percentagem_ja_Paga < 50 Then legendaEstado.ForeColor = Color.Red Else legendaEstado.ForeColor = Color.Green
        Else
            legendaEstado.ForeColor = Color.Blue
        End If
        CARRGAR_TABELA()
    End Sub
    Private Sub FDetalheDeKilapisRecebidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_DADOS_DESTE_KILAPI(rodapeCodigoKilapi.Text)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim formulario As New FrDetalheDeUmKilapiRecebido()
        ' ShowDialog blocks until the opened form closes.
        formulario.rodapeCodigoKilapi.Text = rodapeIdKilapi.Text
        formulario.ShowDialog()
    End Sub

End Class
