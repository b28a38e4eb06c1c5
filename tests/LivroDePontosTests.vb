Imports System.IO
Imports LivroDePontosJalnevanEP
Imports Mono.Data.Sqlite
Imports Xunit

' The time clock (004) against a copy of the jalnevan database the build makes; its classes read
' the connection from dalbenia, as the sign-in leaves it.
Public Class LivroDePontosTests

    ''' <summary>A fresh copy of the built jalnevan.accdb with the rows of the SQL, set as the clock's connection.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        Using Conexao As New SqliteConnection("Data Source=" & Caminho)
            Conexao.Open()
            Call New SqliteCommand("INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome, CodigoDeAssinatura, Excluido) VALUES (1, 'F1', 'Ana', '1234', 0);" & Sql, Conexao).ExecuteNonQuery()
        End Using
        dalbenia.String_de_Conexao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        Return dalbenia.String_de_Conexao
    End Function

    <Fact>
    Public Sub OCodigoDeAssinaturaDesconhecidoNaoEntra()
        Base("")
        Assert.True(Funcoes.ESTE_ASSINATE_EXISTE("1234"))
        Assert.False(Funcoes.ESTE_ASSINATE_EXISTE("9999"))
    End Sub

    <Fact>
    Public Sub TrocarOCodigoDeAssinatura()
        Base("")
        Assert.True(Funcoes.ACTUALIZAR_CODIGO_DE_ASSINATURA("F1", "5678"))
        Assert.True(Funcoes.ESTE_ASSINATE_EXISTE("5678"))
        Assert.False(Funcoes.ESTE_ASSINATE_EXISTE("1234"))
        ' An unknown employee changes nothing.
        Assert.False(Funcoes.ACTUALIZAR_CODIGO_DE_ASSINATURA("F9", "0000"))
    End Sub

    <Fact>
    Public Sub OResumoMensalSomaExtrasEDescontosDoMes()
        Const Colunas As String = "INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto, Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida, AssinouNaEntrada, AssinouNaSaida, MinutosTrabalhados, MinutosDeTrabalhoPadrao, MinutosDePreTarazo, MinutosDePosAtrazo, MinutosDeAtrazoTotal, MinutosIntervaloTotal, MinutosintervaloDescontavel, MinutosIntervaloNaoDescontavel, MinutosExtraAutomatico, MinutosExtramanual) VALUES "
        ' The report heads each row with the company (Parametros), whose activity the database must name.
        Base("INSERT INTO tb100ActEncoAGT VALUES ('', 'Comércio', 0);" & Colunas & "('P1', 'F1', 'Presente', '2026-03-02 00:00:00', 'ana', 0, '', 8, 5, 17, 40, 1, 1, 575, 480, 5, 0, 5, 60, 10, 50, 40, 30)," &
             "('P2', 'F1', 'Faltoso', '2026-03-03 00:00:00', 'ana', 0, '', 0, 0, 0, 0, 0, 0, 0, 480, 0, 0, 0, 0, 0, 0, 0, 0)," &
             "('P3', 'F1', 'Presente', '2026-04-01 00:00:00', 'ana', 0, '', 8, 0, 16, 0, 1, 1, 480, 480, 0, 0, 0, 0, 0, 0, 0, 0);")

        Dim Mes As List(Of PaginaDoLivroRELATORIO02) = PaginaDoLivroRELATORIO02.CRIAR("F1", 3, 2026)
        Assert.Equal(2, Mes.Count)
        Dim Dia As PaginaDoLivroRELATORIO02 = Mes(0)
        Assert.Equal({"01", "08H05", "17H40", "Green"}, {Dia.NumeroOrdem, Dia.HoraDeEntrada, Dia.HoraDeSaida, Dia.CorDaAssinatura})
        ' Extra time is the automatic and the manual extra; the discount is the lateness and the deductible breaks.
        Assert.Equal({575, 70, 15}, {Dia.TempoTrabalhado, Dia.TempoHoraExtra, Dia.TempoDeDesconto})
        Assert.Equal("70 Min", Dia.TempoHoraExtraTexto)
        Assert.Equal("Red", Mes(1).CorDaAssinatura)

        ' The simple summary: an unjustified absence shows no times.
        Dim Resumo As List(Of PaginaDoLivroRELATORIO01) = PaginaDoLivroRELATORIO01.CRIAR("F1", 3, 2026)
        Assert.Equal({"08H05", "Não", "--: --"}, {Resumo(0).HoraDeEntrada, Resumo(1).Justificada, Resumo(1).HoraDeEntrada})
    End Sub

    <Fact>
    Public Sub FecharOIntervaloAbertoPeloEcra()
        Dim Ligacao As String = Base("INSERT INTO tb02CategoriasDeIntervalo VALUES (1, 'CINT01', 'Almoço', 10, 30, 1, 0, 0);")
        Dim Intervalos As New Lanrobex.IntervalosDoFuncionario(Ligacao)
        Dim Aberto As Boolean
        Dim Codigo As String = Intervalos.ADICIONAR_INTERVALO("CINT01", "F1", "Almoço", "", "P1", Now.AddMinutes(-20), False, Aberto)
        Assert.True(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Now.Date))

        Using Ecra As New FrmIntervaloFecho
            Ecra.rodapeCodigoIntervalo.Text = Codigo
            Ecra.Show()
            Assert.Equal("Ana", Ecra.textoNomeFuncionario.Text)
            Ecra.botaoEntrar.PerformClick()
        End Using
        Assert.False(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Now.Date))
    End Sub

End Class
