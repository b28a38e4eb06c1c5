' Checks PelvoBex's hotel, travel and programmer-menu code against a copy of the database. Each
' test seeds rows through Base, then checks what a business class returns or what a screen shows.
' Ler reads single values back with SQLite, so each check looks at the stored rows rather than
' trusting the class under test. Screen tests run inside NaSessao, which points the program's
' shared connection and preferences at the copy and sets the thread to pt-PT for one piece of
' work, then puts all three back.
Imports System.IO
Imports System.Windows.Forms
Imports Mono.Data.Sqlite
Imports Xunit

' The hotel, travel and hub screens of PelvoBex, through the business classes
' they call, on a copy of the jalnevan database the build makes.
Public Class PelvoBexHotelViagensTests

    ''' <summary>Runs the SQL on the copy; returns the first column of its first row, if any.</summary>
    Private Shared Function Ler(ByVal St As String, ByVal Sql As String) As Object
        ' The path is the fourth piece when the connection string is split on single quotes: for
        ' Provider='X';Data Source='C:\t\a.accdb' the pieces are "Provider=", "X", ";Data
        ' Source=", "C:\t\a.accdb" and "".
        Using Ligacao As New SqliteConnection("Data Source=" & St.Split("'"c)(3))
            Ligacao.Open()
            ' ExecuteScalar gives Nothing when the query yields no row, and SQLite counts come
            ' back as Long, which is why the counts are compared with 1L.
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
        ' Suite B belongs to the other stay (OCP000002), so this name is taken; Suite C, below,
        ' belongs to no stay and is free.
        Assert.True(Ocupacao.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Suite B", "OCP000001", "CQ1"))
        Assert.False(Ocupacao.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE("Suite C", "OCP000001", "CQ1"))

        ' Renames OCP000001 to Suite C and moves it to category CQ3, with 2 seats and the colour
        ' Azul; the read-back then sees all four values in the row.
        Assert.True(Ocupacao.ACTUALIZAR_AUTOCARRO("CQ3", "OCP000001", "Suite C", 2, "", "Azul", "", "Sem comentário"))
        Assert.Equal("Suite C|CQ3|2|Azul", Ler(St, "SELECT Designacao || '|' || CodigoCategoriaQuarto || '|' || NumeroDeAssentos || '|' || Cor FROM tb17OcupacoesDeQuarto WHERE CodigoOcupacaoQuarto = 'OCP000001'"))
        ' OCP999 matches no row, and the test expects False for it rather than an error.
        Assert.False(Ocupacao.ACTUALIZAR_AUTOCARRO("CQ3", "OCP999", "Suite D", 2, "", "", "", ""))

        Assert.True(Ocupacao.EXCLUIR_PARA_RECICLAGEM("OCP000002"))
        ' Only OCP000002 was sent to the recycle bin, so exactly one of the two seeded stays is
        ' marked Excluido = 1.
        Assert.Equal(1L, Ler(St, "SELECT COUNT(*) FROM tb17OcupacoesDeQuarto WHERE Excluido = 1"))
    End Sub

    ' F11CategoriaQuartos: a category picked in the grid and updated as it is keeps its goods costs.
    <Fact>
    Public Sub CategoriaActualizadaSemMudancasGuardaOsCustos()
        Dim St As String = Base("INSERT INTO tb04CategoriaQuartos (Numeracao, CodigoCategoriaQuarto, Designacao, NumeroCamas, PrecoHora, PrecoDia, Comentario, CustoMercadoriaHora, CustoMercadoriaDia) VALUES (1, 'Q01', 'Duplo', 2, 500, 3000, '', 100, 800);")
        NaSessao(St, Sub()
                         Using Janela As New PelvoBex.F11CategoriaQuartos
                             Janela.Show()
                             ' Selecting the row alone does not run the grid's click handling, so
                             ' the cell click is raised next.
                             Janela.DataGridView1.Rows(0).Selected = True
                             ' OnCellClick is protected on DataGridView, so it is reached by
                             ' reflection; column 1 of row 0 stands in for the user's click on the
                             ' seeded category, which loads it into the form.
                             GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Janela.DataGridView1, {New DataGridViewCellEventArgs(1, 0)})
                             ' The empty dictionary supplies no handler for any form that the
                             ' click may open.
                             HotelViagensPeloMenuTests.Conduzir(Sub() Janela.Button2.PerformClick(), New Dictionary(Of Type, Action(Of Form)))
                         End Using
                     End Sub)
        ' The seeded costs were 100 per hour and 800 per day; saving the category unchanged must
        ' leave both values as they were.
        Assert.Equal({100.0, 800.0}, {CDbl(Ler(St, "SELECT CustoMercadoriaHora FROM tb04CategoriaQuartos")), CDbl(Ler(St, "SELECT CustoMercadoriaDia FROM tb04CategoriaQuartos"))})
    End Sub

    ' FrmTelaDeVendaQuarto: choosing a room lists the services of that room's category.
    <Fact>
    Public Sub VendaDeQuartoListaOsServicosDaCategoriaDoQuarto()
        ' SQ1 and SQ2 belong to category CQ1, the category of Quarto 1; SQ3 belongs to CQ2 and
        ' must not be listed.
        Dim St As String = Base("INSERT INTO tb17Quartos (Numeracao, CodigoQuarto, CodigoCategoriaQuarto, Designacao) VALUES (1, 'QT1', 'CQ1', 'Quarto 1');" &
                                "INSERT INTO tb17ServicosDoQuarto (Numeracao, CodigoServicoDoQuarto, CodigoCategoriaQuarto, DesignacaoDoServico) VALUES (1, 'SQ1', 'CQ1', 'Noite'), (2, 'SQ2', 'CQ1', 'Dia'), (3, 'SQ3', 'CQ2', 'Suite');")
        NaSessao(St, Sub()
                         Using Tela As New PelvoBex.FrmTelaDeVendaQuarto
                             Tela.comboQuartos.Text = "Quarto 1"
                             ' The handler is private, and setting Text alone is not relied on to
                             ' raise it, so it is invoked directly with no sender.
                             GetType(PelvoBex.FrmTelaDeVendaQuarto).GetMethod("comboQuartos_SelectedIndexChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Tela, {Nothing, EventArgs.Empty})
                             Assert.Equal("CQ1", Tela.rodapeCodigoCategoriaQuarto.Text)
                             ' Only the two CQ1 services appear, in the order they were inserted.
                             Assert.Equal({"Noite", "Dia"}, Tela.comboServico.Items.Cast(Of String)())
                         End Using
                     End Sub)
    End Sub


    ''' <summary>Runs the screen work with the copy as the session's database and its programmer settings loaded.</summary>
    Private Shared Sub NaSessao(ByVal St As String, ByVal Trabalho As Action)
        ' The connection, preferences and culture are saved here so that the Finally block
        ' restores them, even when the work throws, and later tests still see the originals.
        Dim Antes = PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia
        Dim GostosAntes = PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
        Dim CulturaAntes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The program runs in the user's Portuguese culture (its constants hold dates as "31-12-2026").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-PT")
        PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = New Lanrobex.ApppConfig With {.String_de_Conexao = St}
        ' The Preferencias object is created without running its constructor, so only
        ' DE_PROGRAMADOR, set below, holds a value and its other fields keep their defaults.
        Dim Gostos = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(Lanrobex.Preferencias)), Lanrobex.Preferencias)
        ' The programmer settings are read from the copy itself, so the screens see the copy's
        ' flags.
        Gostos.DE_PROGRAMADOR = New Lanrobex.ConstantesSIGENATICAS(St).BUSCAR_VARIAVEIS_DO_PROGRAMADOR()
        PelvoBex.NAVEGANDO.NÓS_GOSTAMOS = Gostos
        Try
            Trabalho()
        Finally
            PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia = Antes
            PelvoBex.NAVEGANDO.NÓS_GOSTAMOS = GostosAntes
            Threading.Thread.CurrentThread.CurrentCulture = CulturaAntes
        End Try
    End Sub

    ' F06Manutencao: a bus's maintenance is added with its technician and listed with the next date.
    <Fact>
    Public Sub ManutencaoDoAutocarroEhAdicionadaEListada()
        ' The only employee seeded is the technician the added maintenance is expected to show.
        Dim St As String = Base("INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome) VALUES (1, 'FUN1', 'Carlos Mateus');")
        NaSessao(St, Sub()
                         Using Janela As New PelvoBex.F06Manutencao
                             Janela.rodapeCodigoExterno.Text = "AUT01"
                             Janela.Show()
                             ' A start of 1 March with a 30-day interval gives the next date of 31
                             ' March checked below.
                             Janela.textoData.Value = New Date(2026, 3, 1)
                             Janela.textoIntervalo.Value = 30
                             Janela.textoDescricao.Text = "Óleo"
                             Janela.botaoAdicionar.PerformClick()
                             Assert.Equal(1, Janela.tabela.Rows.Count)
                             Dim Linha = Janela.tabela.Rows(0)
                             Assert.Equal("Carlos Mateus|Preventiva|Óleo", Linha.Cells(Janela.colunaTecnico.Index).Value & "|" & Linha.Cells(Janela.colunaTipo.Index).Value & "|" & Linha.Cells(Janela.colunaDescricao.Index).Value)
                             Assert.Equal(New Date(2026, 3, 31), CDate(Linha.Cells(Janela.colunaProxima.Index).Value).Date)
                         End Using
                     End Sub)
        ' A different bus, AUT02, lists nothing, which shows that the listing is filtered by the
        ' bus code.
        Assert.Empty(New Lanrobex.Manutencao777(St).LISTAR_MANUTENCOES("AUT02"))
    End Sub

    ' The programmer menu's IPU repair: on a database without the categories table, the table and
    ' its default row are made and the services that name no category take it.
    <Fact>
    Public Sub ReparacaoDoIPUCriaATabelaEApontaOsServicos()
        ' Dropping the categories table makes the copy look like a database from before the IPU
        ' categories; SV1 names no category and SV2 already names IPU01.
        Dim St As String = Base("DROP TABLE tb011RetencoesNaFonte;" &
                                "INSERT INTO tb011Servicos (Numeracao, CodigoServico, Designacao, CodigoTipoRetencao) VALUES (1, 'SV1', 'Lavagem', ''), (2, 'SV2', 'Revisão', 'IPU01');")
        ' This update runs before the table exists and must still report success.
        Assert.True(PelvoBex.Urgentemente.ACTUALIZAR_CODIGO_CATEGORIA_IPU_TODOS(St))
        Assert.True(PelvoBex.Urgentemente.CRIAR_TABELA_CATEGORIAS_IPU(St))
        Assert.True(PelvoBex.Urgentemente.INSERIR_LINHAS_PADRAO_CATEGORIAS_IPU(St))
        ' A second insert still succeeds, and the count below stays at 1, so the default row is
        ' not duplicated.
        Assert.True(PelvoBex.Urgentemente.INSERIR_LINHAS_PADRAO_CATEGORIAS_IPU(St))
        Assert.Equal(1L, Ler(St, "SELECT COUNT(*) FROM tb011RetencoesNaFonte"))
        ' The default category, Padrao, carries an IPU rate of 0.
        Assert.Equal(0.0, Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(St, "Padrao").TaxaIPU)
        ' SV1's empty code became Padrao while SV2 kept IPU01: ordered by service code this gives
        ' "Padrao,IPU01".
        Assert.Equal("Padrao,IPU01", Ler(St, "SELECT group_concat(CodigoTipoRetencao) FROM (SELECT CodigoTipoRetencao FROM tb011Servicos WHERE CodigoServico IN ('SV1', 'SV2') ORDER BY CodigoServico)"))
    End Sub
    ' Fz02MenuAnoEconomico: the economic years are listed with the default one marked.
    <Fact>
    Public Sub AnosEconomicosSaoListados()
        ' 2027 is live and 2025 is excluded; the expected list also holds a 2026 row marked as the
        ' default, which this test does not insert and which therefore comes with the copy.
        Dim St As String = Base("INSERT INTO tb00AnoEconomico (AnoEconomico, Designacao, Padrao, Excluido) VALUES (2027, 'Ano 2027', 0, 0), (2025, 'Ano 2025', 0, 1);")
        NaSessao(St, Sub()
                         ' The panel is shown inside a plain Form, which hosts it the way a screen
                         ' would.
                         Using Janela As New Form, Painel As New PelvoBex.Fz02MenuAnoEconomico
                             Janela.Controls.Add(Painel)
                             Janela.Show()
                             ' 2025 is absent because it is excluded, and 2026 is listed before
                             ' 2027.
                             Assert.Equal({"2026|2026|True", "2027|Ano 2027|False"}, Painel.tabela.Rows.Cast(Of DataGridViewRow)().Select(Function(L) L.Cells(0).Value & "|" & L.Cells(1).Value & "|" & L.Cells(2).Value))
                         End Using
                     End Sub)
    End Sub
    ' Frm17DetalhesHospedeReserva: a reserved room's tile shows that room's reservations.
    <Fact>
    Public Sub ReservasDoQuartoSaoListadas()
        ' Both rooms have a pending reservation for the same client; only RS1 is on QT1, the room
        ' the tile is opened for.
        Dim St As String = Base("INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, Excluido) VALUES (91, 'CLX1', 'Ana Kiala', 0);" &
                                "INSERT INTO tb17Quartos (Numeracao, CodigoQuarto, CodigoCategoriaQuarto, Designacao) VALUES (1, 'QT1', 'CQ1', 'Quarto 1'), (2, 'QT2', 'CQ1', 'Quarto 2');" &
                                "INSERT INTO tb17ServicosDoQuarto (Numeracao, CodigoServicoDoQuarto, CodigoCategoriaQuarto, CodigoServico, DesignacaoDoServico) VALUES (1, 'SQ1', 'CQ1', 'SV1', 'Noite');" &
                                "INSERT INTO tb17Reservas (Numeracao, CodigoReserva, CodigoQuarto, CodigoServicoDoQuarto, CodigoCliente, DataRegisto, DataHoraRegisto, TempoEmHoras, DataHoraEntrada, DataHoraSaida, CodigoDocumentoAGT, EstadoDaReserva, ValorTotal, ValorAdiantado, Comentario, Excluido) VALUES " &
                                "(1, 'RS1', 'QT1', 'SQ1', 'CLX1', '2026-03-01', '2026-03-01 09:00:00', '24', '2026-03-05 12:00:00', '2026-03-06 12:00:00', '', 'P', 9000, 3000, '', 0)," &
                                "(2, 'RS2', 'QT2', 'SQ1', 'CLX1', '2026-03-01', '2026-03-01 09:00:00', '24', '2026-03-05 12:00:00', '2026-03-06 12:00:00', '', 'P', 9000, 0, '', 0);")
        NaSessao(St, Sub()
                         Using Janela As New PelvoBex.Frm17DetalhesHospedeReserva
                             Janela.rodapeCodigoQuarto.Text = "QT1"
                             Janela.Show()
                             ' Cell 6 holds the advance (3000 for RS1) and cell 7 holds the state,
                             ' where the stored 'P' is shown as Pendente; cells 3 to 5 are not
                             ' checked.
                             Assert.Equal({"RS1|Ana Kiala|Noite|3000|Pendente"}, Janela.tabela.Rows.Cast(Of DataGridViewRow)().Select(Function(L) L.Cells(0).Value & "|" & L.Cells(1).Value & "|" & L.Cells(2).Value & "|" & L.Cells(6).Value & "|" & L.Cells(7).Value))
                         End Using
                     End Sub)
    End Sub
End Class
