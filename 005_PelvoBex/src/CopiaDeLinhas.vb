''' <summary>
''' Report classes that print another report's lines under their own name (FactPsRELATORIO013,
''' RankingProdutosVendidosR, ...) take those lines here, value by value.
''' </summary>
Friend Module CopiaDeLinhas
    Friend Function COPIAR_LINHAS(Of TBase, T As {TBase, New})(ByVal Linhas50 As IEnumerable(Of TBase)) As List(Of T)
        Dim Lista As New List(Of T)
        For Each Linha As TBase In Linhas50
            Dim Copia As New T
            For Each Propriedade In GetType(TBase).GetProperties()
                If Propriedade.CanWrite AndAlso Propriedade.GetIndexParameters().Length = 0 Then Propriedade.SetValue(Copia, Propriedade.GetValue(Linha, Nothing), Nothing)
            Next
            Lista.Add(Copia)
        Next
        Return Lista
    End Function
End Module
