' Sets up the product form from global settings and fills two combo boxes with names read at load
' time. PREPARAR_CAMPOS sets control visibility and enabled state from flags under
' NAVEGANDO.NÓS_GOSTAMOS, then calls MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE. Each list method
' clears its combo before adding names, so calling it again replaces the entries instead of
' appending to them.
Partial Public Class F02ProdutosPro17
    Inherits System.Windows.Forms.Form

#Region "metodos que mostram e configuram o forms"
    Private Sub PREPARAR_CAMPOS()

        ' The five rodape controls are visible only while SIGE_Estamos_em_teste is true.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        textoCodigoBarras.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_USAR_LEITOR_DE_CODIGO_DE_BARRAS

        ' Each limit's text box and its legend read the same flag, so they are always enabled or
        ' disabled together.
        textoLimiteMinimo.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo
        legendaEstoqueMinimo.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo

        textoLimiteMaximo.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        legendaLimiteMaximo.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo

        ' Called last, after the flags above have been applied.
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_ESTOQUE()
    End Sub
    Private Sub LISTAR_MICRO_CATEGORIAS()
        ' Clearing first keeps a reload from duplicating entries.
        comboMicroCategoria.Items.Clear()
        Dim LISTA_DE_NOMES_DE_FAMILIAS As New List(Of String)
        LISTA_DE_NOMES_DE_FAMILIAS = mc.LISTAR_NOME_DE_CATEGORIA()
        For Each NOME_DE_FAMILIA As String In LISTA_DE_NOMES_DE_FAMILIAS
            comboMicroCategoria.Items.Add(NOME_DE_FAMILIA)
        Next
    End Sub

    Private Sub LISTAR_UNIDADES()
        comboUnidadeGrossista.Items.Clear()
        Dim _lista_de_nomes_de_unidades As New List(Of String)

        ' The unit names are read on every call using the connection string held in
        ' VARIAVEIS_DE_CONEXAO.dalbenia. They are not cached, so the combo reflects the database
        ' at the moment of loading.
        _lista_de_nomes_de_unidades = Torvalor.UniversalForms.UnidadeProduto.LISTAR_NOME_DE_UNIDADE_DE_PRODUTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Designacao")
        ' Names are added in the order returned, with no sorting or de-duplication.
        For Each nome_de_familia As String In _lista_de_nomes_de_unidades
            comboUnidadeGrossista.Items.Add(nome_de_familia)
        Next
    End Sub


#End Region

End Class
