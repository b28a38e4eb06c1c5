''' <summary>
''' Writes a text to a file, replacing any earlier content, and reads a file back as a single
''' string. The constructor only stores a connection string, while ESCREVER and LER work on the path
''' given to each call and share no state.
''' </summary>
Public Class RegistrosDepreciado

#Region "ATRIBUTOS"

    Public Property Data_Instalacao As Date

    Public Property Data_Expiracao As Date

    Public Property Tempo_de_Uso As Integer

    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTORES"

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS"
    Public Sub ESCREVER(ByVal Testo50 As String, ByVal Ficheiro50 As String)

        ' FileMode.Create truncates an existing file, so the new text fully replaces the old.
        Dim _fs As New System.IO.FileStream(Ficheiro50, System.IO.FileMode.Create, System.IO.FileAccess.Write)

        Dim _SW As New System.IO.StreamWriter(_fs)
        _SW.Flush()

        ' voltar ao inicio
        _SW.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)

        _SW.Write(Testo50)
        _SW.Flush()
        _SW.Close()

        MsgBox("Informação actualizada!")

    End Sub

    Public Function LER(ByVal Ficheiro50 As String) As String

        Dim _fs As New System.IO.FileStream(Ficheiro50, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        Dim _sr As System.IO.StreamReader = New System.IO.StreamReader(_fs)
        _sr.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)

        Dim _LinhaDeCodigo As String
        Dim _TextoLido As String
        _TextoLido = ""

        _LinhaDeCodigo = _sr.ReadLine()

        While (Not _LinhaDeCodigo Is Nothing)

            ' Each line is rejoined with a line feed, including after the last one, so CRLF
            ' endings become LF and an empty file gives an empty string.
            _TextoLido &= _LinhaDeCodigo & Chr(10)

            _LinhaDeCodigo = _sr.ReadLine()

        End While
        _sr.Close()

        Return _TextoLido
    End Function

#End Region
End Class
