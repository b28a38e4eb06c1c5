Imports System.Reflection
Imports Xunit

' The exit points that the programs reach end the process (End) after Application.Exit,
' which under Mono ends only the innermost ShowDialog loop. A real End would stop the test host, so
' the handlers' IL is read; the ending itself was seen by use.
Public Class SaidaDoProgramaTests

    <Fact>
    Public Sub CadaSaidaAlcancadaTerminaOProcesso()
        For Each Saida In {(GetType(PelvoBex.frmLoginNovo), "botaoSair_Click"), (GetType(PelvoBex.frmLoginNovo), "CONTROLAR_RECUO_DE_DATA"),
                           (GetType(PelvoBex.frmVendasNaoLancadasNaTeso), "LANÇAR_TUDO"), (GetType(PelvoBex.frmMenuSoPatrimunio), "SAIR"),
                           (GetType(PelvoBex.frmMenuSoRH), "SAIR"), (GetType(PelvoBex.frmMenuSoVendasSimples), "SAIR"),
                           (GetType(PelvoBex.FrmCaixaFechada), "Button1_Click"), (GetType(PelvoBex.F00Empresa1), "SAIR_DO_APLICATIVO"),
                           (GetType(PelvoBex.F00EmpresaSimplifica), "SAIR_DO_APLICATIVO"), (GetType(PelvoBex.F000FaltaACCESS), "botaoSair_Click"),
                           (GetType(PelvoBex.F000PrimeiraCONEXAO), "botaoSair_Click"), (GetType(PelvoBex.F000021_UPGRADE), "botaoNovo_Click"),
                           (GetType(LivroDePontosJalnevanEP.F000LOGIN), "SAIR_DO_APLICATIVO"), (GetType(LivroDePontosJalnevanEP.Frm100Bnaco), "botaoSair_Click"),
                           (GetType(PelvoBex.ControladorDeCaixa), "SAIR_DO_APLICATIVO")}
            Dim Metodo As MethodInfo = Saida.Item1.GetMethod(Saida.Item2, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim Chamados As List(Of String) = RHLivroMotoristasTests.MetodosChamados(Metodo)
            ' As many Ends as Application.Exits: SAIR_DO_APLICATIVO of the till has two, with and without the backup.
            Assert.Equal(Chamados.FindAll(Function(C) C = "Application.Exit").Count, Chamados.FindAll(Function(C) C = "ProjectData.EndApp").Count)
            Assert.Contains("ProjectData.EndApp", Chamados)
        Next
    End Sub

    ' Under Mono, Application.Restart starts the new process but, like Application.Exit, ends only
    ' the innermost ShowDialog loop; each restart that the program reaches is followed at once by End.
    <Fact>
    Public Sub CadaReinicioAlcancadoTerminaOPrimeiroProcesso()
        For Each Reinicio In {(GetType(PelvoBex.frmMenuSoVendas), "botaoReiniciar_Click"), (GetType(PelvoBex.frmMenuSoServicos23), "botaoReiniciar_Click"),
                              (GetType(PelvoBex.frmMenuSoRH), "botaoReiniciar_Click"), (GetType(PelvoBex.frmMenuSoHotel), "botaoReiniciar_Click"),
                              (GetType(PelvoBex.frmMenuSoAgViagem), "botaoReiniciar_Click"), (GetType(PelvoBex.frmMenuSoLavandariaMesmo), "botaoReiniciar_Click"),
                              (GetType(PelvoBex.frmMenuIntegrado), "botaoReiniciar_Click"), (GetType(PelvoBex.frmMenuIntegrado), "botaoTerminarSessao_Click"),
                              (GetType(PelvoBex.FrmRestauro), "CANCELAR"), (GetType(PelvoBex.FzConfigSIGENATICAS), "ACTUALIZAR_DADOS_LOCAIS"),
                              (GetType(PelvoBex.F000PrimeiraCONEXAO), "botaoLigar_Click"), (GetType(PelvoBex.F000021_UPGRADE), "continuar"),
                              (GetType(PelvoBex.FgCopiaDeSeguranca), "EXECUTAR_RESTAURO"), (GetType(PelvoBex.FrmMensagemDeRestauro), "botaoOK_Click")}
            Dim Chamados As List(Of String) = RHLivroMotoristasTests.MetodosChamados(Reinicio.Item1.GetMethod(Reinicio.Item2, BindingFlags.Instance Or BindingFlags.NonPublic))
            Dim Posicao As Integer = Chamados.IndexOf("Application.Restart")
            Assert.NotEqual(-1, Posicao)
            Do While Posicao <> -1
                Assert.Equal("ProjectData.EndApp", Chamados(Posicao + 1))
                Posicao = Chamados.IndexOf("Application.Restart", Posicao + 1)
            Loop
        Next
    End Sub

End Class
