Imports System.IO
Imports Mono.Data.Sqlite
Imports Xunit

' The hotel, travel and hub screens of PelvoBex (issues 13 and 14), through the business classes
' they call, on a copy of the jalnevan database the build makes.
Public Class PelvoBexHotelViagensTests

    ''' <summary>A fresh copy of the built jalnevan with the rows of the SQL added; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        If Sql <> "" Then Ler("Provider='x';Data Source='" & Caminho & "'", Sql)
        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
    End Function

    ''' <summary>Runs the SQL on the copy; returns the first column of its first row, if any.</summary>
    Private Shared Function Ler(ByVal St As String, ByVal Sql As String) As Object
        Using Ligacao As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Ligacao.Open()
            Return New SqliteCommand(Sql, Ligacao).ExecuteScalar()
        End Using
    End Function

    ' F17MenuOcupacaoDoQuarto: a stay's details are saved when no other stay has its name, and the
    ' stay goes to the recycle bin.
    <Fact>
    Public Sub OcupacaoDoQuartoEhActualizadaEExcluida()
        Dim St As String = Base("INSERT INTO tb17OcupacoesDeQuarto (Numeracao, CodigoOcupacaoQuarto, CodigoQuarto, Designacao, CodigoCategoriaQuarto) VALUES " &
                                "(1, 'OCP000001', 'QT1', 'Suite A', 'CQ1'), (2, 'OCP000002', 'QT2', 'Suite B', 'CQ2');")
        Dim Ocupacao As New Lanrobex.OcupacaoDoQuarto(St)
        Assert.True(Ocupacao.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Suite B", "OCP000001", "CQ1"))
        Assert.False(Ocupacao.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Suite C", "OCP000001", "CQ1"))

        Assert.True(Ocupacao.ACTUALIZAR_AUTOCARRO("CQ3", "OCP000001", "Suite C", 2, "", "Azul", "", "Sem comentário"))
        Assert.Equal("Suite C|CQ3|2|Azul", Ler(St, "SELECT Designacao || '|' || CodigoCategoriaQuarto || '|' || NumeroDeAssentos || '|' || Cor FROM tb17OcupacoesDeQuarto WHERE CodigoOcupacaoQuarto = 'OCP000001'"))
        Assert.False(Ocupacao.ACTUALIZAR_AUTOCARRO("CQ3", "OCP999", "Suite D", 2, "", "", "", ""))

        Assert.True(Ocupacao.EXCLUIR_PARA_RECICLAGEM("OCP000002"))
        Assert.Equal(1L, Ler(St, "SELECT COUNT(*) FROM tb17OcupacoesDeQuarto WHERE Excluido = 1"))
    End Sub
End Class
