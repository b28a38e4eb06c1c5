' Tests the attendance book against its forms and data classes: sign-in codes, password changes
' from the main menu, monthly summaries, closing breaks, signing entry and exit, and the startup
' database check. Each test calls Base first. Base copies the built database to a unique temporary
' file, seeds employee F1 with signature code 1234 plus any extra SQL, and stores the connection
' string in dalbenia, where the forms and classes under test read it. Because dalbenia is shared
' by the whole run, the collection turns off parallel runs. Form-driven tests start a 200 ms
' WinForms timer whose Tick handler fills in, confirms or closes dialogs as they appear; those
' dialogs would otherwise keep the click that opened them from returning.
Imports System.IO
Imports LivroDePontosJalnevanEP
Imports Mono.Data.Sqlite
Imports Xunit

' The time clock (004) against a copy of the jalnevan database the build makes; its classes read
' the connection from dalbenia, as the sign-in leaves it.
<CollectionDefinition("Livro de pontos", DisableParallelization:=True)>
Public Class ColeccaoDoLivroDePontos
End Class

' dalbenia is one for the whole run, so these tests run apart from the others.
<Collection("Livro de pontos")>
Public Class LivroDePontosTests

    ''' <summary>A fresh copy of the built jalnevan.accdb with the rows of the SQL, set as the clock's connection.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        ' A GUID name without hyphens gives each test its own file, so no test sees rows another
        ' test wrote.
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        ' File.Copy does not overwrite by default, so the copy fails if the template is missing
        ' from the output folder's Dados\Bancos or if the random name already exists.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Caminho)
        ' The file is opened as SQLite despite its .accdb extension.
        Using Conexao As New SqliteConnection("Data Source=" & Caminho)
            Conexao.Open()
            ' The F1 row is prepended and Sql follows its semicolon, so Sql may hold several
            ' statements, all run by the one command; an empty Sql seeds only F1.
            Call New SqliteCommand("INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome, CodigoDeAssinatura, Excluido) VALUES (1, 'F1', 'Ana', '1234', 0);" & Sql, Conexao).ExecuteNonQuery()
        End Using
        ' The path sits between single quotes, so splitting the string on the apostrophe gives the
        ' path as piece 3; PastaDoServidor and the direct readers rely on that.
        dalbenia.String_de_Conexao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'"
        ' Returning the same string lets tests build their own Lanrobex objects on the file that
        ' the forms use.
        Return dalbenia.String_de_Conexao
    End Function

    <Fact>
    Public Sub OCodigoDeAssinaturaDesconhecidoNaoEntra()
        ' Base("") leaves F1, with code 1234, as the only seeded employee.
        Dim Funcionario As New Lanrobex.Funcionario(Base(""))
        Assert.True(Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA("1234"))
        Assert.False(Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA("9999"))
    End Sub

    <Fact>
    Public Sub TrocarOCodigoDeAssinatura()
        Dim Funcionario As New Lanrobex.Funcionario(Base(""))
        ' The change is keyed by employee code, so afterwards 5678 matches and the old 1234 no
        ' longer does.
        Assert.True(Funcionario.ACTUALIZAR_CODIGO_DE_ASSINATURA("F1", "5678"))
        Assert.True(Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA("5678"))
        Assert.False(Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA("1234"))
        ' An unknown employee changes nothing.
        Assert.False(Funcionario.ACTUALIZAR_CODIGO_DE_ASSINATURA("F9", "0000"))
    End Sub

    <Fact>
    Public Sub TrocarASenhaDuasVezesPeloMenu()
        ' Today's P1 row for F1, with entry not yet signed, gives the entry button a row to sign;
        ' date('now') produces the same 'yyyy-MM-dd 00:00:00' text shape as the other rows.
        Dim Ligacao As String = Base("INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto, Username, HoraEntrada, MinutoEntrada, UsernameDoAssinante, AssinouNaEntrada, AssinouNaSaida) VALUES ('P1', 'F1', 'Presente', date('now') || ' 00:00:00', 'ana', 0, 0, '1234', 0, 0);")
        ' Each opening of the password form is filled with the current and the new password, and confirmed.
        Dim Pares As New Queue(Of String())({New String() {"1234", "5678"}, New String() {"5678", "9012"}})
        ' Collects the current-password footer of each password form, read before the test types
        ' anything.
        Dim Rodapes As New List(Of String)
        Using Menu As New FrmMENUPRINCIPAL, Relogio As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         ' A snapshot of the open forms gives the loop and the
                                         ' message-box check one consistent set, even while closes
                                         ' are pending.
                                         Dim Abertas As List(Of Windows.Forms.Form) = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToList()
                                         For Each Janela As Windows.Forms.Form In Abertas
                                             ' Message boxes are matched by type name. The close
                                             ' is posted with BeginInvoke, so it runs after this
                                             ' Tick returns.
                                             If Janela.GetType().Name = "MessageBoxForm" Then
                                                 Janela.BeginInvoke(New Action(AddressOf Janela.Close))
                                             ElseIf TypeOf Janela Is F01AlterarSenha AndAlso Not Abertas.Any(Function(F) F.GetType().Name = "MessageBoxForm") Then
                                                 Dim Troca As F01AlterarSenha = DirectCast(Janela, F01AlterarSenha)
                                                 ' Tag tracks each form's progress. Nothing means
                                                 ' untouched, the pair means filled and waiting for
                                                 ' the click, and "Confirmada" means the click has
                                                 ' returned. This stops later ticks from dequeuing a
                                                 ' second pair for the same form.
                                                 If Troca.Tag Is Nothing Then
                                                     ' Pairs come out in order, 1234→5678 and then
                                                     ' 5678→9012. A third opening would make Dequeue
                                                     ' throw on the empty queue.
                                                     Dim Par As String() = Pares.Dequeue()
                                                     Troca.Tag = Par
                                                     Rodapes.Add(Troca.rodapeSenhaActual.Text)
                                                     Troca.textoSenhaActual.Text = Par(0)
                                                     Troca.textoSenhaNova.Text = Par(1)
                                                     ' The confirmation repeats the new password, so the
                                                     ' form's match check passes.
                                                     Troca.textoSenhaConfirmacao.Text = Par(1)
                                                     ' The click is posted so it runs outside the Tick.
                                                     ' Tag changes only after PerformClick returns, so
                                                     ' while a message box raised by the click is open,
                                                     ' the form stays filled but is not closed.
                                                     Troca.BeginInvoke(New Action(Sub()
                                                                                      Troca.botaoConfirmarSo.PerformClick()
                                                                                      Troca.Tag = "Confirmada"
                                                                                  End Sub))
                                                 ElseIf "Confirmada".Equals(Troca.Tag) Then
                                                     ' A refused change leaves the form open.
                                                     Troca.BeginInvoke(New Action(AddressOf Troca.Close))
                                                 End If
                                             End If
                                         Next
                                     End Sub
            ' The timer starts before any click, so its ticks run inside the modal loops that the
            ' menu clicks open.
            Relogio.Start()
            ' The footers are set before Show, so loading and the later clicks see the seeded
            ' signature code and the P1 page row.
            Menu.rodapeCodigoAssinatura.Text = "1234"
            Menu.rodapeCodigoPagina.Text = "P1"
            Menu.Show()
            ' Each click opens one password form. The timer handles it, and the click returns once
            ' the form is closed.
            Menu.TrocarMinhaSenhaToolStripMenuItem.PerformClick()
            Menu.TrocarMinhaSenhaToolStripMenuItem.PerformClick()
            ' Signing the entry afterwards still finds the employee under the new password.
            Menu.botaoEntrada.PerformClick()
            ' The greeting is built from the seeded name, so a match shows the entry click found
            ' row F1 after both changes.
            Assert.Equal({"F1", "Olá, Sr. Ana"}, {Menu.rodapeCodigoFuncionario.Text, Menu.textoNomeCompleto.Text})
        End Using
        ' An empty queue shows the password form was filled exactly twice; a missed opening would
        ' leave a pair behind.
        Assert.Empty(Pares)
        ' The second change asks for the password the first one set.
        Dim Funcionario As New Lanrobex.Funcionario(Ligacao)
        ' 9012 is stored only if the second change accepted 5678, the password the first change
        ' set.
        Assert.True(Funcionario.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA("9012"))
        ' The form's footer never shows the password.
        Assert.DoesNotContain("1234", Rodapes)
    End Sub

    <Fact>
    Public Sub OResumoMensalSomaExtrasEDescontosDoMes()
        ' One column list is shared by the three value tuples that follow, in this order.
        Const Colunas As String = "INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto, Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida, AssinouNaEntrada, AssinouNaSaida, MinutosTrabalhados, MinutosDeTrabalhoPadrao, MinutosDePreTarazo, MinutosDePosAtrazo, MinutosDeAtrazoTotal, MinutosIntervaloTotal, MinutosintervaloDescontavel, MinutosIntervaloNaoDescontavel, MinutosExtraAutomatico, MinutosExtramanual) VALUES "
        ' There are two March rows and one April row, so the report must filter by month and year.
        ' The first row's 8:05 entry and 17:40 exit feed the formatted times checked below.
        Base(Colunas & "('P1', 'F1', 'Presente', '2026-03-02 00:00:00', 'ana', 0, '', 8, 5, 17, 40, 1, 1, 575, 480, 5, 0, 5, 60, 10, 50, 40, 30)," &
             "('P2', 'F1', 'Faltoso', '2026-03-03 00:00:00', 'ana', 0, '', 0, 0, 0, 0, 0, 0, 0, 480, 0, 0, 0, 0, 0, 0, 0, 0)," &
             "('P3', 'F1', 'Presente', '2026-04-01 00:00:00', 'ana', 0, '', 8, 0, 16, 0, 1, 1, 480, 480, 0, 0, 0, 0, 0, 0, 0, 0);")

        ' CRIAR takes employee code, month and year; the April row falls outside, leaving 2.
        Dim Mes As List(Of PaginaDoLivroRELATORIO02) = PaginaDoLivroRELATORIO02.CRIAR("F1", 3, 2026)
        Assert.Equal(2, Mes.Count)
        Dim Dia As PaginaDoLivroRELATORIO02 = Mes(0)
        ' NumeroOrdem is the row's position padded to two digits (this row is 2 March, yet shows
        ' 01). Hours become 08H05, a Presente row is Green, and a Faltoso row is Red.
        Assert.Equal({"01", "08H05", "17H40", "Green"}, {Dia.NumeroOrdem, Dia.HoraDeEntrada, Dia.HoraDeSaida, Dia.CorDaAssinatura})
        ' Extra time is the automatic and the manual extra; the discount is the lateness and the deductible breaks.
        Assert.Equal({575, 70, 15}, {Dia.TempoTrabalhado, Dia.TempoHoraExtra, Dia.TempoDeDesconto})
        ' From the first row, 40 automatic plus 30 manual extra minutes give 70, and 5 late
        ' minutes plus 10 deductible break minutes give 15. The worked 575 comes through as
        ' stored, and the text form appends " Min".
        Assert.Equal("70 Min", Dia.TempoHoraExtraTexto)
        Assert.Equal("Red", Mes(1).CorDaAssinatura)

        ' The simple summary: an unjustified absence shows no times.
        Dim Resumo As List(Of PaginaDoLivroRELATORIO01) = PaginaDoLivroRELATORIO01.CRIAR("F1", 3, 2026)
        ' The absence has FaltaJustificada 0, so Justificada reads Não, and its entry shows the
        ' placeholder instead of a time.
        Assert.Equal({"08H05", "Não", "--: --"}, {Resumo(0).HoraDeEntrada, Resumo(1).Justificada, Resumo(1).HoraDeEntrada})
    End Sub

    <Fact>
    Public Sub OResumoMensalNaoCaiComUmAnoQueNaoEhNumero()
        ' Only the connection is needed here; the form reads it from dalbenia.
        Base("")
        Using Ecra As New FrmRelatorio
            Ecra.rodapeCodigoFuncionario.Text = "F1"
            Ecra.Show()
            ' A letter O typed for the zero, then a month chosen.
            Ecra.comboAnoEconomico.Text = "2O26"
            ' Record.Exception returns Nothing when the delegate throws nothing, so this checks
            ' that choosing a month with "2O26" as the year raises no exception.
            Assert.Null(Record.Exception(Sub() Ecra.comboMes.SelectedIndex = 2))
        End Using
    End Sub

    <Fact>
    Public Sub FecharOIntervaloAbertoPeloEcra()
        ' The category row fills every column by position, so it follows the table's column order.
        Dim Ligacao As String = Base("INSERT INTO tb02CategoriasDeIntervalo VALUES (1, 'CINT01', 'Almoço', 10, 30, 1, 0, 0);")
        Dim Intervalos As New Lanrobex.IntervalosDoFuncionario(Ligacao)
        Dim Aberto As Boolean
        ' The returned break code is what the close form is pointed at below. Opening it at Now
        ' makes it an open break for today.
        Dim Codigo As String = Intervalos.ADICIONAR_INTERVALO("CINT01", "F1", "Almoço", "", "P1", Now, False, Aberto)
        Assert.True(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Now.Date))

        Using Ecra As New FrmIntervaloFecho
            ' The code is set before Show so the form's load can find the break and its employee.
            Ecra.rodapeCodigoIntervalo.Text = Codigo
            Ecra.Show()
            ' The name shows the load resolved F1 from the break's code.
            Assert.Equal("Ana", Ecra.textoNomeFuncionario.Text)
            Ecra.botaoEntrar.PerformClick()
        End Using
        ' The same object queries again, so the result reflects the confirm click's write.
        Assert.False(Intervalos.EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA("F1", Now.Date))
    End Sub

    <Fact>
    Public Sub OMenuDeixaDeMostrarAbertoOIntervaloFechadoAoEntrar()
        ' Today's row, with entry signed at 8:00, plus the open break added next, gives the menu
        ' an open break to find when it loads.
        Dim Ligacao As String = Base("INSERT INTO tb02CategoriasDeIntervalo VALUES (1, 'CINT01', 'Almoço', 10, 30, 1, 0, 0);" &
            "INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto, Username, HoraEntrada, MinutoEntrada, UsernameDoAssinante, AssinouNaEntrada, AssinouNaSaida) VALUES ('P1', 'F1', 'Presente', date('now') || ' 00:00:00', 'ana', 8, 0, '1234', 1, 0);")
        Dim Aberto As Boolean
        ' The returned code is discarded; only the open row matters.
        Call New Lanrobex.IntervalosDoFuncionario(Ligacao).ADICIONAR_INTERVALO("CINT01", "F1", "Almoço", "", "P1", Now, False, Aberto)
        ' The menu opens the close dialog during its Load; the employee confirms it there.
        Using Menu As New FrmMENUPRINCIPAL, Relogio As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         ' Every close form open at the tick is confirmed. ToList
                                         ' snapshots them first, because the clicks close them.
                                         For Each Fecho As FrmIntervaloFecho In Windows.Forms.Application.OpenForms.OfType(Of FrmIntervaloFecho)().ToList()
                                             Fecho.botaoEntrar.PerformClick()
                                         Next
                                     End Sub
            Relogio.Start()
            Menu.rodapeCodigoAssinatura.Text = "1234"
            Menu.rodapeCodigoPagina.Text = "P1"
            ' The checks below rely on the close dialog having been confirmed inside Load, before
            ' the menu sets its break footer and item text.
            Menu.Show()
            ' The footer holds the flag as text, so "False" means the menu saw the break as
            ' closed. The item then offers to take a break.
            Assert.Equal("False", Menu.rodapeExisteIntervaloAberto.Text)
            Assert.Equal("Tirar intervalo", Menu.subItemIntervalo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AssinarEntradaESaidaEODiarioDoDia()
        ' Removing F1 leaves the new employee as the only one. The category C1, function FN1 and
        ' bank B1 are the codes ADICIONAR is given.
        Dim Ligacao As String = Base("DELETE FROM tb02Funcionarios;" &
            "INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1000, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);" &
            "INSERT INTO tb02FuncoesParaFuncionario VALUES (1, 'FN1', 'Operador', 0, 18, 60, 0, '', 0);" &
            "INSERT INTO tb12Bancos (CodigoDoBanco, Designacao, Abreviatura) VALUES ('B1', 'Banco Um', 'BU');")
        ' An employee entered as the employee screen does; his signature code is his employee code.
        Dim Novo As String = New Lanrobex.Funcionario(Ligacao).ADICIONAR("Rui", "", "", "M", "Solteiro", New Date(1990, 1, 1), "BI1", New Date(2020, 1, 1), "Luanda", "", "", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "", "", "", "Angolana", "B1", "", "")
        ' Runs before the page is added. The page call then passes Hora_de_entrada through
        ' TipoDeCalculoSalarial as they stand at that point.
        dalbenia.INICIAR_VARIAVEIS_DE_RH1(Ligacao)
        Dim Pagina As New Lanrobex.PaginaDoLivroDePontos(Ligacao)
        ' Adds today's page as Rubricado with the shared hour and minute values.
        Assert.True(Pagina.ADICIONAR_PAGINA_NO_LIVRO(Now.Date, "0", "0", "Rubricado", Hora_de_entrada, Minuto_de_entrada, Hora_de_Saida, Minuto_de_Saida, AutoHoraExtra10, ColectarINSS60, TipoDeCalculoSalarial))
        ' ADICIONAR_PAGINA_NO_LIVRO returns only a Boolean, so the page code is looked up by
        ' today's date.
        Dim Codigo As String = Pagina.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date)
        Dim Livro As New Lanrobex.AssinaturaDoLivroDePontos(Ligacao)
        ' The employee already has a row on the new page, with entry not signed.
        Assert.False(Livro.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(Codigo, Novo).Assinoua_entrada)

        ' Entry at 08:05, with the employee code also used as the signer, matching the rule that
        ' the signature code equals the employee code.
        Assert.True(Livro.ASSINAR_ENTRADA_CORRECTO(Novo, Codigo, 8, 5, Novo))
        Dim Assinante As Lanrobex.FuncionarioAssinante = Livro.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(Codigo, Novo)
        Assert.True(Assinante.Assinoua_entrada)
        ' Signing entry leaves exit unsigned.
        Assert.False(Assinante.Assinou_a_saida)

        ' Exit at 17:00, with AutoHoraExtra10 taken from the shared values.
        Assert.True(Livro.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_FUNCIONARIO(Novo, Codigo, 17, 0, Novo, AutoHoraExtra10, False))
        Assert.True(Livro.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO7777777777777777(Codigo, Novo).Assinou_a_saida)

        ' Lists the employee's rows for today's date and page code.
        Dim Dia As List(Of PaginaDoLivroDiaRELATORIO01) = PaginaDoLivroDiaRELATORIO01.CRIAR_LISTA(Novo, Now.Date, Codigo)
        ' One row per break of the day: the default one the page opens with.
        Assert.Equal({"Rui", "Assinatura de entrada!"}, {Dia.Single().NomeDoFuncionario, Dia.Single().DescricaoInicial})
    End Sub

    <Fact>
    Public Sub OArranqueSoAbreOLoginComOBancoNaPastaDoServidor()
        ' PastaDoServidorLocal is shared state, so it is saved here and restored in Finally, even
        ' when an assertion fails.
        Dim Antes As String = PastaDoServidorLocal
        Try
            ' The output folder holds Dados\Bancos\jalnevan.accdb, so the check finds the
            ' database.
            PastaDoServidorLocal = AppDomain.CurrentDomain.BaseDirectory
            INICIAR_LOCALMENTE()
            Assert.True(O_BANCO_DE_DADOS_ESTA_DISPONIVEL())
            ' A random folder that was never created has no database, so the same check must fail.
            PastaDoServidorLocal = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
            INICIAR_LOCALMENTE()
            Assert.False(O_BANCO_DE_DADOS_ESTA_DISPONIVEL())
        Finally
            PastaDoServidorLocal = Antes
        End Try
    End Sub

    ''' <summary>The folder of a server that holds the database of the connection, as the sign-in screens take it.</summary>
    Private Shared Function PastaDoServidor(ByVal Ligacao As String) As String
        ' Each call makes a fresh folder, so each sign-in screen starts from the state before any
        ' page for today exists.
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Pasta, "Dados", "Bancos"))
        ' Piece 3 of the apostrophe split is the database path, copied into the Dados\Bancos
        ' layout under the new folder.
        File.Copy(Ligacao.Split("'"c)(3), Path.Combine(Pasta, "Dados", "Bancos", "jalnevan.accdb"))
        Return Pasta
    End Function

    ''' <summary>Entry and exit time of the employee's row on today's page, in the database of the folder.</summary>
    Private Shared Function HorasDoDia(ByVal Pasta As String, ByVal Codigo As String) As Integer()
        ' Reads the folder's copy directly with SQLite, not through the code under test.
        Using Conexao As New SqliteConnection("Data Source=" & Path.Combine(Pasta, "Dados", "Bancos", "jalnevan.accdb"))
            Conexao.Open()
            ' Only the employee code filters the rows, and only the first match is read.
            Using Leitor As SqliteDataReader = New SqliteCommand("SELECT HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida FROM tb02AssinaturaFuncionarios WHERE CodigoFuncionario = '" & Codigo & "'", Conexao).ExecuteReader()
                ' A missing row fails the test here, before any value is read.
                Assert.True(Leitor.Read())
                ' The order of entry hour, entry minute, exit hour and exit minute matches the
                ' expected arrays.
                Return {Leitor.GetInt32(0), Leitor.GetInt32(1), Leitor.GetInt32(2), Leitor.GetInt32(3)}
            End Using
        End Using
    End Function

    <Fact>
    Public Sub ANovaPaginaDoDiaGuardaAHoraDeSaidaDasDefinicoes()
        ' Entry at 8:15 and exit at 17:30 in the settings.
        Dim Ligacao As String = Base("DELETE FROM tb02Funcionarios;" &
            "INSERT INTO tb02CategoriaFuncionario VALUES (1, 'C1', 'Técnico', 0, 1000, 1000, 1000, 1000, 8, 22, '', 1.5, '18', '60', 8, 0, 17, 0, 480, 1, 0, 1000);" &
            "INSERT INTO tb02FuncoesParaFuncionario VALUES (1, 'FN1', 'Operador', 0, 18, 60, 0, '', 0);" &
            "INSERT INTO tb12Bancos (CodigoDoBanco, Designacao, Abreviatura) VALUES ('B1', 'Banco Um', 'BU');" &
            "UPDATE tbConfVariveisInteiras SET Valor = 15 WHERE Nome = 'RH_MinutoEntrada';" &
            "UPDATE tbConfVariveisInteiras SET Valor = 30 WHERE Nome = 'RH_MinutoSaida';")
        Dim Novo As String = New Lanrobex.Funcionario(Ligacao).ADICIONAR("Rui", "", "", "M", "Solteiro", New Date(1990, 1, 1), "BI1", New Date(2020, 1, 1), "Luanda", "", "", "Luanda", "", "", "", New Date(2024, 1, 1), "admin", "", "C1", "FN1", 1, "", "", "", "Angolana", "B1", "", "")

        ' The first sign-in of the day opens today's page; the menu it then shows is closed.
        Dim Pasta As String = PastaDoServidor(Ligacao)
        ' The timer closes the main menu and any message box as they open, so the sign-in click
        ' returns.
        Using Login As New F000LOGIN, Relogio As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler Relogio.Tick, Sub()
                                         For Each Janela As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToList()
                                             If TypeOf Janela Is FrmMENUPRINCIPAL OrElse Janela.GetType().Name = "MessageBoxForm" Then Janela.BeginInvoke(New Action(AddressOf Janela.Close))
                                         Next
                                     End Sub
            Relogio.Start()
            ' The server folder is set before Show, so the sign-in uses the fresh copy.
            Login.rodapeCaminhoDoServidor.Text = Pasta
            Login.Show()
            ' The password is the employee code, which serves as the signature code.
            Login.textoSenha.Text = Novo
            Login.botaoEntrar.PerformClick()
        End Using
        ' The minutes 15 and 30 match the two settings updated in Base, so the page took its times
        ' from the settings.
        Assert.Equal({8, 15, 17, 30}, HorasDoDia(Pasta, Novo))

        ' The other sign-in screen, for one who may initialise the book.
        Pasta = PastaDoServidor(Ligacao)
        ' This screen runs with no timer, so no dialog is dismissed for it.
        Using Login As New F000LOGIN_TESTE
            Login.rodapeCaminhoDoServidor.Text = Pasta
            Login.Show()
            Login.textoSenha.Text = Novo
            Login.botaoEntrar.PerformClick()
        End Using
        Assert.Equal({8, 15, 17, 30}, HorasDoDia(Pasta, Novo))

        ' The shared page helper fills every employee's row from the same settings.
        Pasta = PastaDoServidor(Ligacao)
        ' The helper is set up on the third fresh folder before the page is added.
        INICIAR1222222(Pasta)
        Assert.True(Funcoes.ADICIONAR_PAGINA_NO_LIVRO1(Now.Date, "admin", "", "0"))
        ' The same times on this copy show that the shared helper reads the same settings.
        Assert.Equal({8, 15, 17, 30}, HorasDoDia(Pasta, Novo))
    End Sub

    <Fact>
    Public Sub UmaVariavelDoSistemaAusenteLeSeVazia()
        Using New MenataJuntoAoAnfitriao("TorvalorSystem.accdb")
            ' A stored variable returns its value, and a missing name returns an empty string
            ' instead of throwing.
            Assert.Equal("Aqui", LivroDePontosJalnevanEP.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1("Servidor"))
            Assert.Equal("", LivroDePontosJalnevanEP.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1("NaoExiste"))
        End Using
    End Sub

End Class
