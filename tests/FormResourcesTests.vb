Imports System.Reflection
Imports System.Resources
Imports Xunit
Imports Xunit.Abstractions

''' <summary>
''' Every form and user control of the parts is created (under Xvfb): none may throw for lack of a
''' resource of its .resx (a missing .resources, a value that does not deserialize or cast, an image
''' list with fewer images than its designer names). Throws for other reasons are only written out.
''' </summary>
Public Class FormResourcesTests

    Private ReadOnly saida As ITestOutputHelper

    Public Sub New(saida As ITestOutputHelper)
        Me.saida = saida
    End Sub

    Private Shared ReadOnly Partes As String() = {"FacturacaoElectronica", "Torvalor", "TorvalorUniversalForms",
                                                  "Lanrobex", "LivroDePontosJalnevanEP", "PelvoBex"}

    <Fact>
    Public Sub CadaEcraAbreComOsSeusRecursos()
        ' Created as before any sign-in: no connection or session that another test left behind, whose
        ' queries in the screens' constructors would stop on their error boxes.
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig()
        PelvoBex.NAVEGANDO.NÓS_GOSTAMOS = Nothing
        LivroDePontosJalnevanEP.dalbenia.String_de_Conexao = Nothing
        Dim semRecurso As New List(Of String)
        Dim criados = 0
        For Each parte In Partes
            For Each tipo In Assembly.Load(parte).GetTypes()
                If tipo.IsAbstract OrElse tipo.ContainsGenericParameters OrElse
                   Not (GetType(Form).IsAssignableFrom(tipo) OrElse GetType(UserControl).IsAssignableFrom(tipo)) OrElse
                   tipo.GetConstructor(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing) Is Nothing Then Continue For
                Dim ex = Criar(tipo)
                If ex Is Nothing Then
                    criados += 1
                Else
                    Dim causa = ex
                    While TypeOf causa Is TargetInvocationException AndAlso causa.InnerException IsNot Nothing
                        causa = causa.InnerException
                    End While
                    If FaltaDeRecurso(ex) Then
                        semRecurso.Add(tipo.FullName & ": " & causa.GetType().Name & " " & causa.Message)
                    Else
                        saida.WriteLine("other: " & tipo.FullName & ": " & causa.GetType().Name & " " & causa.Message)
                    End If
                End If
            Next
        Next
        saida.WriteLine("created: " & criados)
        Assert.True(semRecurso.Count = 0, String.Join(Environment.NewLine, semRecurso))
    End Sub

    ''' <summary>Creates and disposes one screen on a thread of its own, so that a dialog its constructor opens
    ''' cannot hold the run: what it threw, or a TimeoutException.</summary>
    Private Shared Function Criar(tipo As Type) As Exception
        Dim erro As Exception = Nothing
        Dim fio As New Threading.Thread(Sub()
                                            Try
                                                CType(Activator.CreateInstance(tipo, True), IDisposable).Dispose()
                                            Catch ex As Exception
                                                erro = ex
                                            End Try
                                        End Sub) With {.IsBackground = True}
        fio.SetApartmentState(Threading.ApartmentState.STA)
        fio.Start()
        If Not fio.Join(30000) Then Return New TimeoutException("still running after 30 s")
        Return erro
    End Function

    ''' <summary>True when some exception of the chain came from reading or using a form resource.</summary>
    Private Shared Function FaltaDeRecurso(ex As Exception) As Boolean
        While ex IsNot Nothing
            Dim pilha = If(ex.StackTrace, "")
            If TypeOf ex Is MissingManifestResourceException OrElse pilha.Contains("System.Resources.") OrElse
               (TypeOf ex Is InvalidCastException AndAlso pilha.TrimStart().StartsWith("at ") AndAlso
                pilha.Split({vbLf}, StringSplitOptions.None)(0).Contains("InitializeComponent")) OrElse
               pilha.Contains("SetKeyName") Then Return True
            ex = ex.InnerException
        End While
        Return False
    End Function

End Class
