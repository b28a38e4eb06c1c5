Option Explicit On
Imports System.Data.SqlClient
Imports LivroDePontosJalnevanEP


Module ModuloMarketing
    ''' <summary>
    ''' One value for the whole application; starts at 30, accepts any Integer.
    ''' </summary>
    Public Property Intervalo_de_Ligacao As Integer = 30
End Module
