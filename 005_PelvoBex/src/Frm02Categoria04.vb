' Lists the employee categories in a grid, copies the clicked one into the edit fields, and adds,
' updates or deletes categories from those fields. Each database call goes through a fresh
' CategoriaFuncionario built on the current connection string. Add and save first pass the shared
' validation, and every successful change ends by reloading the grid.
Imports Lanrobex

''' <summary>
''' The employees' categories (tb02CategoriaFuncionario) of the RH menus and the control panel:
''' pay per hour, working hours and days, overtime rate, age and experience limits and the standard
''' times of entry and exit; add one, change the selected one, exclude it.
''' </summary>
Public Class Frm02Categoria04

    ''' <summary>
    ''' These are the fields that must parse as numbers. The designation and comment boxes are left
    ''' out, so the comment may be empty.
    ''' </summary>
    Private ReadOnly Numeros As TextBox()

    Public Sub New()
        InitializeComponent()
        ' The array is filled only after InitializeComponent, because before that the text box
        ' fields are still Nothing.
        Numeros = {textoSalarioHora, textoHorasPorDia, textoDiasPorMes, textoTaxaHoraExtra, textoExperiencia, textoIdadeMinima, textoIdadeMaxima,
                   textoHoraEntrada, textoMinutoEntrada, textoHoraSaida, textoMinutoSaida, textoMinutosDeTrabalho}
    End Sub

    ''' <summary>
    ''' No instance is kept, so each call picks up the connection string as it stands at that
    ''' moment.
    ''' </summary>
    Private Function CATEGORIAS() As CategoriaFuncionario
        Return New CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        ' The rows are cleared first so a reload does not duplicate them.
        tabela.Rows.Clear()
        For Each C In CATEGORIAS().LISTAR_TUDO()
            ' The grid shows the monthly value, while the edit field holds the hourly one.
            tabela.Rows.Add(C.Codigo_Categoria_Funcionario, C.Designacao, C.SalarioMesEscalao1.ToString("N2"), C.HorasPorDia, C.DiasPorMes)
        Next
    End Sub

    Private Function DADOS_VALIDOS() As Boolean
        ' IsNumeric rejects empty text but accepts decimals in whole-number fields, which CInt
        ' later rounds: "7.5" is stored as 8.
        If textoDesignacao.Text.Trim = "" OrElse Numeros.Any(Function(T) Not IsNumeric(T.Text)) Then
            MessageBox.Show("Indique a designação e todos os valores numéricos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub Frm02Categoria04_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        ' A click on the header row gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        Dim C = CATEGORIAS().BUSCAR_UMA_CATEGORIA_POR_CODIGO(CStr(tabela.Rows(e.RowIndex).Cells(colunaCodigo.Index).Value))
        textoDesignacao.Text = C.Designacao
        textoSalarioHora.Text = C.SalarioHoraEscalao1
        textoHorasPorDia.Text = C.HorasPorDia
        textoDiasPorMes.Text = C.DiasPorMes
        textoTaxaHoraExtra.Text = C.Taxa_Da_Hora_extra
        textoExperiencia.Text = C.TempoExperienciaMinimo
        textoIdadeMinima.Text = C.IdadeMinima
        textoIdadeMaxima.Text = C.IdadeMaxima
        textoHoraEntrada.Text = C.HoraEntradaPadrao
        textoMinutoEntrada.Text = C.MinutoEntradaPadrao
        textoHoraSaida.Text = C.HoraSaidaPadrao
        textoMinutoSaida.Text = C.MinutoSaidaPadrao
        textoMinutosDeTrabalho.Text = C.MinutosDetrabalhoPadrao
        textoComentario.Text = C.Comentario
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        If Not DADOS_VALIDOS() Then Exit Sub
        CATEGORIAS().ADICIONAR_NOVA_CATEGORIA(textoDesignacao.Text.Trim, CInt(textoExperiencia.Text), CDbl(textoSalarioHora.Text), CInt(textoHorasPorDia.Text), CInt(textoDiasPorMes.Text),
                                              textoComentario.Text, CDbl(textoTaxaHoraExtra.Text), CInt(textoIdadeMinima.Text), CInt(textoIdadeMaxima.Text), CInt(textoHoraEntrada.Text),
                                              CInt(textoMinutoEntrada.Text), CInt(textoHoraSaida.Text), CInt(textoMinutoSaida.Text), CInt(textoMinutosDeTrabalho.Text))
        ' After an add the fields keep their values, so the same category can be added twice.
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' The code sent is read from the grid's current row at save time, not stored from the last
        ' click.
        If tabela.CurrentRow Is Nothing OrElse Not DADOS_VALIDOS() Then Exit Sub
        CATEGORIAS().ACTUALIZAR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), textoDesignacao.Text.Trim, CInt(textoExperiencia.Text), CDbl(textoSalarioHora.Text),
                                CInt(textoHorasPorDia.Text), CInt(textoDiasPorMes.Text), textoComentario.Text, CDbl(textoTaxaHoraExtra.Text), CInt(textoIdadeMinima.Text),
                                CInt(textoIdadeMaxima.Text), CInt(textoHoraEntrada.Text), CInt(textoMinutoEntrada.Text), CInt(textoHoraSaida.Text), CInt(textoMinutoSaida.Text),
                                CInt(textoMinutosDeTrabalho.Text))
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        ' Any answer other than Yes, including closing the box, cancels the delete.
        If MessageBox.Show("Excluir a categoria " & Codigo & "?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        CATEGORIAS().EXCLUIR(Codigo)
        LISTAR()
    End Sub
End Class
