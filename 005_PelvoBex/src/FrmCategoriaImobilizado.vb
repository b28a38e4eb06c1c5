' Lists, creates, edits and removes asset categories through one Windows Forms screen.
' LISTAR_TODOS_REGISTO fills the grid from a search-filtered summary list. Choosing a row loads
' the full record into the edit panel through BUSCAR_E_ESCREVER, and GRAVAR then saves it. The
' footer label rodapeCodigoCategoria holds either "Novo" or the code of the record being edited,
' and GRAVAR uses it to choose between adding and editing. MOSTRAR_ESCONDER switches between the
' edit panel and the top panel after each action.
Imports Torvalor
Imports Torvalor.DeepSpace
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports Lanrobex

Public Class FrmCategoriaImobilizado
    ''' <summary>
    ''' Rebuilds the whole grid on every call: on load, on each keystroke in the search box, and
    ''' after each save or delete.
    ''' </summary>
    Private Sub LISTAR_TODOS_REGISTO()

        '1. Vaiáveis de conexxão
        Dim Conexao30 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim criterio80 As String = textoPesquisa.Text
        '2. Lista de categorias de imobilizado
        Dim Lista_de_categoriasImbolizado As New List(Of CategoriaImobilizadoRESUMO01)

        Lista_de_categoriasImbolizado = CategoriaImobilizadoRESUMO01.LISTAR_LISTAR_TODOS_REGISTOS(Conexao30, criterio80)

        ' Clearing first keeps repeated calls from stacking duplicate rows.
        Tabela.Rows.Clear()
        Dim indice As Integer = 0
        '4 Ciclo para preencher a grelha
        For Each cadaRegisto In Lista_de_categoriasImbolizado
            ' Running 1-based number for the first column, so the third record listed shows 3.
            indice += 1
            Dim Linha2_Coluna2_Codigo_Categoria_Imobilizado, Linha2_Coluna3_Designacao, Linha2_Coluna4_Tempo, Linha2_Coluna5_Natureza As String
            Dim Linha2_Coluna6_taxa As String

            Linha2_Coluna2_Codigo_Categoria_Imobilizado = cadaRegisto.Codigo_Categoria_Imobilizado
            Linha2_Coluna3_Designacao = cadaRegisto.Designacao
            Linha2_Coluna6_taxa = cadaRegisto.Taxa
            ' The word "Anos" is always appended whatever the record's time unit, e.g. Tempo 5
            ' shows as "5 Anos".
            Linha2_Coluna4_Tempo = cadaRegisto.Tempo & " Anos"
            Linha2_Coluna5_Natureza = cadaRegisto.Natureza

            ' Natureza is passed before Tempo, so the grid holds index, code, designation, nature,
            ' time, rate; edit and delete read the code from cell index 1.
            Tabela.Rows.Add(indice, Linha2_Coluna2_Codigo_Categoria_Imobilizado, Linha2_Coluna3_Designacao,
                Linha2_Coluna5_Natureza, Linha2_Coluna4_Tempo, Linha2_Coluna6_taxa)
        Next
        ' No row stays preselected, so edit and delete only act once the user picks exactly one
        ' row.
        Tabela.ClearSelection()
    End Sub
    ''' <summary>
    ''' Loads one category by code and copies its fields into the edit panel; writing the code into
    ''' the footer is what makes a later GRAVAR edit this record instead of adding one.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo50 As String)

        '1. Vaiáveis de conexxão
        Dim Conexao11 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim Codigo51_Categoria_Imobilizado As String = Codigo50

        '2. Preacher um objecto com os dados vindos da tablea
        Dim NovoImobilizado As New CategoriaImobilizado
        NovoImobilizado = CategoriaImobilizado.BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(Conexao11, Codigo51_Categoria_Imobilizado)

        '3. Preencher o formulário com os novdos resultados
        textoDesignacao.Text = NovoImobilizado.Designacao
        comboTipoAmorizacao.Text = NovoImobilizado.Tipo_Amortizacao
        textoTaxa.Text = NovoImobilizado.Taxa
        textoTempo.Text = NovoImobilizado.Tempo
        textoConta.Text = NovoImobilizado.Conta_Contabil
        comboNatureza.Text = NovoImobilizado.Natureza
        comboUnidadeDeTempo.Text = NovoImobilizado.UnidadeDeTempo

        '4. Escrever o rodapé
        rodapeCodigoCategoria.Text = Codigo50
    End Sub

    'Verificar se o form esta validao
    Private Function ESTE_FORMULARIO_EH_VALIDO() As Boolean
        ' Both the empty string and the literal "Vazio" count as a missing designation.
        If Not textoDesignacao.Text = "Vazio" And Not textoDesignacao.Text = "" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True shows the edit panel and hides the top panel; False does the reverse.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub
    ''' <summary>
    ''' Validates the panel, then adds when the footer says "Novo" (any letter case) or edits the
    ''' record whose code is in the footer, refreshing the grid on success.
    ''' </summary>
    Private Sub GRAVAR()
        Dim Conexao301 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        If ESTE_FORMULARIO_EH_VALIDO() Then
            Dim TextoCodigoCategoria As String = rodapeCodigoCategoria.Text
            Dim TextoDesignacao As String = Me.textoDesignacao.Text

            ' Text that is not a number stops the save with a notice. The decimal separator follows
            ' the current culture.
            Dim TextoTaxa As Double
            Dim TempoLido As Double
            ' Both rate and time must parse or nothing is saved.
            If Not Double.TryParse(Me.textoTaxa.Text, TextoTaxa) OrElse Not Double.TryParse(textoTempo.Text, TempoLido) Then
                MessageBox.Show("Por favor preencha correctamento o formulário", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' CInt rounds to the nearest whole number with ties to even, so 2.5 years becomes 2
            ' and 3.5 becomes 4.
            Dim TextoTempoVidaUtil As Double = CInt(TempoLido)
            ' Notes are always saved as this fixed text.
            Dim TextoNotas As String = "Sem comentário"
            Dim TextoNatureza As String = comboNatureza.Text
            Dim TextoConta As String = Me.textoConta.Text
            Dim UnidadeDeTempo As String = comboUnidadeDeTempo.Text
            Dim TipoDeRevalorizacao As String = comboTipoAmorizacao.Text
            Dim TempoDeManutencao As Integer = textoTempoManutencao.Text
            Dim TempoDeAlerta As Integer = textoTempoAlerta.Text
            Dim CodigoModulo As String = rodapeCodigoModulo.Text

            ' UCase lets the "Novo" written by PREPARAR_PARA_NOVO_REGISTO match; any other footer
            ' text is taken as an existing code.
            If UCase(rodapeCodigoCategoria.Text) = "NOVO" Then
                '1. Podemos começar em Adicionando um novo registo
                Dim NovoRegisto As String = CategoriaImobilizado.ADICIONAR(Conexao301, TextoDesignacao, TextoTaxa, TextoTempoVidaUtil,
                                                                           UnidadeDeTempo, TextoConta, TextoNatureza,
                                                                           TipoDeRevalorizacao, TextoNotas)
                '8.1 Caso esteja tudo correcto e tenha gravado o registo
                If NovoRegisto.Length > 1 Then
                    ' A returned string longer than one character is taken as the new record's
                    ' code; an empty or one-character result goes to the failure branch.
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The new designation and code are left in Moduloteste's shared fields for
                    ' code outside this form to read.
                    Moduloteste.String_do_momento = TextoDesignacao
                    Moduloteste.Codigo_do_momento = NovoRegisto
                    ' Closing the panel and reloading the grid shows the saved row at once.
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The panel stays open so the user can correct the data and try again.
                    MOSTRAR_ESCONDER(True)
                End If
            Else
                '1. Tentar editar este registo
                Dim ingressao045 As Boolean = CategoriaImobilizado.EDITAR(Conexao301, TextoCodigoCategoria,
                                                                          TextoDesignacao, TextoTaxa, TextoTempoVidaUtil,
                                                                           UnidadeDeTempo, TextoConta, TextoNatureza,
                                                                           TipoDeRevalorizacao, TextoNotas)
                '8.1 Caso esteja tudo correcto e tenha gravado o registo
                If ingressao045 = True Then
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MOSTRAR_ESCONDER(True)
                End If
            End If
        Else
            MessageBox.Show("Por favor preencha correctamento o formulário", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    Private Sub PREPARAR_AMBIENTE()
        ' The footer is visible only when this flag is set, but GRAVAR still reads its labels
        ' while it is hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor
    End Sub
    Private Sub FrmCategoriaImobilizado_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PREPARAR_AMBIENTE()

        '3. Preencher a tabela
        LISTAR_TODOS_REGISTO()

    End Sub
    ''' <summary>
    ''' Needs exactly one selected row; zero or several rows only show a notice.
    ''' </summary>
    Private Sub EDITAR_ESTE_REGISTO()
        '1. Seleccionar o registo
        If Tabela.SelectedRows.Count = 1 Then
            '1.1 Descobir o ID que esta na segunda coluna
            Dim codigoCategoria2 As String = Tabela.SelectedRows(0).Cells(1).Value
            ' Fields are filled before the panel is shown, so the user never sees stale values.
            BUSCAR_E_ESCREVER(codigoCategoria2)
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub EXCLUIR_REGISTO()
        '1. Vaiáveis de conexxão
        Dim Conexao11 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        If Tabela.SelectedRows.Count = 1 Then
            '1.1 Descobir o ID que esta na segunda coluna
            Dim CODIGOCATEGORIAIMOBILIZADO As String = Tabela.SelectedRows(0).Cells(1).Value
            ' Both outcomes reload the grid so it matches the database after the attempt.
            Dim resposta2 As Boolean = CategoriaImobilizado.EXCLUIR_PARA_RECICLAGEM(Conexao11, CODIGOCATEGORIAIMOBILIZADO)
            If resposta2 = True Then
                MessageBox.Show("O registo foi excluído com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LISTAR_TODOS_REGISTO()
            Else
                MessageBox.Show("Falha ao tentar excluir o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LISTAR_TODOS_REGISTO()
            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub itemNovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    ''' <summary>
    ''' Only the designation is cleared; the other fields keep whatever the last edited record left
    ''' in them.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        ' Setting "Novo" here is what makes GRAVAR take the add path.
        rodapeCodigoCategoria.Text = "Novo"
    End Sub
    Private Sub botaoNovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub botaoEditar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub botaoGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoGravar.Click
        ' Repeats the designation check that GRAVAR also makes, but with its own message and icon.
        If Not textoDesignacao.Text = "Vazio" And Not textoDesignacao.Text = "" Then
            GRAVAR()
        Else
            MessageBox.Show("Por favor preenche o campo vazio", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub
    Private Sub botaoCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        ' Dropping the selection means the next edit or delete needs a fresh pick.
        Tabela.ClearSelection()
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub
    ''' <summary>
    ''' Each keystroke triggers a full database reload with the current search text.
    ''' </summary>
    Private Sub textoPesquisa_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textoPesquisa.TextChanged
        LISTAR_TODOS_REGISTO()
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens it for editing the same way the edit button does.
    ''' </summary>
    Private Sub Tabela_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub
End Class
