''' <summary>
''' Takes finished product from non-empty lots to fill an order. It lists how much came from each
''' lot and at what purchase price.
''' </summary>
Public Class EstoqueParaENCO
    '_______ ESTOQUE DE PRODUTO ENCOMENDADO ___ POR UMA SAIDA __

    Public Total_Existente_no_Estoque80 As Integer = 0
    Private Property String_de_conexao_local As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub

    '__________________________
    Public Function REDUZIR_PRODUTOS_NO_STOCK11(ByVal Codigo_do_Prodto50 As String, ByVal Quantidade_a_Subtrair50 As Integer, ByVal Username50 As String, ByVal UsuarioMesmo50 As String)
        'Reduzindo o a momtante 
        Dim Lote_Normal_Temp As New Lote(Me.String_de_conexao_local)
        Dim String_temporaria As String
        String_temporaria = "Durante a conclusão de encomenda."
        Dim Data_actual As Date = Now.Date
        Dim Quantidade_a_Subtrair As Integer = Quantidade_a_Subtrair50
        Dim Quantidade_A_Subtrair_Cont As Integer = Quantidade_a_Subtrair
        Dim Somador_da_Quantidade_Descontada As Integer = 0
        Dim Valor_final_total_da_Mercadoria_da_Encomenda As Double = 0
        'Colecao de Lotes
        Dim Lista_de_itens_do_stock As New List(Of ItemENCODetalheCompleto) 'de depois tera os itens de detalhes
        ' Criando o objecto de LoteNaoVazio para buscas 
        Dim LoteNaoVazio_Original_temp As New LoteNaoVazio(Me.String_de_conexao_local)
        ' Lots are used in the order LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA returns them.
        ' Once the request is met, the remaining lots are skipped and add nothing to the list.
        For Each Item_do_lote As LoteNaoVazio In LoteNaoVazio_Original_temp.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_do_Prodto50)
            'funciona com todos os que nao forem menor do que 0 
            If Quantidade_A_Subtrair_Cont > 0 Then
                Dim Quantidade_a_Subtrair_Final As Integer = 0
                Dim Existencia_do_Codigo_Temp As Integer = Item_do_lote.Existencia
                '___________________ PARA PEGAR NO NUMERO DESCONTADO PELO LOTE ________________
                If Existencia_do_Codigo_Temp >= Quantidade_A_Subtrair_Cont Then
                    Quantidade_a_Subtrair_Final = Quantidade_A_Subtrair_Cont
                    'Recebe o original
                    Somador_da_Quantidade_Descontada = Quantidade_a_Subtrair
                    Quantidade_A_Subtrair_Cont = 0
                Else
                    Quantidade_a_Subtrair_Final = Existencia_do_Codigo_Temp
                    Quantidade_A_Subtrair_Cont -= Quantidade_a_Subtrair_Final
                    'somador recebe quantidade descontada por cada lote
                    Somador_da_Quantidade_Descontada += Quantidade_a_Subtrair_Final
                End If
                '_____________________ ATENCÂO DESCONTO _____________________
                Dim Desconto_final_de_facto_do_lote_numero_unico_Da_encomenda As Double = Lote_Normal_Temp.REDUIR_PRODUTO_NUM_LOTE1(Item_do_lote.Id_Lote, _
                                                                                                               Quantidade_a_Subtrair_Final, _
                                                                                                               Username50, UsuarioMesmo50, String_temporaria, False)
                '_________ INSTANCIANDO O ITEM DETALHE DA ENCOMEDA PARA DESCRICAO DA ORIGEM DO LOTE QUE FOI APROVEITADO 
                Dim Itens_de_detalhes_de_encomenda_aproveitamento_estoque As New ItemENCODetalheCompleto(Me.String_de_conexao_local)
                Itens_de_detalhes_de_encomenda_aproveitamento_estoque.Codigo_Lote = Item_do_lote.Id_Lote 'Lote_aproveitado
                Itens_de_detalhes_de_encomenda_aproveitamento_estoque.Preco_Compra = CDbl(Item_do_lote.Preco_Compra)
                ' Items drawn from stock carry the literal code "Vazio".
                Itens_de_detalhes_de_encomenda_aproveitamento_estoque.Codigo_Item = "Vazio" '
                Itens_de_detalhes_de_encomenda_aproveitamento_estoque.Quantidade = Quantidade_a_Subtrair_Final
                Lista_de_itens_do_stock.Add(Itens_de_detalhes_de_encomenda_aproveitamento_estoque)
            End If
        Next
        ' Returns one item per lot touched, or an empty list when no lot has stock. If stock is
        ' short, the items total less than requested and no error is raised.
        Return Lista_de_itens_do_stock
    End Function
    '________________________________________________________________
End Class
