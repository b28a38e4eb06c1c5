''' <summary>
''' Builds a reduced copy of the records that Imobilizado.LISTAR returns, using the same connection
''' string that was given at construction. The listing method copies each record's fields into a new
''' ImobilizadoRESUMIDO, keeping LISTAR's order and count and filtering nothing.
''' </summary>
Public Class ImobilizadoRESUMIDO

#Region "PROPRIEDADES"
    Public Property Nº As Integer
    Public Property ID As String
    Public Property Designação As String
    Public Property Categoria As String
    Public Property Tempo As String
    Public Property Criterio As String
    Public Property Preco As String
    Public Property Amort As String
    Public Property Am_Acumul As String
    Public Property V_Resid As String
    Public Property Data_Aquis As String
    Public Property Data_Am As String
    Public Property Estado As String

    ''' <summary>
    ''' Only passed on: it builds the Imobilizado that does the listing, and every summary row
    ''' receives it too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region

#Region "CONSTRUTORES"

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS"

    Function LISTAR_IMOBILIZADOS_RESUMIDO() As List(Of ImobilizadoRESUMIDO)
        Dim BL_Imobilizado As New Imobilizado(String_de_conexao_local80)


        Dim list_imobilizado As New List(Of Imobilizado)
        list_imobilizado = BL_Imobilizado.LISTAR()

        Dim list_resumido As New List(Of ImobilizadoRESUMIDO)
        For Each r In list_imobilizado
            ' Each row carries the connection string, but only the copied fields below are filled.
            Dim r_resumido As New ImobilizadoRESUMIDO(String_de_conexao_local80)
            r_resumido.Am_Acumul = r.AmortizacaoAcumulada
            r_resumido.Amort = r.Amortizacao
            r_resumido.Categoria = r.Nome_Categoria
            r_resumido.Criterio = r.Criterio
            ' CStr turns both dates into text in the current culture's format, so callers get
            ' strings rather than comparable dates.
            r_resumido.Data_Am = CStr(r.Data_Amortizacao)
            r_resumido.Data_Aquis = CStr(r.Data_Compra)
            r_resumido.Designação = r.Designacao
            r_resumido.Estado = r.Estado
            r_resumido.ID = r.Codigo
            r_resumido.Nº = r.Numeracao
            r_resumido.Preco = r.Preco
            r_resumido.Tempo = r.Tempo
            r_resumido.V_Resid = r.Valor_residual
            list_resumido.Add(r_resumido)
        Next

        Return list_resumido
    End Function
#End Region

End Class
