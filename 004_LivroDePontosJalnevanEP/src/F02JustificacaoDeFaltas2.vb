' Lists the absences that still need justifying for one employee, month and year, all read from
' the footer text boxes, and lets the user justify or cancel a justification. On load, the footer
' shows only in test mode, the header shows the employee's name and the grid is filled. After a
' justification changes, the grid is reloaded from the database and recoloured, so it always shows
' stored state. Column positions are shared by every method: 1 page id, 6 employee code, 7 to 9
' requested, seen and granted.
Imports Lanrobex
Imports System.Data.SqlClient
Public Class F02JustificacaoDeFaltas2
    Dim dd As FuncionarioListaDeFaltas01 = New FuncionarioListaDeFaltas01(dalbenia.String_de_Conexao)

    Private Sub DES_JUSTIFICAR()
        ' The page id and employee code, taken from the first selected row, identify which absence
        ' to cancel.
        Dim idFuncionario As String = Me.tabela2.SelectedRows(0).Cells(6).Value
        Dim Id_Pagina As String = Me.tabela2.SelectedRows(0).Cells(1).Value
        Dim texto As String = "Justificação anulada"
        Dim BD As AssinaturaDoLivroDePontos = New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)
        ' False with the fixed text marks the absence as no longer justified, then the grid is
        ' rebuilt.
        BD.JUSTIFICAR_DESJUSTIFICAR_UMA_FALTA(idFuncionario, Id_Pagina, False, texto)
        CARREGAR_FALTAS()
    End Sub

    Private Sub PINTAR_TABELA()
        Dim formatoDaCelula As DataGridViewCellStyle = New DataGridViewCellStyle

        ' Columns 7 to 9 hold the values written by CARREGAR_FALTAS. Not requested gives black,
        ' and requested but not yet seen gives green. Seen and granted gives blue, and seen but
        ' refused gives red.
        For contador As Integer = 0 To (tabela2.Rows.Count - 1)
            Dim cor As Color = Color.Black
            Dim solicitado As Boolean = tabela2.Rows(contador).Cells(7).Value
            Dim visto As Boolean = tabela2.Rows(contador).Cells(8).Value
            Dim deferido As Boolean = tabela2.Rows(contador).Cells(9).Value


            If solicitado = True Then
                If visto = True Then
                    If deferido = True Then
                        cor = Color.Blue
                    Else
                        cor = Color.Red
                    End If
                Else
                    cor = Color.Green
                End If
            Else
                cor = Color.Black
            End If

            ' All ten columns get the same colour, so the whole row reads as one status.
            tabela2.Rows(contador).Cells(0).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(1).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(2).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(3).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(4).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(5).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(6).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(7).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(8).Style.ForeColor = cor
            tabela2.Rows(contador).Cells(9).Style.ForeColor = cor
        Next

        Me.tabela2.ClearSelection()
    End Sub

    Private Sub CARREGAR_FALTAS()
        ' The footer text is converted to Integer implicitly, so non-numeric text fails here.
        Dim ano As Integer = Me.rodapeAno.Text
        Dim codFuncionario As String = Me.rodapeCodigoFuncionario.Text
        Dim mes As Integer = Me.rodapeMes.Text
        Dim apenasMeses As Boolean = True

        Dim Lista_FalltasDeUmFuncionario As List(Of FuncionarioListaDeFaltas01) = New List(Of FuncionarioListaDeFaltas01)
        ' apenasMeses is always True here, so the query is asked to filter by month as well as
        ' year.
        Lista_FalltasDeUmFuncionario = dd.LISTAR_FALTAS_POR_JUSTIFICAR(codFuncionario, mes, ano, apenasMeses)
        ' The rows are cleared before re-adding, so repeated reloads don't duplicate entries.
        tabela2.Rows.Clear()

        Dim contador As Integer = 0
        For Each item As FuncionarioListaDeFaltas01 In Lista_FalltasDeUmFuncionario
            ' The first column is a 1-based row number for display, not a database key.
            contador += 1
            Dim Id_Pag As String = item.Id_Pag
            Dim Data_Falta As String = item.Data_Falta
            Dim Username As String = item.Username
            Dim EstadoPT2 As String = item.EstadoPT2
            Dim DescricaoDaFalta As String = item.DescricaoDaFalta
            Dim CodigoFuncionario As String = item.CodigoFuncionario
            Dim JustificacaoSolicitada As String = item.JustificacaoSolicitada
            Dim JustificaoVistaDA As String = item.JustificaoVistaDA
            Dim JustificaoDeferida As String = item.FaltaJustificada
            Me.tabela2.Rows.Add(contador, Id_Pag, Data_Falta, Username, EstadoPT2, DescricaoDaFalta, CodigoFuncionario, JustificacaoSolicitada, JustificaoVistaDA, JustificaoDeferida)
        Next
        PINTAR_TABELA()
        Me.tabela2.ClearSelection()
    End Sub

    Private Sub CARREGAR_DADOS_GERAIS()
        Dim funcionario As String = Me.rodapeCodigoFuncionario.Text


        If UCase(funcionario) <> "TODOS" Then
            Dim Nome As String = New Funcionario(dalbenia.String_de_Conexao).BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(funcionario)
            Me.textoFuncionario.Text = Nome
        Else
            Me.textoFuncionario.Text = "Todos"
        End If
    End Sub

    Private Sub F02JustificacaoDeFaltas2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer holding the query parameters is visible only when dalbenia.EstamosEmTeste is
        ' true.
        Me.RODAPE.Visible = dalbenia.EstamosEmTeste
        CARREGAR_DADOS_GERAIS()
        CARREGAR_FALTAS()
    End Sub

    Private Sub DEFINIR_VISIBILIDADE_DOS_ITENS()

    End Sub

    Private Sub tabela2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellClick
        DEFINIR_VISIBILIDADE_DOS_ITENS()
    End Sub

    Private Sub JUSTIFICAR_FALTA()
        ' Exactly one row must be selected, because the dialog is given a single page and
        ' employee.
        If Me.tabela2.SelectedRows.Count = 1 Then
            Dim Id_Pag As String = Me.tabela2.SelectedRows(0).Cells(1).Value
            Dim idFunc As String = Me.tabela2.SelectedRows(0).Cells(6).Value

            Dim frm As New FrmJustificarFalta
            frm.rodapeCodigoFuncionario.Text = idFunc
            frm.rodapePagina.Text = Id_Pag
            ' ShowDialog blocks until the dialog closes, so the reload below sees any
            ' justification it saved.
            frm.ShowDialog()

            CARREGAR_FALTAS()
        Else
            Dim MSG As String = "POR FAVOR, SELECCIONE UM REGISTO!"
            MessageBox.Show(MSG, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub JustificarFaltaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustificarFaltaToolStripMenuItem.Click
        JUSTIFICAR_FALTA()
    End Sub

    Private Sub tabela2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        JUSTIFICAR_FALTA()
    End Sub


End Class
