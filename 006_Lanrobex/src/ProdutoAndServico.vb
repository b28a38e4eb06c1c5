''' <summary>
''' Routes name and barcode existence checks to Produto or Servico, choosing the class from an
''' entity label that is compared after UCase, so "produto" and "PRODUTO" behave alike. Each call
''' builds both helpers with the stored connection string, then uses only the one the label selects.
''' </summary>
Public Class ProdutoAndServico

#Region "PROPRIEDADES"
    Private Property String_de_conexao_local80 As String
#End Region

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' The function is declared As String, so each Boolean result is converted and callers receive
    ''' "True" or "False".
    ''' </summary>
    Public Function JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50(ByVal Nome_do_Produto50 As String,
                                                                    ByVal Objecto_PRODUTO_SERVICO50 As String) As String


        Dim _Produto As New Produto(Me.String_de_conexao_local80)
        Dim _Servico As New Servico(Me.String_de_conexao_local80)

        Select Case UCase(Objecto_PRODUTO_SERVICO50)
            Case "PRODUTO", "PRODUTOS", "VD"
                JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50 = _Produto.JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente00(Nome_do_Produto50)
            Case "SERVICO", "SERVIÇO", "SERVICOS"
                ' Servico's result goes through CBool before the String conversion, so whatever it
                ' returns must be convertible to Boolean.
                JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50 = CBool(_Servico.JA_EXISTE_UM_PRODUTO_COM_ESTE_nome_Realmente1(Nome_do_Produto50))
            Case Else
                ' An unrecognised label shows a message box to the user and yields "False".
                MessageBox.Show("A entidade seleccionada não é válida." & vbCrLf & "Seria: Produto/Servico")
                JA_EXISTE_UM_PRODUTO__OU_SERVICO_COM_ESTE_nome_Realmente50 = False
        End Select
    End Function

    Public Function EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(ByVal CodigoProduto50 As String, ByVal Codigo_de_Barras50 As String,
                                                                    ByVal Objecto_PRODUTO_SERVICO50 As String) As Boolean

        Dim _Produto As New Produto(Me.String_de_conexao_local80)
        Dim _Servico As New Servico(Me.String_de_conexao_local80)

        Select Case UCase(Objecto_PRODUTO_SERVICO50)
            Case "PRODUTO", "PRODUTOS", "VD"
                EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE = _Produto.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CodigoProduto50, Codigo_de_Barras50)
            ' Unlike the name check, any label other than the product ones, including invalid
            ' text, is sent to Servico without a message.
            Case Else
                EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE = _Servico.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_DE_BARRAS_ALEM_DESTE(CodigoProduto50, Codigo_de_Barras50)
        End Select
    End Function

End Class
