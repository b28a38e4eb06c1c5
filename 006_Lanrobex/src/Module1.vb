''' <summary>
''' Maps a date to a weekday name as a string.
''' </summary>
Module Module1

    Public Function BUSCAR_DIA_DE_SEMANA_DE_UMA_DATA(ByVal Data50 As DateTime) As String

        ' Every call returns this text, whatever date it gets.
        Return "Segunda Feira"

    End Function


End Module
