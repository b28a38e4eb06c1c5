''' <summary>
''' The small lists of names kept each in a table of its own (tb02AreasDeFormacao, tb14Estados,
''' Tb00Cores …), all with a Codigo and a Designacao column. The table name comes from the
''' caller's code, never from the user.
''' </summary>
Public Class TabelaUniversalmente

    Public Shared Function LISTAR_TODOS_NOMES(ByVal String_de_conexao50 As String, ByVal Tabela50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT Designacao FROM " & Tabela50 & " ORDER BY Designacao")
    End Function

    ''' <summary>
    ''' Replaces the combo's items with the table's names.
    ''' </summary>
    Public Shared Sub LISTAR_TODOS_NOMES_NO_COMBO_BOX(ByVal String_de_conexao50 As String, ByVal Tabela50 As String, ByVal Combo50 As ComboBox)
        Combo50.Items.Clear()
        Combo50.Items.AddRange(LISTAR_TODOS_NOMES(String_de_conexao50, Tabela50).ToArray())
    End Sub

    Public Shared Function BUSCAR_CODIGO_POR_DESIGNACAO(ByVal String_de_conexao50 As String, ByVal Tabela50 As String, ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT Codigo FROM " & Tabela50 & " WHERE Designacao = ?", Designacao50)
    End Function

    Public Shared Function BUSCAR_DESIGNACAO_POR_CODIGO(ByVal String_de_conexao50 As String, ByVal Tabela50 As String, ByVal Codigo50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT Designacao FROM " & Tabela50 & " WHERE Codigo = ?", Codigo50)
    End Function

End Class
