' Keeps the categories of breaks in a grid with code, designation, minimum and maximum time, and
' whether the break is discounted. Clicking a row copies everything except the code into the
' inputs. Saving and excluding take the code from the selected row, while adding sends no code at
' all. Each action opens a fresh CategoriaIntervalo and then relists from the database.
Imports Lanrobex

''' <summary>
''' The categories of the staff's breaks (CategoriaIntervalo): their minimum and maximum time and
''' whether they are discounted from the salary; add, change the selected one, exclude it.
''' </summary>
Public Class FrmCategoriaIntervalo

    Private Function CATEGORIAS() As CategoriaIntervalo
        Return New CategoriaIntervalo(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each C In CATEGORIAS().LISTAR()
            tabela.Rows.Add(C.Codigo, C.Designacao, C.TempoMinimo, C.TempoMaximo, C.EhDescontavel)
        Next
    End Sub

    Private Function DADOS_VALIDOS() As Boolean
        ' Or evaluates all three checks. Only presence and numeric form are tested, and CInt in
        ' the handlers later rounds a fractional entry to the nearest whole number.
        If textoDesignacao.Text.Trim = "" Or Not IsNumeric(textoMinimo.Text) Or Not IsNumeric(textoMaximo.Text) Then
            MessageBox.Show("Indique a designação e os tempos mínimo e máximo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub FrmCategoriaIntervalo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        textoDesignacao.Text = CStr(Linha.Cells(colunaDesignacao.Index).Value)
        textoMinimo.Text = CStr(Linha.Cells(colunaMinimo.Index).Value)
        textoMaximo.Text = CStr(Linha.Cells(colunaMaximo.Index).Value)
        ' CBool turns the stored flag back into the check box state.
        selectorDescontavel.Checked = CBool(Linha.Cells(colunaDescontavel.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If Not DADOS_VALIDOS() Then Exit Sub
        ' No code is passed: ADICIONAR11 receives only the designation, the two times and the
        ' flag.
        CATEGORIAS().ADICIONAR11(textoDesignacao.Text.Trim, CInt(textoMinimo.Text), CInt(textoMaximo.Text), selectorDescontavel.Checked)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' OrElse makes a click with no row selected do nothing, without any message.
        If tabela.CurrentRow Is Nothing OrElse Not DADOS_VALIDOS() Then Exit Sub
        ' The code comes from the selected row and the other values from the inputs, so clicking a
        ' row, editing the inputs and saving updates that row.
        CATEGORIAS().ACTUALIZAR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), textoDesignacao.Text.Trim, CInt(textoMinimo.Text), CInt(textoMaximo.Text), selectorDescontavel.Checked)
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        ' Only Yes excludes; No or closing the box keeps the category.
        If MessageBox.Show("Excluir a categoria " & Codigo & "?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        CATEGORIAS().EXCLUIR(Codigo)
        LISTAR()
    End Sub
End Class
