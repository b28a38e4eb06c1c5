Imports Lanrobex

''' <summary>
''' The payroll sheet of the salary run in rodapeCodigoProcessamento, in the model of comboModelo
''' (Folha1 … Folha5). Run "0", which the HR settings send to preview a model, shows this month's
''' payroll as it would be processed today.
''' </summary>
Public Class FrmNossaFolhaSalarial

    Private Sub CARREGAR_FOLHA()
        Dim Folha As List(Of FolhaSalarialRELATORIO)
        If rodapeCodigoProcessamento.Text = "0" Then
            Folha = FolhaSalarialRELATORIO.CRIAR_LISTA_DA_FOLHA_NAO_PROCESSADA(Now.Year, Now.Month)
        Else
            Folha = FolhaSalarialRELATORIO.CRIAR_LISTA_DA_FOLHA_PROCESSADA(rodapeCodigoProcessamento.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS)
        End If
        MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.Relatorio" & comboModelo.Text & ".rdlc", "DataSetFolhaSalarial", Folha)
    End Sub

    Private Sub FrmNossaFolhaSalarial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_FOLHA()
    End Sub

    Private Sub comboModelo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboModelo.SelectionChangeCommitted
        CARREGAR_FOLHA()
    End Sub
End Class
