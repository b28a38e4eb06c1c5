''' <summary>
''' Builds one entry for each name found in a folder. The public constructor passes the folder path
''' to ListaDiretorio, then Listar_Ficheiros turns each name into a FicheiroDeBackUp through
''' Converter_String_em_ficheiro, keeping the order Dir returned. ListaDiretorio appends a trailing
''' backslash when it is missing and walks the VB Dir function with the Hidden and Directory
''' attributes, skipping "." and "..". Dir keeps one search state for the whole process, so each
''' Dir() call continues the last search. Entries come from the private constructor, which gives
''' each one an empty list instead of reading a folder.
''' </summary>
Public Class FicheiroDeBackUp
    Property Numero As Integer
    Property Descricao As String
    Property Data As String
    Property Hora As String
    Property Lista_de_directorios As List(Of FicheiroDeBackUp)

    Public Sub New(Caminho_da_Pasta50 As String)
        Dim Rl As New List(Of String)
        Rl = ListaDiretorio(Caminho_da_Pasta50)
        Lista_de_directorios = Listar_Ficheiros(Rl)
    End Sub

    Private Sub New()
        Lista_de_directorios = New List(Of FicheiroDeBackUp)
    End Sub

    Public Function ListaDiretorio(ByVal diretorio50 As String) As List(Of String)
        Dim Pastas_Encontradas As String
        Dim Lista As New List(Of String)

        'Se diretório não tem um \ no final, adiciona
        If Right(diretorio50, 1) <> "\" Then
            diretorio50 = diretorio50 & "\"
        End If

        'Traz os diretórios (FileAttribute.Directory), incluindo os ocultos (FileAttribute.Hidden)
        Pastas_Encontradas = Dir(diretorio50, FileAttribute.Hidden Or FileAttribute.Directory)

        Do While Len(Pastas_Encontradas) > 0

            'Não traz um ponto (.) e nem dois pontos (..)
            If Pastas_Encontradas <> "." And Pastas_Encontradas <> ".." Then
                Lista.Add(Pastas_Encontradas)
            End If

            Pastas_Encontradas = Dir()
        Loop

        Return Lista

    End Function

    Private Function Converter_String_em_ficheiro(Descricao_geral50 As String) As FicheiroDeBackUp
        Dim FicheiroDeBackUp As New FicheiroDeBackUp()
        FicheiroDeBackUp.Descricao = "Descrião"
        FicheiroDeBackUp.Data = "10-10-2019"
        FicheiroDeBackUp.Hora = "10: 20"

        FicheiroDeBackUp.Descricao = CStr(1)
        Return FicheiroDeBackUp

    End Function


    Private Function Listar_Ficheiros(Lista_de_nomes_de_pastas50 As List(Of String)) As List(Of FicheiroDeBackUp)

        Dim Lista_de_FicheiroDeBackUp As New List(Of FicheiroDeBackUp)
        For Each item In Lista_de_nomes_de_pastas50
            Dim FicheiroDeBackUp As FicheiroDeBackUp = Converter_String_em_ficheiro(item)
            Lista_de_FicheiroDeBackUp.Add(FicheiroDeBackUp)

        Next

        Return Lista_de_FicheiroDeBackUp
    End Function


End Class
