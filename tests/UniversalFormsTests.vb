' Tests for the setup data classes (product units, the three levels of product categories,
' withholding taxes, users, rights and the last-login date) and for some of the screens built on
' them, each test run against its own database copy from Base. The data-class tests call the
' shared methods with the connection string and assert on what comes back. The screen tests put
' the connection string in the screen's footer box before Show, fill its controls through
' DefinicoesPeloMenuTests.Controlo and press save through SplitFormsTests.ClicarEFecharAviso. They
' then read the result back through the same data classes.
Imports System.IO
Imports Mono.Data.Sqlite
Imports System.Windows.Forms
Imports Torvalor.UniversalForms
Imports Xunit

' 003's setup screens, login and rights, through their data classes against a copy of the
' jalnevan database the build makes (Databases.targets).
Public Class UniversalFormsTests

    ''' <summary>A fresh copy of the built jalnevan database with the rows of the SQL added; returns its connection string.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        ' The CREATE runs ahead of the test's own SQL, so a test may insert into
        ' tb011RetencoesNaFonte by position; VALUES (7, 'IPU07', 'Antiga', 3, 0, 0, '', '') sets
        ' Numeracao 7, TaxaIPU 3, Activo 0 and Padrao 0. IF NOT EXISTS leaves a table the copy
        ' already has as it is.
        Return BancoDeTeste.Base("CREATE TABLE IF NOT EXISTS tb011RetencoesNaFonte (Numeracao INTEGER, CodigoCategoriaIpu TEXT COLLATE NOCASE, Designacao TEXT COLLATE NOCASE, TaxaIPU DOUBLE, Activo BOOLEAN, Padrao BOOLEAN, CodigoTipoRetencaoAGT TEXT, DescricaoRetencaoAGT TEXT);" & Sql)
    End Function

    <Fact>
    Public Sub UnidadesAdicionamActualizamEListamPorNome()
        Dim St As String = Base("")
        ' Arguments are designation, comment and abbreviation; ACTUALIZAR below shows the last one
        ' read back as Abreviatura.
        Assert.True(UnidadeProduto.ADICIONAR(St, "Quilograma", "Sem comentário", "kg"))
        Assert.True(UnidadeProduto.ADICIONAR(St, "Caixa", "Sem comentário", "cx"))

        Dim Codigo As String = UnidadeProduto.BUSCAR_CODIGO_DE_UMA_UNIDADE(St, "Caixa")
        ' The code is looked up by name first because ACTUALIZAR works by code; an unknown code
        ' gives False rather than an error.
        Assert.True(UnidadeProduto.ACTUALIZAR(St, Codigo, "Caixa de 12", "Sem comentário", "cx12"))
        Assert.False(UnidadeProduto.ACTUALIZAR(St, "NaoExiste", "X", "", ""))

        ' Beside the unit the build ships.
        Assert.Equal({"Caixa de 12", "Quilograma", "Unidade"}, UnidadeProduto.Listar_Todas_Categorias(St).Select(Function(U) U.Designacao))
        Assert.Equal("cx12", UnidadeProduto.BUSCAR_UMA_UNIDADE(St, Codigo).Abreviatura)
        ' The approximate search matches part of the name: of Caixa de 12, Quilograma and Unidade,
        ' only Quilograma holds "grama".
        Assert.Equal("Quilograma", UnidadeProduto.Listar_Todas_Categorias_Por_Nome_Aproximado(St, "grama").Single().Designacao)
    End Sub

    <Fact>
    Public Sub UnidadeContaOsSeusProdutosEExcluidaSaiDasListas()
        ' The build's unit UNI01, renamed.
        Dim St As String = Base("UPDATE tb03UnidadeProdutos SET Designacao = 'Litro', Abreviatura = 'l' WHERE CodigoUnidadeProduto = 'UNI01';" &
                                "INSERT INTO tb03Produtos (CodigoProduto, CodigoUnidadeProduto, Excluido) VALUES ('P1', 'UNI01', 0), ('P2', 'UNI01', 0), ('P3', 'UNI01', 1);")
        ' P1 and P2 count; P3 carries Excluido = 1 and is left out, so 2 and not 3.
        Assert.Equal(2, UnidadeProduto.QUANTOS_PRODUTOS_TEM_ESTA_UNIDADE_A_GROSSO(St, "UNI01"))

        Assert.True(UnidadeProduto.EXCLUIR(St, "UNI01"))
        ' UNI01 was the copy's only unit, so once it is excluded the list is empty.
        Assert.Empty(UnidadeProduto.Listar_Todas_Categorias(St))
        ' An excluded unit is no longer found by name, and the lookup gives an empty string rather
        ' than Nothing.
        Assert.Equal("", UnidadeProduto.BUSCAR_CODIGO_DE_UMA_UNIDADE(St, "Litro"))
        ' The next unit takes the next number even after an exclusion.
        Assert.True(UnidadeProduto.ADICIONAR(St, "Metro", "", "m"))
        Assert.Equal("UNI02", UnidadeProduto.BUSCAR_CODIGO_DE_UMA_UNIDADE(St, "Metro"))
    End Sub

    <Fact>
    Public Sub CategoriasNosTresNiveisGuardamOPaiEAValidade()
        Dim St As String = Base("")
        Dim Super As New ProdutoSuperCategoria22(St)
        ' ADICIONAR1 returns the new code, and its last argument is the expiry flag that
        ' ESTE_TIPO_DE_PRODUTO_EXPIRA reads back.
        Dim CodigoSuper As String = Super.ADICIONAR1("Alimentos", "Sem Comentário", True)
        Assert.Equal(CodigoSuper, Super.BUSCAR_CODIGO_DE_CATEGORIA("Alimentos"))
        Assert.True(Super.ESTE_TIPO_DE_PRODUTO_EXPIRA("Alimentos"))

        Dim Categoria As New CategoriaProdutos22(St)
        ' The level-2 category takes its parent's code as the last argument. Busca_uma_Categoria
        ' turns that code into the parent's name, and keeps the category's own False rather than
        ' the parent's True.
        Dim CodigoCategoria As String = Categoria.ADICIONAR1("Lacticínios", "Sem Comentário", False, CodigoSuper)
        Dim Lida As CategoriaProdutos22 = Categoria.Busca_uma_Categoria(CodigoCategoria)
        Assert.Equal("Alimentos", Lida.Nome_Super_Categoria)
        Assert.False(Lida.Expira)
        ' Passing "0" as the parent leaves the category with no parent, so its parent name reads
        ' back empty.
        Assert.True(Categoria.ACTUALIZAR(CodigoCategoria, "Lacticínios", "Sem comentário", True, "0"))
        Assert.True(Categoria.Busca_uma_Categoria(CodigoCategoria).Expira)
        Assert.Equal("", Categoria.Busca_uma_Categoria(CodigoCategoria).Nome_Super_Categoria)

        Dim Micro As New ProdutoMicroCategoria22(St)
        Dim CodigoMicro As String = Micro.ADICIONAR("Iogurtes", "Sem Comentário", True, "0")
        Assert.True(Micro.ACTUALIZAR(CodigoMicro, "Iogurtes gregos", "Sem comentário", False, "0"))
        ' Geral comes with the copy; the old name Iogurtes is gone, so the update renamed the row
        ' instead of adding one.
        Assert.Equal({"Geral", "Iogurtes gregos"}, Micro.LISTAR_NOME_DE_CATEGORIA())
        Assert.Equal(CodigoMicro, Micro.Busca_uma_Categoria_Por_Nome1("Iogurtes gregos").Codigo_micro_Categoria)
    End Sub

    <Fact>
    Public Sub NomeRepetidoSoContaNoutraCategoria()
        Dim St As String = Base("")
        Dim Micro As New ProdutoMicroCategoria22(St)
        Dim Codigo As String = Micro.ADICIONAR("Bebidas", "", False, "0")
        ' While adding (code "Novo") the name is taken; editing the same category it is not.
        Assert.True(Micro.JÁ_EXISTE_UMA_MICRO_CATEGORIA_COM_ESTE_NOME("Novo", "BEBIDAS"))
        Assert.False(Micro.JÁ_EXISTE_UMA_MICRO_CATEGORIA_COM_ESTE_NOME(Codigo, "Bebidas"))
        Dim Categoria As New CategoriaProdutos22(St)
        ' The level-2 check does not see the micro category, so the same name counts only within
        ' its own level.
        Assert.False(Categoria.JA_EXISTE_CATEGORIA_COM_ESTE_NOME("Novo", "Bebidas"))
    End Sub

    <Fact>
    Public Sub RetencaoNaFonteAdicionaActualizaEListaAsActivas()
        ' Beside the three the build ships (Imposto Industrial, Imposto Predial, Aplicação de Capitais).
        Dim St As String = Base("INSERT INTO tb011RetencoesNaFonte VALUES (7, 'IPU07', 'Antiga', 3, 0, 0, '', '');")
        ' The new code follows the highest number present: the row inserted as 7 (IPU07) makes
        ' this one IPU08.
        Dim Codigo As String = RetencaoNaFonte.ADICIONAR(St, "Serviços", 6.5)
        Assert.Equal("IPU08", Codigo)
        Assert.True(RetencaoNaFonte.ACTUALIZAR(St, Codigo, "Serviços técnicos", 10))

        Dim Todas = RetencaoNaFonte.LISTAR_TODAS(St)
        ' The filter keeps only the two rows of this test, in list order: the inserted Antiga,
        ' then the new one.
        Assert.Equal({"Antiga", "Serviços técnicos"}, Todas.Where(Function(R) R.Designacao.StartsWith("Antiga") Or R.Designacao.StartsWith("Serviços")).Select(Function(R) R.Designacao))
        ' The added row comes back active, while Antiga was inserted with Activo 0.
        Assert.True(Todas.Last().Activo)
        ' With True only active rows are named, so the inactive Antiga is left out.
        Assert.DoesNotContain("Antiga", RetencaoNaFonte.LISTAR_NOMES_TODAS_RETENCOES(St, True))
        Assert.Contains("Serviços técnicos", RetencaoNaFonte.LISTAR_NOMES_TODAS_RETENCOES(St, True))
        Assert.Equal(10.0, RetencaoNaFonte.BUSCAR_TAXA_DE_UM_IPU_POR_NOME(St, "Serviços técnicos"))
        Assert.Equal(Codigo, RetencaoNaFonte.BUSCAR_CODIGO_POR_NOMO(St, "Serviços técnicos"))
        ' An unknown code still yields an object, whose TaxaIPU is 0.
        Assert.Equal(0.0, RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(St, "NaoExiste").TaxaIPU)
    End Sub

    <Fact>
    Public Sub RetencaoGuardaATaxaComDecimaisPeloEcra()
        Dim St As String = Base("")
        Using Ecra As New FrmMenuRetencao
            Ecra.rodapeStringDeConexao.Text = St
            Ecra.Show()
            DefinicoesPeloMenuTests.Controlo(Of Button)(Ecra, "botaoNovo").PerformClick()
            DefinicoesPeloMenuTests.Controlo(Of TextBox)(Ecra, "textoDesignacao").Text = "Serviços"
            ' ToString uses the thread's culture, so the screen is given 6.5 with the same decimal
            ' separator it would parse from a user.
            DefinicoesPeloMenuTests.Controlo(Of TextBox)(Ecra, "textoTaxa").Text = (6.5).ToString()
            SplitFormsTests.ClicarEFecharAviso(DefinicoesPeloMenuTests.Controlo(Of Button)(Ecra, "botaoGravar"))
        End Using
        Assert.Equal(6.5, RetencaoNaFonte.BUSCAR_TAXA_DE_UM_IPU_POR_NOME(St, "Serviços"))
    End Sub

    <Fact>
    Public Sub UnidadeEditadaDepoisDeAdicionarEhActualizadaPeloEcra()
        Dim St As String = Base("")
        Assert.True(UnidadeProduto.ADICIONAR(St, "Caixa", "Sem comentário", "cx"))
        Using Menata As New MenataJuntoAoAnfitriao, Ecra As New F03UnidadeProduto
            Ecra.rodapeStringDeConexao.Text = St
            Ecra.Show()
            ' The form is put into adding first; picking a row's edit icon afterwards must still
            ' lead to an update.
            DefinicoesPeloMenuTests.Controlo(Of Button)(Ecra, "botaoAdd").PerformClick()
            ' Then the edit icon (column 4) of Caixa.
            Dim Tabela As DataGridView = DefinicoesPeloMenuTests.Controlo(Of DataGridView)(Ecra, "Tabela")
            Tabela.CurrentCell = Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(Linha) CStr(Linha.Cells(2).Value) = "Caixa").Cells(4)
            ' OnCellClick is protected, so it is called through reflection to raise CellClick as a
            ' mouse click on column 4 would.
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Tabela, {New DataGridViewCellEventArgs(4, Tabela.CurrentCell.RowIndex)})
            Dim Nome As TextBox = DefinicoesPeloMenuTests.Controlo(Of TextBox)(Ecra, "textoDesignacao")
            Assert.Equal("Caixa", Nome.Text)
            Nome.Text = "Caixa de 12"
            SplitFormsTests.ClicarEFecharAviso(DefinicoesPeloMenuTests.Controlo(Of Button)(Ecra, "BunifuThinButton21"))
        End Using
        ' Only the renamed row and the copy's Unidade remain, so the save after botaoAdd updated
        ' Caixa instead of adding another unit.
        Assert.Equal({"Caixa de 12", "Unidade"}, UnidadeProduto.Listar_Todas_Categorias(St).Select(Function(U) U.Designacao))
    End Sub

    <Fact>
    Public Sub CategoriaAbertaGuardaASuaValidadeENaoADoPai()
        Dim St As String = Base("")
        Dim CodigoSuper As String = New ProdutoSuperCategoria22(St).ADICIONAR1("Alimentos", "Sem Comentário", True)
        Dim Categoria As New CategoriaProdutos22(St)
        Dim Codigo As String = Categoria.ADICIONAR1("Lacticínios", "Sem Comentário", False, CodigoSuper)
        Using Ecra As New F02MicroCategoriaN3
            Ecra.rodapeStringDeConexao.Text = St
            ' A filled code makes the screen open that level-2 category for editing.
            Ecra.rodapeCodigoMicroCategoria.Text = Codigo
            Ecra.Show()
            Assert.Equal("Alimentos", DefinicoesPeloMenuTests.Controlo(Of ComboBox)(Ecra, "comboSuperCategoria").Text)
            ' The category's own False is shown even though its parent Alimentos expires.
            Assert.False(DefinicoesPeloMenuTests.Controlo(Of CheckBox)(Ecra, "selectorEspiracao").Checked)
            SplitFormsTests.ClicarEFecharAviso(DefinicoesPeloMenuTests.Controlo(Of Button)(Ecra, "BunifuThinButton21"))
        End Using
        ' Saving the screen unchanged keeps False, so the parent's flag was not written over it.
        Assert.False(Categoria.Busca_uma_Categoria(Codigo).Expira)
    End Sub

    ''' <summary>
    ''' Two user types and one user, rui, of type T2 (Caixa) with password r123; the admin user is
    ''' already in the copy.
    ''' </summary>
    Private Const Utilizadores As String =
        "INSERT INTO Tb00TiposDeUtilizadores (Numeracao, CodigoTipoUtilizador, Designacao, Excluido) VALUES (1, 'T1', 'Administrador', 0), (2, 'T2', 'Caixa', 0);" &
        "INSERT INTO Tb00Utilizadores (CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto, Genero, TelefoneDoUsuario) VALUES ('T2', 'rui', 'r123', 'Rui Caixa', 'M', '923000000');"

    <Fact>
    Public Sub LoginPedeUtilizadorESenhaCertos()
        Dim St As String = Base(Utilizadores)
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(St, "admin", "admin"))
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(St, "rui", "r123"))
        ' Both name and password must match: the right user with another password fails, and so
        ' does an unknown name.
        Assert.False(Utilizador.ESTE_USUARIO_EXISTE(St, "rui", "admin"))
        Assert.False(Utilizador.ESTE_USUARIO_EXISTE(St, "ninguem", "r123"))

        ' The built database holds the installer's admin, whose phone says he has not given his own data yet.
        Assert.False(Utilizador.O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(St))
        ' The check runs on a second copy with the admin's phone changed, and comes out True
        ' there; St keeps its original row.
        Assert.True(Utilizador.O_ADMIN_JA_ACTUALIZOU_SEUS_DADOS_INICIAIS(Base(Utilizadores & "UPDATE Tb00Utilizadores SET TelefoneDoUsuario = '912345678' WHERE NomeDeUsuario = 'admin';")))

        Dim Rui As Utilizador = Utilizador.BUSCAR_UM_UTILIZADOR(St, "rui")
        ' The user's type code T2 is resolved to the type's designation.
        Assert.Equal("Caixa", Rui.NomeCategoria)
        Assert.Equal("Rui Caixa", Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(St, "rui"))
        Assert.Equal("rui", Utilizador.BUSCAR_USERNAME_NOME_POR_COMPLETO(St, "Rui Caixa"))
    End Sub

    <Fact>
    Public Sub DireitoVemDoTipoDoUtilizadorEnquantoNaoExcluido()
        Dim St As String = Base(Utilizadores &
            "INSERT INTO Tb00DireitosDaCategoria (Numeracao, CodigoTipoUtilizador, CodigoDireito, Excluido) VALUES (1, 'T2', 'VD00', 0), (2, 'T2', 'GR03', 1), (3, 'T1', 'RH01', 0);")
        Assert.True(DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(St, "rui", "VD00"))
        Assert.False(DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(St, "rui", "GR03"))
        ' rui is of type T2, so T1's RH01 is denied, as is the excluded GR03.
        Assert.False(DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(St, "rui", "RH01"))
    End Sub

    <Fact>
    Public Sub DataRecuadaDepoisDoUltimoLoginERecusada()
        Dim St As String = Base("")
        Assert.True(ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(St))
        Assert.True(ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(St))
        ' Recording the login twice in a row succeeds both times, and the check right after it
        ' still passes.
        Assert.True(ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(St))
        Assert.True(ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(St))

        Dim Futuro As String = Base("INSERT INTO tbConfVariveisDatas (Grupo, Nome, Valor) VALUES ('Seguranca', 'DataDoUltimoLogin', '2999-01-01 00:00:00');")
        ' A stored last login far in the future is later than the clock, so the check reports the
        ' date as turned back.
        Assert.False(ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(Futuro))
    End Sub

    ' Both category screens (levels 2 and 3) opened with an empty code, which their load takes for a
    ' new category, add the category when saved.
    <Fact>
    Public Sub CategoriaComCodigoVazioEhAdicionada()
        Dim St As String = Base("")
        Using Menata As New MenataJuntoAoAnfitriao, N2 As New F02MicroCategoriaProdutoSoN2, N3 As New F02MicroCategoriaN3
            N2.rodapeCodigoMicroCategoria.Text = ""
            N2.rodapeStringDeConexao.Text = St
            N3.rodapeCodigoMicroCategoria.Text = ""
            N3.rodapeStringDeConexao.Text = St
            ' Both tuples are typed as Form, so one loop can show, fill and save either screen.
            For Each Par In {Tuple.Create(Of Form, String)(N2, "Bebidas"), Tuple.Create(Of Form, String)(N3, "Sumos")}
                Par.Item1.Show()
                DefinicoesPeloMenuTests.Controlo(Of TextBox)(Par.Item1, "textoDesignacao").Text = Par.Item2
                SplitFormsTests.ClicarEFecharAviso(DefinicoesPeloMenuTests.Controlo(Of Button)(Par.Item1, "BunifuThinButton21"))
            Next
        End Using
        Dim Categoria As New CategoriaProdutos22(St)
        Assert.True(Categoria.JA_EXISTE_CATEGORIA_COM_ESTE_NOME("Novo", "Bebidas"))
        ' Sumos, saved from the level-3 screen, is also found through CategoriaProdutos22, the
        ' class whose rows that screen edits in the test above.
        Assert.True(Categoria.JA_EXISTE_CATEGORIA_COM_ESTE_NOME("Novo", "Sumos"))
    End Sub

End Class
