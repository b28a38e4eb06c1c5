Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>The copy of the built jalnevan database each test works on.</summary>
Public Module BancoDeTeste

    ''' <summary>A fresh copy of the database the build makes (Origem, under the tests' folder), with the rows of
    ''' the SQL added; returns its connection string.</summary>
    Public Function Base(Optional ByVal Sql As String = "", Optional ByVal Origem As String = "Dados/Bancos/jalnevan.accdb") As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Origem), Caminho)
        If Sql <> "" Then
            Using Ligacao As New SqliteConnection("Data Source=" & Caminho)
                Ligacao.Open()
                Using Comando As New SqliteCommand(Sql, Ligacao)
                    Comando.ExecuteNonQuery()
                End Using
            End Using
        End If
        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
    End Function

End Module

''' <summary>The built MenataSystem (or the built file named) beside Application.StartupPath, which under
''' `dotnet test` is the SDK's test host folder, where the session's preferences (PreferenciasModulares)
''' read it (and the backups' list its TorvalorSystem): put there for the test when none is, and taken
''' away again on Dispose.</summary>
Public NotInheritable Class MenataJuntoAoAnfitriao
    Implements IDisposable

    Private ReadOnly Local As String
    Private ReadOnly Posto As Boolean

    Public Sub New(Optional ByVal Nome As String = "MenataSystem.accdb")
        Local = Path.Combine(Windows.Forms.Application.StartupPath, Nome)
        Posto = Not File.Exists(Local)
        If Posto Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Nome), Local)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Posto Then File.Delete(Local)
    End Sub

End Class
