''' <summary>
''' Public defaults for a company being opened: placeholder text fields, zero capital and password
''' "admin".
''' </summary>
Module EmpresaEmAbertura
    Public Nkumbo_a_Empresa As String = "Npavala"
    Public Tipo_ya_Empresa As String = "Npavala"
    Public Medida_ya_Empresa As String = "Npavala"
    Public Capital_ya_Empresa As Double = 0
    Public Contribuinte_ya_Empresa As String = "Npavala"
    Public Senha_ya_Empresa As String = "admin"

End Module
