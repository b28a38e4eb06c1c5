Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports PelvoBex
Imports Torvalor.UniversalForms
Imports Xunit

' The settings reached from the control panel (FrmPainelDeControloM1): the users' manager and the
' rights the menus read, the SAF-T file of a month; and the electronic-invoice JSON of 001.
Public Class DefinicoesPeloMenuTests
    Implements IDisposable

    Private ReadOnly Antes As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS, Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
    Private ReadOnly Cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ' The program runs in the user's culture (its dates are written day first).
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
    End Sub

    ''' <summary>Puts back the session; the rights a test's user read go back to none.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If EU2.USER_NAME <> "" Then
            EU2.USER_NAME = ""
            EUPOSSO.EXECUTAR_PRIVILEGIOS()
        End If
        NAVEGANDO.NÓS_GOSTAMOS = Antes
        VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
        NAVEGANDO.NÓS_A_NOSA_CAIXA = Nothing
        Threading.Thread.CurrentThread.CurrentCulture = Cultura
    End Sub

    ''' <summary>Runs the job; the first modal window of type T is handed to Accao and then closed; every
    ''' other modal window (message boxes, file dialogs) is closed and its type's name returned.</summary>
    Private Shared Function Conduzir(Of T As Form)(ByVal Trabalho As Action, ByVal Accao As Action(Of T)) As List(Of String)
        Dim Outras As New List(Of String), Feito As Boolean
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If Not Janela.Modal OrElse Janela.IsDisposed Then Continue For
                                             If TypeOf Janela Is T Then
                                                 If Feito Then Continue For
                                                 Feito = True
                                                 ' Run from the window's queue, not inside the tick, so the timer
                                                 ' goes on closing the message boxes the action opens.
                                                 Dim Esta As Form = Janela
                                                 Esta.BeginInvoke(Sub()
                                                                      Accao(CType(Esta, T))
                                                                      Esta.Close()
                                                                  End Sub)
                                             Else
                                                 Outras.Add(Janela.GetType().Name)
                                                 Janela.Close()
                                             End If
                                         Next
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
        Assert.True(Feito, GetType(T).Name & " did not open")
        Return Outras
    End Function

    Private Shared Function Controlo(Of C As Control)(ByVal Janela As Control, ByVal Nome As String) As C
        Return CType(Janela.Controls.Find(Nome, True).Single(), C)
    End Function

    ''' <summary>The private menu handler, as the tree node or the menu item runs it.</summary>
    Private Shared Sub Abrir(ByVal Painel As Form, ByVal Nome As String, ParamArray Argumentos() As Object)
        Painel.GetType().GetMethod(Nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Painel, Argumentos)
    End Sub

    ' Painel 1 → SEGURANÇA → Utilizadores: an empty user name is refused; a cashier is added with the
    ' cashier's rights only; he logs in and the hub keeps the settings tile (another right) shut.
    <Fact>
    Public Sub UmCaixaCriadoNosUtilizadoresEntraSemAsDefinicoes()
        Dim St As String = Base()
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        Dim Mensagens As List(Of String)
        Using Painel As New FrmPainelDeControloM1
            Mensagens = Conduzir(Of FrmUtilizadores)(Sub() Abrir(Painel, "IR_PARA_USUARIOS"),
                Sub(Janela)
                    Controlo(Of Button)(Janela, "botaoGravar").PerformClick()
                    Assert.Equal(1, CInt(Consultar(St, "SELECT COUNT(*) FROM Tb00Utilizadores")))
                    Controlo(Of TextBox)(Janela, "textoNomeDeUsuario").Text = "caixa1"
                    Controlo(Of TextBox)(Janela, "textoNomeCompleto").Text = "Ana Caixa"
                    Controlo(Of TextBox)(Janela, "textoSenha").Text = "1234"
                    Controlo(Of ComboBox)(Janela, "comboTipo").Text = "Caixa"
                    Controlo(Of Button)(Janela, "botaoGravar").PerformClick()
                    Dim Direitos = Controlo(Of CheckedListBox)(Janela, "listaDireitos")
                    Direitos.SetItemChecked(Direitos.Items.IndexOf("VD04"), True)
                    Controlo(Of Button)(Janela, "botaoGravarDireitos").PerformClick()
                End Sub)
        End Using
        Assert.Equal(3, Mensagens.Count)
        Assert.Equal({"VD04"}, DireitosDoUsuario.LISTAR_DA_CATEGORIA(St, Utilizador.CODIGO_DO_TIPO(St, "Caixa")))

        ' The login as frmLoginNovo makes it: the user and password, then his rights.
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(St, "caixa1", "1234"))
        EU2.USER_NAME = "caixa1"
        EUPOSSO.EXECUTAR_PRIVILEGIOS()
        Assert.True(EUPOSSO.EMITIR_FACTURA_recibo)
        NAVEGANDO.NÓS_GOSTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        NAVEGANDO.NÓS_A_NOSA_CAIXA = New Lanrobex.Caixa(St)
        Using Hub As New frmMenuIntegrado3
            Hub.Show()
            Assert.False(Hub.BunifuTileButton9.Enabled)
        End Using
    End Sub

    ' A deactivated user no longer logs in; a change with no password keeps his own.
    <Fact>
    Public Sub UtilizadorDesactivadoNaoEntra()
        Dim St As String = Base()
        Assert.True(Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "1234", Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
        Assert.True(Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "", Utilizador.CODIGO_DO_TIPO(St, "Caixa"), False))
        Assert.False(Utilizador.ESTE_USUARIO_EXISTE(St, "caixa1", "1234"))
        Assert.True(Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "", Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(St, "caixa1", "1234"))
    End Sub

    Private Shared Function Consultar(ByVal St As String, ByVal Sql As String) As Object
        Using Base As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New Mono.Data.Sqlite.SqliteCommand(Sql, Base)
            Base.Open()
            Return Comando.ExecuteScalar()
        End Using
    End Function

End Class
