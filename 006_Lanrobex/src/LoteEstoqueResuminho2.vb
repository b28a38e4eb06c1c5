' Holds one sale line's purchase, sale, tax and discount figures as plain properties, filled by
' LoteEstoqueResuminho's three-argument lookup; most are strings, so numbers are stored as text.
Imports System.Data.OleDb

Public Class LoteEstoqueResuminho2
    Public Property CodigoItem As String
    Public Property PrecoDecompraUnitario As String
    ''' <summary>
    ''' Integer, so assigning a fractional total such as 300.6 stores 301.
    ''' </summary>
    Public Property PrecodeDeCompraTotal As Integer
    Public Property PrecoDeVendaUnitario As Double
    Public Property PrecoDeVendaTotal As String
    Public Property Quantidade As String
    Public Property ImpostoUnitario As String
    Public Property ImpostoTotal As String
    Public Property DescontoUnitario As String
    Public Property NomeUnidade As String
    Public Property TaxaDesconto As String
    Public Property TaxaIva As String
    Public Property DescontoTotal As String
End Class
