Imports System.Reflection
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The attendance book signed from REC. HUMANOS, the time clock's end, the drivers' list of
' AG. VIAGENS, each through the menu item that opens it, on a copy of the jalnevan database the build
' makes, in the session the start leaves.
<Collection("Sessao005")>
Public Class RHLivroMotoristasTests

    ' AG. VIAGENS → Gerir Motoristas: two drivers saved one after the other (Novo, name, phone, Gravar)
    ' are both listed, each reload after his save.
    <Fact>
    Public Sub DoisMotoristasGravadosSaoListados()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Lista As New List(Of String)
                Using Menu As New frmMenuSoAgViagem
                    RHPeloMenuTests.Modais(AddressOf Menu.GERIRMOTORISTASToolStripMenuItem.PerformClick,
                                           Sub(Ecra)
                                               Dim Motoristas = TryCast(Ecra, F01MenuFuncionariosZ)
                                               If Motoristas Is Nothing Then Return
                                               For Each Nome As String In {"Carlos Mateus", "Rui Lopes"}
                                                   Motoristas.botaoNovo.PerformClick()
                                                   Motoristas.textoNome.Text = Nome
                                                   Motoristas.textoTelefone.Text = "923000000"
                                                   Motoristas.botaoGravar.PerformClick()
                                               Next
                                               Lista.AddRange(Motoristas.Tabela2.Rows.Cast(Of DataGridViewRow)().Select(Function(L) CStr(L.Cells(2).Value)))
                                           End Sub)
                End Using
                Assert.Equal({"Carlos Mateus", "Rui Lopes"}, Lista)
            End Sub)
    End Sub

    ' REC. HUMANOS → Utilitários → Assinar o livro de pontos, on today's page: a wrong code finds no one
    ' and his entry is refused; the driver's own code (his employee code) finds him, and he signs his
    ' entry and his exit, which the screen then shows as the book holds them.
    <Fact>
    Public Sub OFuncionarioAssinaEntradaESaidaComOSeuCodigo()
        VendaOutrasTests.NaSessao(
            Sub(St)
                NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
                Dim Carlos As String = New Lanrobex.Funcionario(St).ADICIONAR_RESUMIDAMENTE("Carlos Mateus", "M", "admin", "admin", "923000000")
                Dim Pagina As New Lanrobex.PaginaDoLivroDePontos(St)
                Assert.True(Pagina.ADICIONAR_PAGINA_NO_LIVRO(Now.Date, "0", "0", "Rubricado", 8, 0, 17, 0, False, True, "Salário Fixo"))
                Dim Vistos As New List(Of String)
                Using Menu As New frmMenuSoRH
                    RHPeloMenuTests.Modais(AddressOf Menu.AssinalOLivroDePontosToolStripMenuItem.PerformClick,
                                           Sub(Ecra)
                                               Dim Livro = TryCast(Ecra, FrmAssinaturaDigital)
                                               If Livro Is Nothing Then Return
                                               Digitar(Livro, "9999")
                                               Livro.botaoEntrada.PerformClick()
                                               Vistos.AddRange({Livro.textoNomeCompleto.Text, Livro.textoHoraEntrada.Text})
                                               Digitar(Livro, Carlos)
                                               Livro.botaoEntrada.PerformClick()
                                               Livro.botaoSaida.PerformClick()
                                               Vistos.AddRange({Livro.textoNomeCompleto.Text, Livro.textoHoraEntrada.Text, Livro.textoHoraSaida.Text})
                                           End Sub)
                End Using
                Dim Assinante = New Lanrobex.AssinaturaDoLivroDePontos(St).BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(Pagina.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date), Carlos)
                Assert.True(Assinante.Assinoua_entrada And Assinante.Assinou_a_saida)
                Assert.Equal({"Nenhum funcionário encontrado", "Sem assinatura", "Carlos Mateus", Assinante.TempoCompletoEntradaTEXTO, Assinante.TempoCompletoSaidaTEXTO}, Vistos)
            End Sub)
    End Sub

    ''' <summary>The code typed in the signer's box and Enter.</summary>
    Private Shared Sub Digitar(ByVal Livro As FrmAssinaturaDigital, ByVal Codigo As String)
        Livro.textoCodigoAssinante.Text = Codigo
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Livro.textoCodigoAssinante, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' The time clock (004): "Sair do aplicativo" and a break opened end the program (End, which under
    ' Mono ends it where Application.Exit, taken by the innermost dialog's loop alone, left the splash's
    ' loop running). Ending the test host is not tested: what each handler calls is.
    <Fact>
    Public Sub SairEAberturaDeIntervaloTerminamOPrograma()
        For Each Metodo As MethodInfo In {GetType(LivroDePontosJalnevanEP.FrmMENUPRINCIPAL).GetMethod("FecharOLivroToolStripMenuItem_Click", BindingFlags.Instance Or BindingFlags.NonPublic),
                                          GetType(LivroDePontosJalnevanEP.FrmIntervaloAbertura).GetMethod("botaoEntrar_Click", BindingFlags.Instance Or BindingFlags.NonPublic)}
            Dim Chamados As List(Of String) = MetodosChamados(Metodo)
            Assert.Contains("ProjectData.EndApp", Chamados)
            Assert.DoesNotContain("Application.Exit", Chamados)
        Next
    End Sub

    ' The methods that a method's IL calls, as Type.Method.
    Friend Shared Function MetodosChamados(Metodo As MethodInfo) As List(Of String)
        Dim Chamados As New List(Of String)
        Dim IL As Byte() = Metodo.GetMethodBody().GetILAsByteArray()
        For I As Integer = 0 To IL.Length - 5
            ' call (0x28) and callvirt (0x6F), each followed by its method's token.
            If IL(I) <> &H28 AndAlso IL(I) <> &H6F Then Continue For
            Try
                Dim Chamado As MethodBase = Metodo.Module.ResolveMethod(BitConverter.ToInt32(IL, I + 1))
                Chamados.Add(Chamado.DeclaringType.Name & "." & Chamado.Name)
            Catch Ex As ArgumentException
            End Try
        Next
        Return Chamados
    End Function

    ' A driver saved with his phone (Novo, name, phone, Gravar) is listed with that phone, as
    ' his Telefone holds it, not a fixed number.
    <Fact>
    Public Sub OMotoristaGravadoEhListadoComOSeuTelefone()
        VendaOutrasTests.NaSessao(
            Sub(St)
                Dim Telefone As String = Nothing
                Using Menu As New frmMenuSoAgViagem
                    RHPeloMenuTests.Modais(AddressOf Menu.GERIRMOTORISTASToolStripMenuItem.PerformClick,
                                           Sub(Ecra)
                                               Dim Motoristas = TryCast(Ecra, F01MenuFuncionariosZ)
                                               If Motoristas Is Nothing Then Return
                                               Motoristas.botaoNovo.PerformClick()
                                               Motoristas.textoNome.Text = "Carlos Mateus"
                                               Motoristas.textoTelefone.Text = "923456789"
                                               Motoristas.botaoGravar.PerformClick()
                                               Telefone = CStr(Motoristas.Tabela2.Rows(0).Cells(3).Value)
                                           End Sub)
                End Using
                Assert.Equal("923456789", Telefone)
            End Sub)
    End Sub

End Class
