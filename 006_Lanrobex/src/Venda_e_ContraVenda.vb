''' <summary>
''' Keeps the given connection string and sets the client name, invoice number, tax number and phone
''' to fixed literal text, while EnderecoDeDescarga is left as Nothing.
''' </summary>
Public Class Venda_e_ContraVenda

    Public Property Nome_Cliente As String
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property Telefone As String
    Public Property EnderecoDeDescarga As EnderecoAGT
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

        Nome_Cliente = "Teste teste"
        NumeroDaFacturaAGT = "xxxxxxx"
        NifDoCliente = "xxxxxxxxx"
        Telefone = "xxxxxxxxx"

    End Sub


End Class
