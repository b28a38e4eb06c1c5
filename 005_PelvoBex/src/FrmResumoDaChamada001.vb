Imports Lanrobex

''' <summary>
''' The working hours signed in the attendance book over a period (rodapeDataInicio to rodapeDataFim,
''' dates as text in the user's culture): every page of the period with each employee's entry, exit
''' and minutes.
''' </summary>
Public Class FrmResumoDaChamada001

    Private Sub CARREGAR()
        Dim Paginas As New PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Codigos = Paginas.LISTAR_PAGINAS_DESTE_PERIODO(textoInicio.Value.Date, textoFim.Value.Date).Select(Function(P) P.Codigo_Pagina)
        MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioCargaHoraria01.rdlc", "DataSetCargaHoraria", FrmResumoDaChamada001K.ASSINATURAS_DAS_PAGINAS(Codigos))
    End Sub

    Private Sub FrmResumoDaChamada001_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsDate(rodapeDataInicio.Text) Then textoInicio.Value = CDate(rodapeDataInicio.Text)
        If IsDate(rodapeDataFim.Text) Then textoFim.Value = CDate(rodapeDataFim.Text)
        CARREGAR()
    End Sub

    Private Sub botaoMostrar_Click(sender As Object, e As EventArgs) Handles botaoMostrar.Click
        rodapeDataInicio.Text = CStr(textoInicio.Value.Date)
        rodapeDataFim.Text = CStr(textoFim.Value.Date)
        CARREGAR()
    End Sub
End Class
