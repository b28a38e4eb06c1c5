' Fills the product form's controls from settings and lists: the rodape controls are visible only
' when SIGE_Estamos_em_teste is true, and the barcode, minimum-stock and maximum-stock controls
' are enabled in pairs by their own flags. Two routines refill the micro-category and
' wholesale-unit combo boxes, each clearing first so a repeat call leaves no duplicate entries.
Partial Public Class F02ProdutosPro
    Inherits System.Windows.Forms.Form

#Region "FORMATAÇÃO DE CAMPOS"
    Private Sub PREPARAR_CAMPOS()

        rodape1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' Each text box and its companion control share one flag, so they are enabled or disabled
        ' together.
        textoCodigoBarras.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        rodapeUsarLeitor.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS
        textoLimiteMinimo.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo
        legendaEstoqueMinimo.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo
        textoLimiteMaximo.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        legendaLimiteMaximo.Enabled = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo


        MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()

    End Sub


    Private Sub LISTAR_MICRO_CATEGORIAS()
        comboMicroCategoria.Items.Clear()
        Dim lista As List(Of String) = New List(Of String)
        ' Names are added in the order returned, with no sorting or de-duplication here.
        lista = mc.LISTAR_NOME_DE_CATEGORIA()
        For Each linha In lista
            comboMicroCategoria.Items.Add(linha)
        Next
    End Sub

    Private Sub LISTAR_UNIDADES()


        comboUnidadeGrossista.Items.Clear()
        Dim lista As List(Of String) = New List(Of String)
        ' Unit names come from the "Designacao" column, read through dalbenia's connection string.
        lista = Torvalor.UniversalForms.UnidadeProduto.LISTAR_NOME_DE_UNIDADE_DE_PRODUTO(dalbenia.String_de_Conexao, "Designacao")
        For Each linha In lista
            comboUnidadeGrossista.Items.Add(linha)
        Next
    End Sub

#End Region

End Class
