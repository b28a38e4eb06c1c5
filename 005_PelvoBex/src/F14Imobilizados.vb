' Load fills the category list and, unless the footer code is "Novo", copies the stored asset into
' the fields. Save checks the input, turns the chosen category name back into its code, and then
' either buys a new asset or edits the existing one. Categories appear as names in the combo but
' are stored as codes, so each direction costs a lookup.
Imports Lanrobex

''' <summary>
''' Adds (rodapeCodigoImobilizado "Novo") or edits (its code) one fixed asset of tb06Imobilizados:
''' its category, name, purchase price and date, and a note. fzMenuImobilizados1 opens it.
''' </summary>
Public Class F14Imobilizados

    Private Function CATEGORIAS() As CategoriaImobilizado
        Return New CategoriaImobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub F14Imobilizados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DropDownList limits the choice to the listed categories, so the name looked up on save
        ' comes from that list.
        comboCategoria.DropDownStyle = ComboBoxStyle.DropDownList
        comboCategoria.Items.AddRange(CATEGORIAS().LISTARAR_CATEGORIAS().ToArray())
        If rodapeCodigoImobilizado.Text <> "Novo" Then
            Dim Item = New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_UM_IMOBILIZADO(rodapeCodigoImobilizado.Text)
            comboCategoria.Text = CATEGORIAS().BUSCAR_NOME_DE_UMA_CATEGORIA_DE_IMOBILIZADO(Item.Codigo_Categoria)
            textoDesignacao.Text = Item.Designacao
            textoPreco.Text = Item.Preco
            dataCompra.Value = Item.Data_Compra
            textoObservacao.Text = Item.Observacao
        End If
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' Or evaluates every test, and any one that fails shows the message without writing
        ' anything.
        If comboCategoria.Text = "" Or textoDesignacao.Text.Trim = "" Or Not IsNumeric(textoPreco.Text) Then
            MessageBox.Show("Indique a categoria, a designação e o preço.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim CodigoCategoria As String = CATEGORIAS().BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_IMOBILIZADO(comboCategoria.Text)
        Dim Imobilizados As New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If rodapeCodigoImobilizado.Text = "Novo" Then
            ' Adding passes the price as a Double, while EDITAR below gets the raw text, and both
            ' get the date as a string in the current culture's format.
            Imobilizados.ADICIONAR_OU_SEJA_COMPRAR(CodigoCategoria, textoDesignacao.Text.Trim, CDbl(textoPreco.Text), CStr(dataCompra.Value.Date), textoObservacao.Text)
        Else
            Imobilizados.EDITAR(CodigoCategoria, rodapeCodigoImobilizado.Text, textoDesignacao.Text.Trim, textoPreco.Text, CStr(dataCompra.Value.Date), textoObservacao.Text)
        End If
        Close()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
