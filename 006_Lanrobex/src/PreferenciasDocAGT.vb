''' <summary>
''' Holds document preferences and reads them through ProcuradorDePreferencias, using the connection
''' string given to the constructor and passing it on to the instance it builds.
''' </summary>
Public Class PreferenciasDocAGT
    'Novo
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Only stores the string; BUSCAR_TODAS reads the values later.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Factura_NCobranca As String
    Public Factura_RCExposicao As String
    Public Factura_RG As String

    Public Property FACTURA_Numero_De_Copias As Integer
    ''' <summary>
    ''' The returned instance shares this connection string. Only the invoice's copy count is read;
    ''' the other fields keep Nothing.
    ''' </summary>
    Public Function BUSCAR_TODAS() As PreferenciasDocAGT

        Dim Procurador As New ProcuradorDePreferencias(String_de_conexao_local80)

        Dim Resultado As New PreferenciasDocAGT(String_de_conexao_local80)

        ' The copy count comes from the integer preference named VENDA_NumeroDeCopiasDaFactura.
        Resultado.FACTURA_Numero_De_Copias = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("VENDA_NumeroDeCopiasDaFactura")

        Return Resultado
    End Function


    Public Function ACTUALIZAR(ByVal NCob50 As String, ByVal Rec_Pagamento50 As String, ByVal Outros_Recibos50 As String, ByVal Forma_pgmto_padrao50 As String, ByVal Mod_Fact_ENCO50 As String, ByVal NumCopiasFactura80 As Integer) As Boolean
        Dim Procurador As New ProcuradorDePreferencias(String_de_conexao_local80)


    End Function

End Class
