''' <summary>
''' Builds an ACE OLE DB connection string for a fixed local Access file.
''' </summary>
Module Raiz

    Function BUSCAR_STRING_DE_CONEXAO_LOCAL() As String
        Dim Conecsao As String
        Dim enderecoLocal As String = "C:\Wimdows/TorvalorSystem.accdb"
        ' Single quotes keep spaces or semicolons in values parsing correctly.
        Conecsao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & enderecoLocal & "'"

        Return Conecsao
    End Function
End Module
