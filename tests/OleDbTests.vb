' Exercises data classes from Lanrobex and Torvalor through connection strings whose files are
' SQLite databases built here from SQL. Base writes each database to a fresh temporary file and
' returns the connection string with backslashes in the path. NaCultura runs a block under a given
' thread culture and restores the previous one. The tests cover parameterised updates and
' affected-row counts, boolean columns, dates sent as culture-formatted text, month and year
' filters, case-insensitive LIKE over accented letters, and failure when the file is missing.
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Lanrobex
Imports Mono.Data.Sqlite
Imports Xunit

' The Access engine stand-in (stubs/OleDb), reached through 006's own data classes against small
' SQLite files made here.
Public Class OleDbTests

    ''' <summary>Makes a database file from the SQL and returns its connection string, with "\" in the path.</summary>
    Private Shared Function Base(ByVal Sql As String) As String
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".accdb")
        ' Opening the SQLite connection creates the file at the new path.
        Using Ligacao As New SqliteConnection("Data Source=" & Caminho)
            Ligacao.Open()
            Using Comando As New SqliteCommand(Sql, Ligacao)
                ' The whole script runs as one command.
                Comando.ExecuteNonQuery()
            End Using
        End Using
        ' The path is written with backslashes, so readers that open the file directly must swap
        ' them back to slashes.
        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho.Replace("/", "\") & "'"
    End Function

    Private Shared Sub NaCultura(ByVal Nome As String, ByVal Trabalho As Action)
        ' The culture is per thread, so only code on this thread sees it.
        Dim Antes As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo(Nome)
        Try
            Trabalho()
        Finally
            ' Restored in Finally, so a failed assertion does not leave later tests in the wrong
            ' culture.
            Thread.CurrentThread.CurrentCulture = Antes
        End Try
    End Sub

    <Fact>
    Public Sub PreferenciasActualizamComParametrosPelaOrdemEContamAsLinhas()
        ' The Nome columns use NOCASE, so lookups by name ignore ASCII case.
        Dim Ligacao As String = Base(
            "CREATE TABLE tbConfVariaveisstring (Nome TEXT COLLATE NOCASE, Grupo TEXT, Valor TEXT);" &
            "CREATE TABLE tbConfVariveisInteiras (Nome TEXT COLLATE NOCASE, Valor INTEGER);" &
            "CREATE TABLE tbConfVariveisBoleanas (Nome TEXT COLLATE NOCASE, Grupo TEXT, Valor YESNO);" &
            "INSERT INTO tbConfVariaveisstring VALUES ('Tema', 'Ecra', 'Verde'), ('Fonte', 'Ecra', 'Arial');" &
            "INSERT INTO tbConfVariveisInteiras VALUES ('Casas', 2);" &
            "INSERT INTO tbConfVariveisBoleanas VALUES ('Som', 'Inicializacao', 1), ('Rede', 'Inicializacao', 1), ('Luz', 'Outro', 1);")
        Dim Procurador As New ProcuradorDePreferencias(Ligacao)

        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_STRING("Tema", "Azul"))
        Assert.Equal("Azul", Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("Tema"))
        Assert.Equal("Arial", Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("Fonte"))
        ' An unknown name matches no row; the update counts zero affected rows and returns False.
        Assert.False(Procurador.ACTUALIZAR_PREFERENCIA_STRING("NaoExiste", "Azul"))

        Assert.True(Procurador.ACTUALIZAR_PREFERENCIA_Inteiras("Casas", 7))
        Assert.Equal(7, Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("Casas"))

        ' "SET Valor = False" and the yes/no column read back as Boolean.
        Assert.True(Procurador.ZERRAR_PREFERENCIAS_BOOLEANAS())
        ' Som and Rede are in group Inicializacao and are cleared. Luz, in group Outro, keeps its
        ' 1.
        Assert.False(Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("Som"))
        Assert.True(Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("Luz"))

        ' The reader's schema table names the columns.
        Assert.True(Torvalor.BancoDeDados.ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(Ligacao, "Grupo", "tbConfVariaveisstring"))
        ' Grupo exists only in the string table, not in the integer one.
        Assert.False(Torvalor.BancoDeDados.ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(Ligacao, "Grupo", "tbConfVariveisInteiras"))
    End Sub

    <Fact>
    Public Sub DatasNaCulturaDoUtilizadorComparamComoDatas()
        ' Stored as the engine stores dates; the code sends them as text in the user's culture.
        Dim Ligacao As String = Base(
            "CREATE TABLE tb05Caixas (CodigoCaixa TEXT, DataRegistoDiario DATE, EstaAberto YESNO);" &
            "INSERT INTO tb05Caixas VALUES ('C1', '2026-11-05 00:00:00', 0), ('C2', '2026-11-20 00:00:00', 1), ('C3', '2026-12-03 00:00:00', 0);" &
            "CREATE TABLE tb05Diario (DataRegistoDiario DATE, TurnoUmAberto YESNO, UsernameTurnoUmAbertura TEXT, UsernameTurnoUmFecho TEXT);" &
            "INSERT INTO tb05Diario VALUES ('2026-11-20 00:00:00', 1, 'ana', NULL);" &
            "CREATE TABLE tbConfVariveisDatas (Nome TEXT, Grupo TEXT, Valor DATE);" &
            "INSERT INTO tbConfVariveisDatas VALUES ('Inicio', 'Inicializacao', NULL);" &
            "CREATE TABLE tb02AssinaturaFuncionarios (CodigoFuncionario TEXT, Assinatura TEXT, FaltaJustificada YESNO, DataRegisto DATE);" &
            "INSERT INTO tb02AssinaturaFuncionarios VALUES ('F1', 'Faltoso', 1, '2026-03-10 00:00:00'), ('F1', 'Faltoso', 0, '2026-03-20 00:00:00')," &
            " ('F1', 'Faltoso', 1, '2026-04-01 00:00:00'), ('F1', 'Presente', 0, '2026-03-11 00:00:00'), ('F2', 'Faltoso', 1, '2026-03-10 00:00:00');")
        ' pt-PT writes day before month, so date text sent by the code reads as day/month/year.
        NaCultura("pt-PT",
            Sub()
                ' cdate(DataRegistoDiario) < cdate(?) with "01/12/2026": 1 December, not 12 January.
                Dim Caixa As CaixaResum = New CaixaResum(Ligacao).BUSCAR_A_ULTIMA_CAIXA_ANTES_DE_HOJE(New Date(2026, 12, 1))
                ' C1 (5 November) and C2 (20 November) fall before 1 December, and C2 is the
                ' later. Reading 01/12/2026 as 12 January would match nothing.
                Assert.Equal("C2", Caixa.Codigo_Caixa)
                Assert.Equal(New Date(2026, 11, 20), Caixa.Data_Abertura)
                Assert.True(Caixa.Aberto_bOOLEANO)
                ' C1 is on 5 November itself, and the comparison is strict, so no box qualifies
                ' and the code reads "Vazio".
                Assert.Equal("Vazio", New CaixaResum(Ligacao).BUSCAR_A_ULTIMA_CAIXA_ANTES_DE_HOJE(New Date(2026, 11, 5)).Codigo_Caixa)

                ' A date written into the SQL text: DataRegistoDiario = cdate('20/11/2026').
                Dim Turno As New Turnos(Ligacao, New Date(2026, 11, 20))
                Assert.True(Turno.Turno01)
                ' The NULL closing user reads back as an empty string.
                Assert.Equal("", Turno.User_Fecha_Turno_1)

                ' Writes the current time into Valor; its stored form is checked after the culture
                ' is restored.
                Assert.True(New ProcuradorDePreferencias(Ligacao).ZERRAR_PREFERENCIAS_DATAS())

                ' MONTH(DataRegisto) = 3 and YEAR(DataRegisto) = 2026.
                Dim Faltas As New FuncionarioPontual(Ligacao, "F1", 3, 2026)
                ' For F1 in March, the Faltoso rows on the 10th and the 20th give 2, and only the
                ' 10th is justified. The April, Presente and F2 rows fall outside.
                Assert.Equal(2, Faltas.Faltas_Totais)
                Assert.Equal(1, Faltas.Faltas_Justificadas)
            End Sub)
        Using Leitura As New SqliteConnection("Data Source=" & Ligacao.Split("'"c)(3).Replace("\", "/"))
            Leitura.Open()
            ' Appending '' returns the stored value as text, so its exact format can be parsed.
            Dim Guardada As String = CStr(New SqliteCommand("SELECT Valor || '' FROM tbConfVariveisDatas", Leitura).ExecuteScalar())
            ' The value must be stored as yyyy-MM-dd HH:mm:ss whatever culture wrote it, within
            ' five minutes of now; the stored text is the failure message.
            Assert.True(Math.Abs((Date.ParseExact(Guardada, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) - Now).TotalMinutes) < 5, Guardada)
        End Using
    End Sub

    <Fact>
    Public Sub PesquisaComLikeIgnoraMaiusculasEmTodasAsLetras()
        ' SQLite's NOCASE and LIKE fold only ASCII letters, so matching JOÃO with joão needs Ã
        ' folded as well.
        Dim Ligacao As String = Base("CREATE TABLE tb02Funcionarios (CodigoFuncionario TEXT, Nome TEXT COLLATE NOCASE);" &
            "INSERT INTO tb02Funcionarios VALUES ('F1', 'JOÃO Silva'), ('F2', 'Ana João'), ('F3', 'Joana');")
        Dim Encontrados = New Trabalhador_RESUMO1(Ligacao).LISTAR_FUNCIONARIOS_POR_NOME("joão")
        ' Joana has no "joão" in it. Both matches come back in insertion order.
        Assert.Equal({"F1", "F2"}, Encontrados.Select(Function(f) f.ID).ToArray())
    End Sub

    <Fact>
    Public Sub UmaBaseQueNaoExisteFalhaAoAbrir()
        Dim Caminho As String = Path.Combine(Path.GetTempPath(), "nao-existe.accdb")
        Dim Procurador As New ProcuradorDePreferencias("Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho & "'")
        ' ThrowsAny accepts any exception type, so only the failure to open is checked.
        Assert.ThrowsAny(Of Exception)(Function() Procurador.ESTA_VARIAVEL_EXISTE("tbConfVariaveisstring", "Tema"))
        ' Opening must not create the missing file as a side effect, as a default SQLite open
        ' would.
        Assert.False(File.Exists(Caminho))
    End Sub

End Class
