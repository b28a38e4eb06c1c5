''' <summary>
''' Holds a service record (number, category, code, designation, comment and static price) together
''' with a private connection string supplied to the constructor. ADICIONAR_SERVICO is shared, so it
''' uses neither instance properties nor that connection string and depends only on its sale,
''' client, payment and instalment arguments.
''' </summary>
Public Class VendaServicos
    Public Property Numero As Integer
    Public Property Categoria As String
    Public Property Codigo_Servico As String
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property PrecoEstatico As Double
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Shared Sub ADICIONAR_SERVICO(Codigo_Servico50 As String, Codigo_Cliente50 As String, Apelido_Cliente50 As String, Data_Registo50 As Date, Valor_Venda_Servico50 As Double, PrazoEmDias50 As Integer, Username50 As String, Valor_Caixa50 As Double, Valor_Cliente50 As Double, Valor_Banco50 As Double, AnoEconomico50 As Integer, Valor_Entregue_a_Mao50 As Double, Taxa_Juros50 As Double, Numero_Prestacoes50 As Integer)
    End Sub
End Class
