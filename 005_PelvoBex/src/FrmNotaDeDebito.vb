' Records a debit note: the button handler reads the footer fields, current till code, time and
' user, and hands them to a NotaDeDebito instance on the shared connection string. The load
' handler pre-fills those fields.
Imports System.Data.SqlClient
Imports Lanrobex
Public Class FrmNotaDeDebito

    Dim dd As New NotaDeDebito(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The amount comes from the value field, so non-numeric text makes CType throw.
        Dim Valor_a_Descontar As Double = CType(rodapeValor.Text, Double)
        Dim Ponto_de_venda As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        Dim data As Date = Now
        Dim ano_fiscal As Integer = CType(rodapeAnoFiscal.Text, Integer)
        Dim Factureira As String = rodapeFacturaaCobrar.Text
        Dim Actividade_de_origem As String = rodapeActividadeDeOrigem.Text

        Dim Resultado As String = dd.ADICIONAR_VENDA_INICIALIZADA(Ponto_de_venda, Actividade_de_origem, Factureira, Valor_a_Descontar, data, ano_fiscal, EU2.USER_NAME)
        ' An empty or one-character result is reported as a failure.
        If Resultado.Length > 1 Then
            MessageBox.Show("Adicionado com sucesso!")
        Else
            MessageBox.Show("Falha ao adicionar!")
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodapeAnoFiscal.Text = 2020
        rodapeFacturaaCobrar.Text = "000"
        rodapeValor.Text = 20000
        rodapeActividadeDeOrigem.Text = "Vneda"
    End Sub
End Class
