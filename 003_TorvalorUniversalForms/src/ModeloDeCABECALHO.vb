''' <summary>
''' The company block printed at the top of the A4 reports, from tb00ParametrosEmpresa.
''' </summary>
Public Class ModeloDeCABECALHO

    ''' <summary>
    ''' Model "A" (the one the reports use) is one line each: the company's address, its tax
    ''' number, phones and e-mail; any other model gives the name line first. No company row gives "".
    ''' </summary>
    Public Shared Function CRIAR_CABECALHO_A4(ByVal String_de_conexao50 As String, ByVal Modelo50 As String) As String
        Dim Sql As String = "SELECT Designacao, Endereco, Contribuinte, Telefone1, Telefone2, Email FROM tb00ParametrosEmpresa"
        For Each L As Object() In LER_LINHAS(String_de_conexao50, Sql)
            Dim Linhas As New List(Of String) From {"Endereço: " & L(1).ToString, "NIF: " & L(2).ToString, "Telefones: " & L(3).ToString & " / " & L(4).ToString, "Email: " & L(5).ToString}
            If UCase(Modelo50) <> "A" Then Linhas.Insert(0, L(0).ToString)
            Return String.Join(ControlChars.NewLine, Linhas)
        Next
        Return ""
    End Function

End Class
