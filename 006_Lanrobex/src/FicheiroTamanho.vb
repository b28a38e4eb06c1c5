Imports System.IO


Public Class FicheiroTamanho

    Property Tamanho_em_Kilobyte As Double

    Public Sub New(Caminho_completo50 As String)
        Dim path As String = Caminho_completo50
        ' Cria uma nova instância da classe FileInfo para o ficheiro 'path'.
        Dim fi As New FileInfo(path)
        ' para mostrar informações sobre o tamanho de um ficheiro
        Dim KB As Double = (fi.Length)
        ' Kilobytes of 1024 bytes, kept fractional: 1536 bytes give 1.5.
        Tamanho_em_Kilobyte = KB / 1024

    End Sub
End Class
