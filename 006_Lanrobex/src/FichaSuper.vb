' Builds a snapshot of lots for one product on one day by asking three lot classes for their lists
' when the object is constructed. Only the three-argument constructor fills the four lists. The
' one-argument constructor leaves them and the connection string as Nothing.
Imports System.Data.OleDb
Public Class FichaSuper

    Public Property Lotes_Entrados_Hoje As List(Of LoteEntranteSuper)
    Public Property Lotes_Saidos_Hoje As List(Of LoteSainteSuper)
    Public Property Lotes_Não_Vazios As List(Of LoteNaoVazioSuper)
    Public Property Lotes_Contribuintes As List(Of LoteSainteSuper)

    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)


    End Sub

    Sub New(ByVal String_de_conexao_local50 As String, ByVal Data_Hoje50 As DateTime, ByVal Codigo_do_Produto50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        Dim LoteNaoVazio As New LoteNaoVazioSuper(String_de_conexao_local80)
        Dim LoteSainte As New LoteSainteSuper(String_de_conexao_local80)
        Dim LoteEntrante As New LoteEntranteSuper(String_de_conexao_local80)

        Me.Lotes_Não_Vazios = LoteNaoVazio.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_ATE_ESTA_DATA1(Data_Hoje50, Codigo_do_Produto50)
        Me.Lotes_Saidos_Hoje = LoteSainte.LISTAR_LOTES_FORNECEDORES_DESTE_DIA14(Data_Hoje50, Codigo_do_Produto50)
        ' Calls the same method with the same arguments as the line above.
        Me.Lotes_Contribuintes = LoteSainte.LISTAR_LOTES_FORNECEDORES_DESTE_DIA14(Data_Hoje50, Codigo_do_Produto50)
        ' This method takes the product code first and the date second, which is the reverse of
        ' the two calls above.
        Me.Lotes_Entrados_Hoje = LoteEntrante.LISTAR_TODOS_LOTES_ORIGINAIS_ENTRADOS_HOJE11(Codigo_do_Produto50, Data_Hoje50)

    End Sub

End Class
