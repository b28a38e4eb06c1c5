Imports System.IO
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The assets' list and the backups' list of G. PATRIMONIAL and the trial balance's caption in CTBL.
' GERAL, through the screens their menus open, in the session that the G. PATRIMONIAL and
' CTBL. GERAL tests set (a copy of the built jalnevan database, the login's session).
Public Class PatrimonioCopiasTests
    Implements IDisposable

    Private ReadOnly Sessao As New PatrimonioContabilidadePeloMenuTests
    Private ReadOnly St As String = dalbenia.String_de_Conexao

    Public Sub Dispose() Implements IDisposable.Dispose
        Sessao.Dispose()
    End Sub

    ' BENS (fzMenuImobilizados1, as the menu puts it in the work area) > Ver lista: the list of assets
    ' opens with the two assets bought in BENS > Novo, whose technical state no screen writes.
    <Fact>
    Public Sub AListaDeBensMostraOsDoisBens()
        Lanrobex.CategoriaImobilizado.ADICIONAR(St, "Equipamento informático", 20, 5, "Anos", "1.1", "Corpórea", "Por Tempo de Vida Útil", "Sem comentário")
        Dim Listados As New List(Of String)
        Using Janela As New Form, Bens As New fzMenuImobilizados1
            Janela.Controls.Add(Bens)
            Janela.Show()
            For Each Nome As String In {"Computador portátil", "Impressora"}
                RHPeloMenuTests.Modais(AddressOf Bens.botaoAdicionar.PerformClick,
                                       Sub(Aberta)
                                           Dim Ficha = TryCast(Aberta, F14Imobilizados)
                                           If Ficha Is Nothing Then Return
                                           Ficha.comboCategoria.SelectedItem = "Equipamento informático"
                                           Ficha.textoDesignacao.Text = Nome
                                           Ficha.textoPreco.Text = "240000"
                                           Ficha.botaoGuardar.PerformClick()
                                       End Sub)
            Next
            RHPeloMenuTests.Modais(AddressOf Bens.Button1.PerformClick,
                                   Sub(Aberta)
                                       Dim Lista = TryCast(Aberta, Frm14ListaDeImobilizados)
                                       If Lista Is Nothing Then Return
                                       Listados.AddRange(CType(Lista.ReportViewer1.LocalReport.DataSources.Single().Value, IEnumerable(Of ImobilizadoRELATORIOLISTA01)).Select(Function(B) B.NomeImobilizado))
                                   End Sub)
        End Using
        Assert.Equal({"Computador portátil", "Impressora"}, Listados)
    End Sub

    ' DOCUMENTOS: the item captioned "Balancete" opens the trial balance (F02PreRelatBalancete2), the one
    ' captioned "Relatório de vendas" puts the sales report in the work area.
    <Fact>
    Public Sub BalanceteERelatorioDeVendasAbremOQueDizem()
        Using Menu As New frmMenuSoCtblGeral
            Menu.Show()
            Dim Item = Function(Legenda As String) Menu.MenuVendas.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(I) I.Text = Legenda)
            Assert.Equal({"F02PreRelatBalancete2"}, RHPeloMenuTests.Modais(AddressOf Item("Balancete").PerformClick))
            Item("Relatório de vendas").PerformClick()
            Assert.Single(Menu.contentorSala.Controls.OfType(Of fz02MenuRelatAdminEXPO)())
        End Using
    End Sub

    ' Sistema > Segurança > Cópia de segurança e Restauro: after two copies made with Efectuar a cópia, a
    ' click on the second one's row readies that copy's file for the restore (the first row starts
    ' selected under Mono). Efectuar restauro restarts the program, so it is not run here.
    <Fact>
    Public Sub UmCliqueNaSegundaCopiaEscolheEssaCopia()
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        dalbenia.Pasta_de_Copias = Pasta
        dalbenia.Caminho_Completo_do_Banco = St.Split("'"c)(3)
        Dim Escolha As New List(Of String)
        Using Torvalor As New MenataJuntoAoAnfitriao("TorvalorSystem.accdb"), Menu As New frmMenuSoPatrimunio
            Dim Copias As New Lanrobex.CopiasSigenatica("Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Path.Combine(Application.StartupPath, "TorvalorSystem.accdb") & "'")
            RHPeloMenuTests.Modais(AddressOf Menu.itemCopiaERestauro.PerformClick,
                                   Sub(Aberta)
                                       Dim Ecra = TryCast(Aberta, FgCopiaDeSeguranca)
                                       If Ecra Is Nothing Then Return
                                       Ecra.selectorFecharNoFinal.Checked = False
                                       Ecra.botaoEfectuarCopia.PerformClick()
                                       ' A copy's file is named to the second.
                                       Threading.Thread.Sleep(1100)
                                       Ecra.botaoEfectuarCopia.PerformClick()
                                       Ecra.TabControl1.SelectedTab = Ecra.paginaRestauro
                                       Dim Ficheiros = Ecra.tabela2.Rows.Cast(Of DataGridViewRow)().Where(Function(L) Not L.IsNewRow).Select(Function(L) Pasta & "/" & Copias.Buscar_uma_copia(CStr(L.Cells(1).Value)).Nome_do_Ficheiro).ToList()
                                       Dim Linha As Integer = Ficheiros.FindLastIndex(AddressOf File.Exists)
                                       RHPeloMenuTests.Clicar(Ecra.tabela2, Linha, 2)
                                       Escolha.AddRange({CStr(Linha), Ficheiros(Linha), Ecra.rodapeCaminho.Text})
                                   End Sub)
        End Using
        Directory.Delete(Pasta, True)
        Assert.NotEqual("0", Escolha(0))
        Assert.Equal(Escolha(1), Escolha(2))
    End Sub

End Class
