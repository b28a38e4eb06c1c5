' Shared helpers for text files and folder selection: LER_FICHEIRO reads a whole file into one
' string, GRAVAR_FICHEIRO replaces a file's contents with a string and confirms with a message
' box, and BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC asks the user for a folder.
Imports System.IO
Imports System.Windows.Forms

Public Class Ficheiro2


    ''' <summary>
    ''' Lines are appended with no separator, so a file holding "ab" and "cd" on two lines yields
    ''' "abcd". An empty file yields "", and FileMode.Open throws if the file does not exist.
    ''' </summary>
    Public Shared Function LER_FICHEIRO(Caminho80 As String) As String
        Dim FS As FileStream
        Dim SR As StreamReader
        Dim S As String

        FS = New FileStream(Caminho80, FileMode.Open, FileAccess.Read)
        SR = New StreamReader(FS)

        SR.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim RESULTADO As String = ""

        S = SR.ReadLine()
        Do While Not S Is Nothing
            RESULTADO = RESULTADO & S
            S = SR.ReadLine()
        Loop

        SR.Close()
        Return RESULTADO

    End Function


    Public Shared Sub GRAVAR_FICHEIRO(ByVal Caminho80 As String, ByVal Texto_por_gravar50 As String)

        Dim FS As FileStream = New FileStream(Caminho80, FileMode.Create, FileAccess.ReadWrite)
        Dim SW As StreamWriter

        SW = New StreamWriter(FS)
        SW.Flush()
        SW.BaseStream.Seek(0, SeekOrigin.Begin)

        SW.Write(Texto_por_gravar50)
        SW.Flush()
        SW.Close()
        MessageBox.Show("GRAVADO COM SUCESSO!")


    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and returns its path, or "Vazio" when the dialog is cancelled.
    ''' </summary>
    Public Shared Function BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC() As String
        Using Dialogo As New FolderBrowserDialog
            If Dialogo.ShowDialog() = DialogResult.OK Then Return Dialogo.SelectedPath
        End Using
        Return "Vazio"
    End Function

End Class
