Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports FacturacaoElectronica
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
    Friend Shared Function Conduzir(Of T As Form)(ByVal Trabalho As Action, ByVal Accao As Action(Of T)) As List(Of String)
        Dim Outras As New List(Of String), Feito As Boolean, Sozinha As Integer, Falha As Exception = Nothing
        Using Relogio As New Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         Dim Modais As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(Janela) Janela.Modal AndAlso Janela.Visible).ToList()
                                         For Each Janela As Form In Modais.Where(Function(Outra) Not TypeOf Outra Is T)
                                             Outras.Add(Janela.GetType().Name)
                                             Janela.Close()
                                         Next
                                         ' T gets the action once it has been the only window open for two ticks (the message
                                         ' boxes of its loading closed), run from its queue, not inside the tick, so the timer
                                         ' goes on closing the action's.
                                         Sozinha = If(Modais.Count = 1 AndAlso TypeOf Modais(0) Is T, Sozinha + 1, 0)
                                         If Feito OrElse Sozinha < 2 Then Exit Sub
                                         Feito = True
                                         Dim Esta As Form = Modais(0)
                                         Esta.BeginInvoke(Sub()
                                                              Try
                                                                  Accao(CType(Esta, T))
                                                              Catch Erro As Exception
                                                                  Falha = Erro
                                                              Finally
                                                                  Esta.Close()
                                                              End Try
                                                          End Sub)
                                     End Sub
            Relogio.Start()
            Trabalho()
        End Using
        If Falha IsNot Nothing Then Throw New Exception("The action on " & GetType(T).Name & " failed", Falha)
        Assert.True(Feito, GetType(T).Name & " did not open")
        Return Outras
    End Function

    Friend Shared Function Controlo(Of C As Control)(ByVal Janela As Control, ByVal Nome As String) As C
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

    ' Painel 1 → Utilitários → Gestor de Ficheiro SAFT: the month holding a confirmed sale (VendaFRTests)
    ' is written to the SAF-T folder as Saft<code>.xml, whose XML holds the sale, and TESOURARIA's SAF-T
    ' manager (Fz02MenuSaft) lists it.
    <Fact>
    Public Sub OSaftDoMesComUmaVendaFicaNaPastaENaLista()
        Dim Modelo As String = MODULOSAFT.Caminho_do_XML_Modelo, EmCriacao As String = MODULOSAFT.Caminho_do_Saft_em_Criacao
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            Call New Lanrobex.LoteEstoque(St).INSERIR_PRODUTO_NO_ESTOQUE11("PX2", "0", "300", #12/31/2099#, "05-01-2026", "05-01-2026", "", "admin", 10, 3000, 0, 0, "F1", "admin")
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4"
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias = 0
            VendaFRTests.Vender(St)
            NAVEGANDO.NÓS_SOMOS = New Lanrobex.Parametros(St)
            VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft = Pasta
            MODULOSAFT.Caminho_do_XML_Modelo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "005_PelvoBex", "src", "TorvalorStockxManager.xml")
            MODULOSAFT.Caminho_do_Saft_em_Criacao = Path.Combine(Pasta, "Saft.xml")
            Using Menata As New MenataJuntoAoAnfitriao, Painel As New FrmPainelDeControloM1
                Conduzir(Of FrmMenuSaftMenu)(AddressOf Painel.itemSaft2.PerformClick, Sub(Menu) Controlo(Of Button)(Menu, "botaoNovo").PerformClick())
            End Using

            Dim Ficheiro As RegistoDeSaft = RegistoDeSaft.LISTAR_TODOS_FICHEIROS_SAFT(Now.Year).Single()
            Dim Xml As New XmlDocument
            Xml.Load(Path.Combine(Pasta, "Saft" & Ficheiro.Codigo_Saft & ".xml"))
            Dim Nomes As New XmlNamespaceManager(Xml.NameTable)
            Nomes.AddNamespace("s", Xml.DocumentElement.NamespaceURI)
            Dim Documento As String = CStr(Consultar(St, "SELECT CodigoDoDocumentoNoSaft FROM tb03VendasMercadoria WHERE Confirmada"))
            Assert.Equal(Documento, Xml.SelectSingleNode("/s:AuditFile/s:SourceDocuments/s:SalesInvoices/s:Invoice/s:InvoiceNo", Nomes).InnerText)
            Using Tesouraria As New Form, Lista As New Fz02MenuSaft
                Tesouraria.Controls.Add(Lista)
                Tesouraria.Show()
                Assert.Equal(Ficheiro.Codigo_Saft, CStr(Lista.tabela.Rows(0).Cells(0).Value))
            End Using
        Finally
            VendaFRTests.FecharCaixa(Antes, Cultura)
            MODULOSAFT.Caminho_do_XML_Modelo = Modelo
            MODULOSAFT.Caminho_do_Saft_em_Criacao = EmCriacao
        End Try
    End Sub

    ' Painel 1 → 1-DADOS GERAIS → Parámetros (F00Empresa1): the company's data, with the first-run lists'
    ' country, province, city, regime and the accounting basis "F", and the logo the form saves, are saved
    ' and shown again when the form opens anew.
    <Fact>
    Public Sub OsDadosDaEmpresaFicamGravadosEVoltamAAparecer()
        Dim St As String = Base()
        Dim Pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "100Foto.png"), Path.Combine(Pasta, "Logo.png"))
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St, .Pasta_de_Fotos_da_Empresa = Pasta, .Caminho_completo_da_foto_do_Logotipo = Path.Combine(Pasta, "Logo.png"), .Servidor = AppDomain.CurrentDomain.BaseDirectory}
        Dim Mostrado As String = "", Cidade As String = ""
        Using New MenataJuntoAoAnfitriao
            NAVEGANDO.NÓS_GOSTAMOS = New Lanrobex.Preferencias(St)
            Using Painel As New FrmPainelDeControloM1
                Conduzir(Of F00Empresa1)(Sub() Abrir(Painel, "IR_PARA_PARAMETROS_DA_EMPRESA"),
                    Sub(Janela)
                        Janela.textoDesignacao.Text = "Loja Kiala"
                        Janela.textoSede.Text = "Luanda, Rua da Missão, 12"
                        Janela.textoObjectoSocial.Text = "Comércio a retalho"
                        Janela.textoNIF.Text = "5000000000"
                        Janela.textoNumeroINSS.Text = "1234"
                        Janela.textoCapitalSocial.Text = "50000"
                        Janela.textotamanho.Text = "Pequena"
                        Janela.textoGerente.Text = "Ana Kiala"
                        Janela.textoRegistoComercial.Text = "1234"
                        Janela.textoDesignacaoComercial.Text = "LDA"
                        Janela.comboPais.Text = "Angola"
                        Janela.comboProvincia.SelectedIndex = 0
                        Janela.comboCidade.SelectedIndex = 0
                        Cidade = Janela.comboCidade.Text
                        Janela.textoNumeroDaPorta.Text = "12"
                        Janela.textoNomeDaRua.Text = "Rua da Missão"
                        Janela.textoEmail.Text = "loja@kiala.example"
                        Janela.textoTelefone1.Text = "923000001"
                        Janela.textoTelefone2.Text = "923000002"
                        Janela.textoTelefoneN.Text = "923000003"
                        For Each Lista As ComboBox In {Janela.textoSistemaContabilistico, Janela.textoCodigoDaMoeda, Janela.textoIdentificacaoEstabelecimento, Janela.comboRegime, Janela.comboActividadeEconomica}
                            Lista.SelectedIndex = 0
                        Next
                        Janela.botaoAdicionar.PerformClick()
                    End Sub)
                Conduzir(Of F00Empresa1)(Sub() Abrir(Painel, "IR_PARA_PARAMETROS_DA_EMPRESA"), Sub(Janela) Mostrado = Janela.textoDesignacao.Text & "|" & Janela.textoSistemaContabilistico.Text & "|" & Janela.comboCidade.Text)
            End Using
        End Using
        Assert.NotEqual("", Cidade)
        Assert.Equal("Loja Kiala|F|" & Cidade, Mostrado)
    End Sub

    ' Painel 1 → Tabelas → Impostos: the first-run VAT rate of 14 % is picked, its text edited and saved;
    ' the rate stays 14 %.
    <Fact>
    Public Sub OTextoDaTaxaDoIvaEditadoFicaGravado()
        Dim St As String = Base()
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        NAVEGANDO.NÓS_GOSTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Using Painel As New FrmPainelDeControloM1
            Conduzir(Of FrmImpostosSujeitos)(AddressOf Painel.itemTabelaImpostos.PerformClick,
                Sub(Janela)
                    Janela.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(Linha) CStr(Linha.Cells(1).Value) = "IMP01").Selected = True
                    Janela.itemEditar.PerformClick()
                    Janela.textoDesignacao.Text = "IVA 14% (taxa geral)"
                    Janela.botaoAdicionar.PerformClick()
                End Sub)
        End Using
        Assert.Equal("IVA 14% (taxa geral)", Consultar(St, "SELECT DescricaoDoImposto FROM tb100Impostos WHERE CodigoImposto = 'IMP01'"))
        Assert.Equal(14.0, CDbl(Consultar(St, "SELECT TaxaDoImposto FROM tb100Impostos WHERE CodigoImposto = 'IMP01'")))
    End Sub

    ' Painel 1 → Tabelas → Impostos: the 14 % rate picked and its value emptied; Gravar answers with a
    ' message and the rate stays 14 %.
    <Fact>
    Public Sub ATaxaDoIvaApagadaNaoSeGrava()
        Dim St As String = Base()
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        NAVEGANDO.NÓS_GOSTAMOS = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Dim Mensagens As List(Of String)
        Using Painel As New FrmPainelDeControloM1
            Mensagens = Conduzir(Of FrmImpostosSujeitos)(AddressOf Painel.itemTabelaImpostos.PerformClick,
                Sub(Janela)
                    Janela.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(Linha) CStr(Linha.Cells(1).Value) = "IMP01").Selected = True
                    Janela.itemEditar.PerformClick()
                    Janela.textoTaxaOuMontante.Text = ""
                    Janela.botaoAdicionar.PerformClick()
                End Sub)
        End Using
        Assert.Equal({"MessageBoxForm"}, Mensagens)
        Assert.Equal(14.0, CDbl(Consultar(St, "SELECT TaxaDoImposto FROM tb100Impostos WHERE CodigoImposto = 'IMP01'")))
    End Sub

    ' The README's example of 001: a document of two lines and its JSON, printed (the test's output).
    <Fact>
    Public Sub ExemploDoLeiaMeImprimeOJsonDeUmDocumentoDeDuasLinhas()
        Dim Documento As Documento = DadosFEParaTestes.CRIAR_UM_DOCUMENTO("1")
        Documento.lines.AddRange(DadosFEParaTestes.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("1"))
        Documento.taxPayable = "28"
        Documento.netTotal = "200"
        Dim Json As String = ConverterFE.DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON(DadosFEParaTestes.CRIAR_CABECALHO(), New List(Of Documento) From {Documento})
        Console.WriteLine(Json)

        Dim Lido As XElement = XElement.Load(Runtime.Serialization.Json.JsonReaderWriterFactory.CreateJsonReader(Text.Encoding.UTF8.GetBytes(Json), Xml.XmlDictionaryReaderQuotas.Max))
        Assert.Equal(2, Lido.<documents>.<item>.Single().<lines>.<item>.Count())
        Assert.Equal("228", Lido.<documents>.<item>.<documentTotals>.<grossTotal>.Value)
    End Sub

    ' The programmer's settings (FzConfigSIGENATICAS) saved with new XML keys: the save succeeds and the
    ' settings read again hold the keys typed.
    <Fact>
    Public Sub AsChavesXmlGravadasNasDefinicoesDoProgramadorVoltam()
        Dim Definicoes As New Lanrobex.ConstantesSIGENATICAS(BancoDeTeste.Base())
        Assert.True(Definicoes.ACTUALIZAR_PARTE1(False, "123/AGT/2026", "<Privada/>", "<Publica/>", "JALNEVAN", "1.0", "Rodapé", "Certificado", "Lema", "999999999", "999999999", False, False, False, False, True))
        Dim Lidas As Lanrobex.ConstantesSIGENATICAS = Definicoes.BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        Assert.Equal({"<Privada/>", "<Publica/>"}, {CStr(Lidas.Chave_privadaXML), CStr(Lidas.Chave_publicaXML)})
    End Sub

    ' The programmer's settings (FzConfigSIGENATICAS) open locked; the edit switch unlocks the keys and
    ' the certificate only for a user who administers the system, with his own password: the fixed word
    ' it took before, or a cashier with his own password, leaves them locked.
    <Fact>
    Public Sub AEdicaoDasDefinicoesDoProgramadorPedeUmAdministrador()
        Dim St As String = BancoDeTeste.Base()
        VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        Assert.True(Utilizador.GRAVAR(St, "caixa1", "Ana Caixa", "1234", Utilizador.CODIGO_DO_TIPO(St, "Caixa"), True))
        Using Menata As New MenataJuntoAoAnfitriao, Janela As New Form, Ecra As New FzConfigSIGENATICAS
            Janela.Controls.Add(Ecra)
            Janela.Show()
            ' The user turns the switch and types the word asked for in the box it opens.
            Dim Ligar = Function(Quem As String, Senha As String, Ligado As Boolean) As Boolean
                            EU2.USER_NAME = Quem
                            EUPOSSO.EXECUTAR_PRIVILEGIOS()
                            RHPeloMenuTests.Modais(Sub() Ecra.selectorEdicao.Checked = Ligado,
                                                   Sub(Caixa)
                                                       Dim Texto As TextBox = Caixa.Controls.OfType(Of TextBox)().SingleOrDefault()
                                                       If Texto Is Nothing Then Exit Sub
                                                       Texto.Text = Senha
                                                       Caixa.AcceptButton.PerformClick()
                                                   End Sub)
                            Return Ecra.TabControl1.Enabled
                        End Function
            Assert.False(Ecra.TabControl1.Enabled)
            Assert.False(Ligar("admin", "EU", True))
            Assert.False(Ligar("admin", "admin", False))
            Assert.False(Ligar("caixa1", "1234", True))
            Assert.False(Ligar("caixa1", "1234", False))
            Assert.True(Ligar("admin", "admin", True))
        End Using
    End Sub

    Private Shared Function Consultar(ByVal St As String, ByVal Sql As String) As Object
        Using Base As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & St.Split("'"c)(3)), Comando As New Mono.Data.Sqlite.SqliteCommand(Sql, Base)
            Base.Open()
            Return Comando.ExecuteScalar()
        End Using
    End Function

End Class
