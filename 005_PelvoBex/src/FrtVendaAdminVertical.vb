' Shows a summary sales report for a date range and a username, filtered by the text in
' rodapeActividade. Both the form's Load handler and the view button read the start date, end date
' and username from footer text boxes and pass them to Carrega_Relatorio_Interno_Sintetico. That
' method queries the sales and then either binds the rows to the embedded RDLC report or hides the
' viewer and fills the information panel. The footer texts act as shared state, so they must be
' set before the form loads.
Imports Microsoft.Reporting.WinForms

Public Class FrtVendaAdminVertical
    ' ESTE FORMULÁRIO poderá servir também para o ADMNISTRADOR aceder os relatórios dos utilizadores
    ' A passagem das datas inicio e fim para este formulário é forçada, isto é, a partir do controle remoto do rodapé
    ' O argumento da consulta é o rodape.text
    ' ESTE CONSULTA DEVE SER USADO APENAS PELO ADMINISTRADOR DO SISTEMA, O GUARDA LIVROS1 E 2

    Public Sub Carrega_Relatorio_Interno_Sintetico(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)

        Dim Grupo_Empresa50 As String = rodapeActividade.Text

        Dim Transferencia01 As New VendaDoCaixaSinteticoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Lista_Transferencia As New List(Of VendaDoCaixaSinteticoRELATORIO)

        Lista_Transferencia = Transferencia01.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(Grupo_Empresa50, Data_Inicio50, Data_Final50, Username50)

        ' Exactly one of the viewer and the information panel ends up visible: rows show the
        ' report, and an empty list shows the explanatory labels instead.
        If Lista_Transferencia.Count > 0 Then
            painelInformacao.Visible = False
            ReportViewer1.Visible = True
            ' The viewer is reused on every reload from botaoVisualizar, so old data sources are
            ' cleared to keep a single bound source.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDoVendedorSintetico01.rdlc"
            ' This name must match the dataset name defined inside the RDLC, or the report finds
            ' no data to bind.
            Dim Lista As New ReportDataSource("DsVendaDoCaixaSintetico01", Lista_Transferencia)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(Lista)
            Lista.Value = Lista_Transferencia
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Else
            ReportViewer1.Visible = False
            painelInformacao.Visible = True
            INFORMAR_QUE_NAO_HOUVE_VENDA()
        End If


    End Sub

    Private Sub INFORMAR_QUE_NAO_HOUVE_VENDA()
        Dim FuncionarioNOME75 As String = rodapeUsername.Text

        Dim CONSELHO As String, NOMEFUNCIONARIO As String, DATA As String, TEXTO_EMISSAO As String, USERNAME As String = "Todos"
        NOMEFUNCIONARIO = "Todos Utilizadores"
        TEXTO_EMISSAO = "Não emitiram documentos"
        If UCase(FuncionarioNOME75) <> "TODOS" Then
            USERNAME = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, FuncionarioNOME75)
            NOMEFUNCIONARIO = "O (A) Senhor (a)  " + USERNAME
            TEXTO_EMISSAO = "Não emitiu documentos"
        End If
        DATA = rodapeInicio.Text + " À " + rodapeFim.Text
        ' When both footer dates have identical text, a single-day phrase replaces the "start À
        ' end" range.
        If rodapeInicio.Text = rodapeFim.Text Then
            DATA = "No dia " + rodapeFim.Text
        End If
        CONSELHO = "Escolha uma outra data."
        legendaData.Text = DATA
        legendaNomefuncionario.Text = NOMEFUNCIONARIO
        legendaDadosEmissao.Text = TEXTO_EMISSAO
        legendaConselho.Text = CONSELHO
    End Sub

    Private Sub FrtVendaAdminVertical_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer is shown only when SIGE_Estamos_em_teste is true, but its values are read
        ' either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        painelInformacao.Dock = DockStyle.Fill

        ' The text is converted to Date implicitly, so text that cannot be read as a date raises
        ' an exception here and in botaoVisualizar_Click.
        Dim Data_Inicio50 As Date = rodapeInicio.Text
        Dim Data_Final50 As Date = rodapeFim.Text
        Dim Username50 As String = rodapeUsername.Text

        Carrega_Relatorio_Interno_Sintetico(Data_Inicio50, Data_Final50, Username50)


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click
        Dim Data_Inicio50 As Date = rodapeInicio.Text
        Dim Data_Final50 As Date = rodapeFim.Text
        Dim Username50 As String = rodapeUsername.Text

        Carrega_Relatorio_Interno_Sintetico(Data_Inicio50, Data_Final50, Username50)
    End Sub
    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ' Opens the print dialog for whatever report the viewer last rendered.
        ReportViewer1.PrintDialog()
    End Sub

End Class
