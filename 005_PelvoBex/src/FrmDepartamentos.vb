' Form that lists, searches, creates, edits and deletes department records through shared
' Departamentos7 calls. The grid Tabela is refilled on load, on every search keystroke and after
' each save or delete, and its second column holds the record code that edit and delete read back.
' MOSTRAR_ESCONDER switches between the editing panel and the top panel. The label
' rodapeCodigoDepartamento carries the current code between steps: "Novo" for a new record or the
' chosen code for an edit, and GRAVAR sends it to ADICIONAR. A header preview is recomputed
' whenever the article, name or local fields change.
Imports System.Windows.Forms
Imports Lanrobex
Public Class FrmDepartamentos

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub LISTAR_TODOS_REGISTO()
        Dim String_de_Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim String_valor_do_textoPesquisa As String = textoPesquisa.Text()
        '--- liste aqui ---
        Dim Lista_Registos As New List(Of Departamentos7)
        ' The current search text filters the query, so an empty box lists every record the call
        ' returns.
        Lista_Registos = Departamentos7.LISTAR_LISTAR_TODOS_REGISTOS(String_de_Conexao, String_valor_do_textoPesquisa)
        Tabela.Rows.Clear()
        ' Acumulador numbers the rows from 1; three records show 1, 2 and 3 in the first column.
        Dim Acumulador As Integer = 0
        For Each eu As Departamentos7 In Lista_Registos
            Acumulador = Acumulador + 1
            Dim CodigoDepartamento As String = eu.CodigoDepartamento
            Dim Designacao As String = eu.Designacao
            Dim ArtigoParaCabecalho As String = eu.ArtigoParaCabecalho
            Dim NomeDepartamentoParaCabecalho As String = eu.NomeDepartamentoParaCabecalho
            ' Column order is counter, code, designation; EDITAR_ESTE_REGISTO and EXCLUIR_REGISTO
            ' read Cells(1), so the code must stay in the second column.
            Tabela.Rows.Add(Acumulador, CodigoDepartamento, Designacao)
        Next
        ' Clearing the selection after a refresh means edit and delete need a fresh row choice.
        Tabela.ClearSelection()
    End Sub


    Private Sub BUSCAR_E_ESCREVER(ByVal IdDepartamento50 As String)
        ' The lookup runs only when the rodape label text, compared case-insensitively, is not
        ' "Novo", "Vazio" or empty. Otherwise the editor fields keep their previous values.
        If rodape.Text.ToUpper <> "NOVO" And rodape.Text.ToUpper <> "VAZIO" And rodape.Text.ToUpper <> "" Then
            Dim String_de_Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            '--- liste aqui ---
            Dim EstudanteEncontrado As New Departamentos7
            EstudanteEncontrado = Departamentos7.BUSCAR_UM_DEPARTAMENTO(String_de_Conexao, IdDepartamento50)
            textoDesignacao.Text = EstudanteEncontrado.Designacao()
            textoNomeParaTitulo.Text = EstudanteEncontrado.NomeDepartamentoParaCabecalho()
            textoLocal.Text = EstudanteEncontrado.LocalDoClienteParaCabecalho()
            comboArtigo.Text = EstudanteEncontrado.ArtigoParaCabecalho()

        End If
    End Sub

    Private Function ESTE_FORMULARIO_EH_VALIDO() As Boolean
        ' The check is case-sensitive, so "vazio" passes while "Vazio" and an empty designation
        ' fail.
        If textoDesignacao.Text <> "Vazio" And textoDesignacao.Text <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True shows the editing content and hides the top panel. False does the reverse.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub

    Private Sub GRAVAR()
        Dim String_de_Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        If ESTE_FORMULARIO_EH_VALIDO Then
            Dim CodigoRegisto As String = rodapeCodigoDepartamento.Text()
            Dim DesignacaoRegisto As String = textoDesignacao.Text()
            Dim Artigo_Do_Cabecalho As String = comboArtigo.Text()
            Dim Nome_Do_Cabecalho As String = textoNomeParaTitulo.Text()
            Dim Nome_Do_Cliente As String = textoLocal.Text()
            Dim Resultado_Da_Adicao As String = Departamentos7.ADICIONAR(String_de_Conexao, CodigoRegisto, DesignacaoRegisto, Artigo_Do_Cabecalho, Nome_Do_Cabecalho, Nome_Do_Cliente)
            ' Success is judged by length alone: an empty or one-character result counts as a
            ' failure.
            If Resultado_Da_Adicao.Length() > 1 Then
                MessageBox.Show("Registo Gravado com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                String_do_momento = DesignacaoRegisto
                Codigo_do_momento = Resultado_Da_Adicao
                MOSTRAR_ESCONDER(False)
                LISTAR_TODOS_REGISTO()
            Else
                MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The editor stays open after a failure so the user can retry without retyping.
                MOSTRAR_ESCONDER(True)
            End If
        Else
            MessageBox.Show("Por favor preencha correctamento o formulário", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub PREPARAR_AMBIENTE()
        ' The footer is visible only while the test flag is set.
        rodape.Visible() = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        contentorAjustePesquisa1.BackColor() = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor() = contentorPesquisa.BackColor
    End Sub
    Private Sub FrmDepartamentos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()
        LISTAR_TODOS_REGISTO()
    End Sub

    Private Sub EDITAR_ESTE_REGISTO()
        If Tabela.SelectedRows.Count() = 1 Then
            Dim CodigoRegisto As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            ' The code is stored before the lookup so that a later GRAVAR sends this code instead
            ' of "Novo".
            rodapeCodigoDepartamento.Text() = CodigoRegisto
            BUSCAR_E_ESCREVER(CodigoRegisto)
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO()
        Dim String_de_Conexao As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        If Tabela.SelectedRows.Count() = 1 Then
            Dim CodigoRegisto As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            Dim Resultado As Boolean = Departamentos7.EXCLUIR_PARA_RECICLAGEM(String_de_Conexao, CodigoRegisto)
            If Resultado Then
                MessageBox.Show("O registo foi excluído com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LISTAR_TODOS_REGISTO()
            Else
                MessageBox.Show("Falha ao tentar excluir o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The grid is reloaded on failure too, so it shows whatever the database now
                ' holds.
                LISTAR_TODOS_REGISTO()
            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text() = ""
        comboArtigo.Text() = ""
        textoNomeParaTitulo.Text() = ""
        textoLocal.Text() = ""
        ' "Novo" in the code label marks a new record for GRAVAR. Clearing the name and local
        ' boxes above also fires their TextChanged handlers, which resets the header preview.
        rodapeCodigoDepartamento.Text() = "Novo"
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        ' Cancel discards edits without saving and drops the row selection.
        Tabela.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        ' Every keystroke runs a new database query and rebuilds the grid.
        LISTAR_TODOS_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub CALCULAR_CABECALHO()
        Dim CodigoRegisto As String = rodapeCodigoDepartamento.Text()
        Dim Artigo_Do_Cabecalho As String = comboArtigo.Text()
        Dim Nome_Do_Cabecalho As String = textoNomeParaTitulo.Text()
        Dim Nome_Do_Cliente As String = textoLocal.Text()
        ' The preview is built only from article, name and local. Filling textoNomeParaTitulo and
        ' textoLocal from code, as BUSCAR_E_ESCREVER does, raises their TextChanged events and
        ' refreshes it as well.
        Dim resultado As String = Departamentos7.CALCULÇAR_CABECALHO(Artigo_Do_Cabecalho, Nome_Do_Cabecalho, Nome_Do_Cliente)
        legendaValorExterno.Text() = resultado
    End Sub
    ''' <summary>
    ''' The article, name and local handlers all route to CALCULAR_CABECALHO, so the preview follows
    ''' any change to those inputs.
    ''' </summary>
    Private Sub comboArtigo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboArtigo.SelectedIndexChanged
        CALCULAR_CABECALHO()
    End Sub

    Private Sub textoNomeParaTitulo_TextChanged(sender As Object, e As EventArgs) Handles textoNomeParaTitulo.TextChanged
        CALCULAR_CABECALHO()
    End Sub

    Private Sub textoLocal_TextChanged(sender As Object, e As EventArgs) Handles textoLocal.TextChanged
        CALCULAR_CABECALHO()
    End Sub
End Class
