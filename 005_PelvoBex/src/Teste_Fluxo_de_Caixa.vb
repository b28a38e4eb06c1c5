' Test form where one shared cash-flow object, built from the connection string, reports debit and
' credit totals for the account code in ComboBox1, either over a typed date range or for a fixed
' month, and shows them in a message box.
Imports Lanrobex
Imports Torvalor

Public Class Teste_Fluxo_de_Caixa

    ''' <summary>
    ''' Created once with the form and reused by both query buttons.
    ''' </summary>
    Dim dd As New Lanrobex.FluxoDeCaixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CDate throws if the box holds no valid date, so both dates must be filled.
        Dim data1 As Date = CDate(textoDataInicio.Text)
        Dim data2 As Date = CDate(textoDataFim.Text)
        Dim codigo As String = ComboBox1.Text
        Dim extracto As New FluxoRESUMO01
        extracto = dd.QUANTO_DEBITOU_E_CREDITOU_HOJE_NESTA_CONTA(data1, data2, codigo)
        MessageBox.Show("Dédito:  " & extracto.Debito & "Crédito:  " & extracto.Credito)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        PictureBox1.Load(VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim mes As Integer = 12
        Dim ano As Integer = 2016
        Dim codigo As String = ComboBox1.Text
        Dim extracto As New FluxoRESUMO01
        ' Argument order is year before month.
        extracto = dd.QUANTO_DEBITOU_E_CREDITOU_NESTE_MES_E_NESTA_CONTA(ano, mes, codigo)
        MessageBox.Show("Dédito:  " & extracto.Debito & "Crédito:  " & extracto.Credito)
    End Sub
End Class
