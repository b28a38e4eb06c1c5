''' <summary>
''' The client block printed on the A4 reports (the client statement), laid out as
''' ParanadaMesmo.CRIAR_CABECALHO_DO_CLIENTE's sample: name, tax number, phones and address, one a line.
''' </summary>
Public Class Criar
    Public Shared Function CABECALHO_CLIENTE_A4(ByVal Nome50 As String, ByVal Contribuinte50 As String, ByVal Telefones50 As String, ByVal Provincia50 As String, ByVal Endereco50 As String) As String
        Return "EXMO. SR. " & UCase(Nome50) & ControlChars.NewLine &
               "NIF: " & Contribuinte50 & ControlChars.NewLine &
               "TELEFONE: " & Telefones50 & ControlChars.NewLine &
               "Endereço: " & Provincia50 & ", " & Endereco50
    End Function
End Class
