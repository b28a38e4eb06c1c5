' Holds the fields of one guest receipt for a report and supplies a fixed sample list.
' LISTAR_CLIENTES builds a single record from literal values. It then derives the amount in words
' from ValorAPagar through NumeroPorExtenso.
Imports Torvalor

Public Class ReciboHospedeRELATORIOm01
    Public Property Numeracao As Integer
    Public Property CodigoHospede As String
    Public Property Nome As String
    Public Property NumeroDocumento As String
    Public Property DataCompletaDeEntrada As String
    Public Property DataCompletaDeSaida As String
    Public Property DataEntrada As String
    Public Property DataSaida As String
    Public Property HoraEntrada As String
    Public Property HoraSaida As String
    Public Property DesignacaoQuarto As String
    Public Property TipoQuarto As String
    Public Property Desconto As Double
    Public Property ValorTotal As Double
    Public Property TipoCliente As String
    Public Property ValorPago As Double
    Public Property ValorEmFalta As Double
    Public Property Troco As Double
    Public Property ValorAPagar As Double
    Public Property ValorAPagarPorExtenso As String

    Public Shared Function LISTAR_CLIENTES() As List(Of ReciboHospedeRELATORIOm01)

        Dim LISTAR50 As New List(Of ReciboHospedeRELATORIOm01)
        Dim x50 As New ReciboHospedeRELATORIOm01
        ' The list keeps a reference to this object, so assignments made after Add still appear in
        ' the returned item.
        LISTAR50.Add(x50)

        x50.CodigoHospede = "mnt01"
        x50.DataEntrada = "10-10-2010"
        x50.DataSaida = "10-10-2010"
        x50.Desconto = 300
        x50.DesignacaoQuarto = "01"
        x50.HoraEntrada = "10"
        x50.HoraSaida = "15"
        x50.DataCompletaDeEntrada = "10-10-2010 10:02"
        x50.DataCompletaDeSaida = "10-10-2010 15:02"

        x50.Nome = "Joana Beatriz Costa Lopes"
        x50.Numeracao = 1
        x50.NumeroDocumento = "00451525894"
        x50.TipoCliente = "Individual"
        x50.TipoQuarto = "Switch"
        ' These amounts are literals; nothing here computes one from another.
        x50.Troco = 20
        x50.ValorAPagar = 80
        x50.ValorTotal = 100
        x50.ValorPago = 50
        x50.ValorEmFalta = 30

        Dim x As New NumeroPorExtenso
        ' CDec turns the Double 80 into a Decimal. This must run after ValorAPagar is set.
        x50.ValorAPagarPorExtenso = x.CONVERTER_PARA_EXTENSO_AOA(CDec(x50.ValorAPagar))
        Return LISTAR50
    End Function
    ''' <summary>
    ''' LISTAR_CLIENTES never sets this, so it stays Nothing unless a caller assigns it.
    ''' </summary>
    Public Property INFORMACAO_DO_CABEÇALHO As String
End Class
