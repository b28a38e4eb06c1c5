' Windows Forms screen that adds, updates, lists and loads hotel room categories through a
' Hotel_CategoriaQuarto object built from a shared connection string. Text boxes are converted to
' numbers and passed to that object's ADICIONAR or ACTUALIZAR, and the grid is then reloaded from
' LISTAR_CATEGORIAS. A grid click looks up one record and fills the boxes, and the code box it
' fills is what the update button sends back.
Imports System.Collections.Generic
Imports Lanrobex

Public Class F11CategoriaQuartos

    ''' <summary>
    ''' A single instance serves every add, update, list and lookup on this form.
    ''' </summary>
    Dim hh As New Lanrobex.Hotel_CategoriaQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub ADICIONAR_CATEGORIA()
        Dim Designacao As String = textoDesignacao.Text
        ' CType throws when a box is empty or not numeric, so the click handler stops before
        ' anything is saved or reloaded.
        Dim PrecoHora As String = CType(textoPrecoHora.Text, Double)
        Dim PrecoDia As Double = CType(textoPrecoDia.Text, Double)
        Dim numeroCamas As Integer = CType(textoNumeroCamas.Text, Integer)
        Dim Comentario As String = textoComentario.Text

        Dim custoMercadoriasHora As Double = CType(textoCustoMercadoriaHora.Text, Double)
        Dim custoMercadoriasDia As Double = CType(textoCustoMercadoriaDia.Text, Double)

        hh.ADICIONAR(Designacao, numeroCamas, PrecoHora, PrecoDia, Comentario, custoMercadoriasHora, custoMercadoriasDia)
    End Sub

    ''' <summary>
    ''' Same conversions as ADICIONAR_CATEGORIA; the code argument selects which stored category
    ''' ACTUALIZAR changes.
    ''' </summary>
    Private Sub ACTULIZAR_CATEGORIA(Codigo_Categoria50 As String)
        Dim Designacao As String = textoDesignacao.Text
        Dim PrecoHora As String = CType(textoPrecoHora.Text, Double)
        Dim PrecoDia As Double = CType(textoPrecoDia.Text, Double)
        Dim numeroCamas As Integer = CType(textoNumeroCamas.Text, Integer)
        Dim Comentario As String = textoComentario.Text

        Dim custoMercadoriasHora As Double = CType(textoCustoMercadoriaHora.Text, Double)
        Dim custoMercadoriasDia As Double = CType(textoCustoMercadoriaDia.Text, Double)

        hh.ACTUALIZAR(Codigo_Categoria50, Designacao, numeroCamas, PrecoHora, PrecoDia, Comentario, custoMercadoriasHora, custoMercadoriasDia)
    End Sub

    Private Sub BUSCAR_UM_QUARTO(Codigo_Quarto50 As String)
        Dim cat As New Lanrobex.Hotel_CategoriaQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        cat = hh.BUSCAR_UM_QUARTO(Codigo_Quarto50)
        ' Filling the code box here is what lets a later Button2 click update this same record.
        textoCodigoQuarto.Text = cat.Codigo_Quarto
        textoDesignacao.Text = cat.Designacao
        textoNumeroCamas.Text = cat.Numero_de_Camas
        textoPrecoHora.Text = cat.PrecoHora
        textoPrecoDia.Text = cat.Preco_Dia
        textoComentario.Text = cat.Comentario

        textoCustoMercadoriaHora.Text = cat.CMV_Hora
        textoCustoMercadoriaDia.Text = cat.CMV_Dia
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ADICIONAR_CATEGORIA()
        CARREGAR_TABELA()
    End Sub

    Private Sub CARREGAR_TABELA()
        Dim ListaCategoria As New List(Of Hotel_CategoriaQuarto)
        ListaCategoria = hh.LISTAR_CATEGORIAS()
        ' Rebinding to the freshly returned list makes the grid show the stored state after each
        ' add or update.
        DataGridView1.DataSource = ListaCategoria
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The code comes from textoCodigoQuarto, normally set by clicking a grid row first.
        ACTULIZAR_CATEGORIA(textoCodigoQuarto.Text)
        CARREGAR_TABELA()
    End Sub

    Private Sub F11CategoriaQuartos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_TABELA()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Reads column index 1 of the first selected row and uses it as the lookup code.
        Dim CodCategoria As String = DataGridView1.SelectedRows.Item(0).Cells(1).Value.ToString
        BUSCAR_UM_QUARTO(CodCategoria)
    End Sub

End Class
