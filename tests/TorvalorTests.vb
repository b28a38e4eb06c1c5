' Checks Torvalor helpers against fixed inputs: password grading, client and AGT number formats,
' SAF-T and client dates, amounts in words, padding, field validation, licence evaluation and PEM
' key conversion. The last two facts need a database and get it through Jalnevan. Jalnevan copies
' the built file to a unique temporary path, runs setup SQL on it and returns a connection string
' for the copy. Their dates are seeded relative to today, so the expectations hold on any day.
Imports System.IO
Imports Mono.Data.Sqlite
Imports Torvalor
Imports Xunit

Public Class TorvalorTests

    <Fact>
    Public Sub SenhaRejeitaCaracteresEstranhosEClassificaAsOutras()
        Assert.Equal("Média", New Senha("abc123").Texto_se_eh_forte_ou_nao)
        ' The apostrophe alone turns a gradable password into an unacceptable one, whose grade
        ' text then reads as invalid.
        Dim comAspa As New Senha("abc'123")
        Assert.False(comAspa.E_SENHA_ACCEITAVEL)
        Assert.Equal("Inválida", comAspa.Texto_se_eh_forte_ou_nao)
    End Sub

    <Fact>
    Public Sub ValoresNoFormatoDoClienteENoDaAGT()
        ' Client format groups thousands with points and puts a comma before exactly the requested
        ' decimals; True appends the currency after a space.
        Assert.Equal("1.234,5000", Converter.COLOCAR_NO_FORMATO_CLIENTE(1234.5, False, "AOA", 4))
        Assert.Equal("1.234.567,50 AOA", Converter.COLOCAR_NO_FORMATO_CLIENTE(1234567.5, True, "AOA", 2))
        ' AGT format uses a point, no grouping and two decimals, so 1234.5 becomes 1234.50.
        Assert.Equal("1234.50", Converter.COLOCAR_NO_FORMATO_AGT(1234.5))
        Assert.Equal("2.35", Converter.COLOCAR_NO_FORMATO_AGT(2.345))
        Assert.Equal(2.35, Converter.DEFINIR_PRECISAO_DECIMAL(2.345, 2))
        Assert.Equal(0.3333, Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(1 / 3, 4))
    End Sub

    <Fact>
    Public Sub DatasNoFormatoSaftEDoCliente()
        Dim dia As New Date(2024, 3, 5, 17, 40, 0)
        ' Only the date part of dia is kept: its 17:40 is replaced by the hour, minute and second
        ' passed in, here and at the full date built below.
        Assert.Equal("2024-03-05T08:07:09", Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(dia, 8, 7, 9))
        Assert.Equal("2024-03-05", Converter.FORMATAR_DATA_AAAA_MM_DD(dia))
        Assert.Equal("05-03-2024", Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(dia))
        Assert.Equal("05-03-2024 08:07:09", Converter.DE_DATA_COMPLETA_SAFT_PARA_DATA_COMPLETA_CLIENTE_DD_MM_AAAA("2024-03-05T08:07:09"))
        Assert.Equal(New Date(2024, 3, 5, 8, 0, 0), Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(dia, 8, 0, 0))
        ' 8:00 expected and 8:20 actual gives 20 minutes; an early 7:50 gives 0, never a negative
        ' number.
        Assert.Equal(20, Tempo.EXTRAIR_MINUTOS_DE_ATRAZO_NA_ENTRADA(New Date(2024, 3, 5, 8, 0, 0), New Date(2024, 3, 5, 8, 20, 0)))
        Assert.Equal(0, Tempo.EXTRAIR_MINUTOS_DE_ATRAZO_NA_ENTRADA(New Date(2024, 3, 5, 8, 0, 0), New Date(2024, 3, 5, 7, 50, 0)))
    End Sub

    <Fact>
    Public Sub NumerosPorExtensoEmKwanzasDolaresEEuros()
        Dim extenso As New NumeroPorExtenso
        ' 1200000 takes e before duzentos mil while 1250000 does not; one cent is written in the
        ' singular.
        Assert.Equal("mil duzentos e trinta e quatro kwanzas e cinquenta cêntimos", extenso.CONVERTER_PARA_EXTENSO_AOA(1234.5D))
        Assert.Equal("mil e cem kwanzas", extenso.CONVERTER_PARA_EXTENSO_AOA(1100D))
        Assert.Equal("dois milhões e vinte e um kwanzas", extenso.CONVERTER_PARA_EXTENSO_AOA(2000021D))
        Assert.Equal("um milhão e duzentos mil kwanzas", extenso.CONVERTER_PARA_EXTENSO_AOA(1200000D))
        Assert.Equal("um milhão duzentos e cinquenta mil kwanzas", extenso.CONVERTER_PARA_EXTENSO_AOA(1250000D))
        Assert.Equal("um milhão de dólares", extenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(1000000D, "USD"))
        Assert.Equal("cento e um euros e um cêntimo", extenso.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(101.01D, "EUR"))
    End Sub

    <Fact>
    Public Sub NumeracaoComZerosAEsquerdaEAssinaturaDeQuatroCaracteres()
        ' Padding only widens: 5 to length 3 gives 005, while 1234 keeps all four digits.
        Assert.Equal("005", Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(5, 3))
        Assert.Equal("1234", Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(1234, 3))
        ' AKUe is the characters at positions 1, 11, 21 and 31 of the input.
        Assert.Equal("AKUe", Converter.Assinatura_para_4_digitos("A123456789K123456789U123456789e123"))
        Assert.Equal("2024AB", 2024 & Converter.DE_NUMERO_PARA_LETRA(28))
    End Sub

    <Fact>
    Public Sub ValidacaoDosCamposDosFormularios()
        ' Company numbers need full length, phones accept + and spaces, an apostrophe or semicolon
        ' is strange, a digit spoils a name, and an empty fax passes.
        Assert.True(Validar.Num_ContribuinteEmpresarial("5417000000"))
        Assert.False(Validar.Num_ContribuinteEmpresarial("54170"))
        Assert.True(Validar.Num_ContribuintePessoal("004567890la041"))
        Assert.True(Validar.Telefone("+244 923 456 789"))
        Assert.False(Validar.Telefone("9234"))
        Assert.False(Validar.Nao_existem_Caracteres_estranhos("Rua 1'; DROP"))
        Assert.False(Validar.NomeDePessoa("Ana2"))
        Assert.True(Validar.Email("geral@empresa.co.ao"))
        Assert.True(Validar.FAX(""))
    End Sub

    <Fact>
    Public Sub LicencaSoPassaEmDiaComSerialQueConfereESemRecuarORelogio()
        Dim hoje As New Date(2024, 6, 30)
        ' Installed ten days before hoje with 20 days left, so the demo runs 30 days from
        ' installation; 31 days (below) is past it.
        Dim demo As New LicencaControladorACC With {.Serial = "Demo", .Data_Instalacao = hoje.AddDays(-10), .Data_Ultimo_Uso = hoje.AddDays(-1), .Activado = True}
        demo.AVALIAR(hoje, "")
        Assert.True(demo.Esta_em_dia)
        Assert.Equal(20, demo.Tempo_Restante)

        demo.Data_Instalacao = hoje.AddDays(-31)
        demo.AVALIAR(hoje, "")
        Assert.False(demo.Esta_em_dia)

        demo.Data_Instalacao = hoje.AddDays(-10)
        ' A last use five days after hoje means the clock went back, and that is refused though
        ' the installation is recent.
        demo.Data_Ultimo_Uso = hoje.AddDays(5)
        demo.AVALIAR(hoje, "")
        Assert.False(demo.Esta_em_dia)

        Using rsa As New Security.Cryptography.RSACryptoServiceProvider(1024)
            Dim registado As New LicencaControladorACC With {.Serial = "ABCDEFGHIJKLMN", .Codigo_Modulo = "VD", .NomeComputador = "PC", .Data_Registo_Serial = hoje.AddDays(-1), .Activado = True}
            ' The invented serial cannot verify against this fresh key, so the licence is neither
            ' valid nor in date despite Activado.
            registado.AVALIAR(hoje, rsa.ToXmlString(True))
            Assert.False(registado.Serial_Valido)
            Assert.False(registado.Esta_em_dia)
        End Using
    End Sub

    <Fact>
    Public Sub ChavePublicaPemLidaSemQuebrasDeLinhaDaOMesmoXml()
        Using Rsa As New Security.Cryptography.RSACryptoServiceProvider(1024)
            Dim Texto As New StringWriter
            Dim Escritor As New Org.BouncyCastle.OpenSsl.PemWriter(Texto)
            Escritor.WriteObject(Org.BouncyCastle.Security.DotNetUtilities.GetRsaPublicKey(Rsa))
            ' Flush moves the written PEM into the StringWriter before ToString reads it.
            Escritor.Writer.Flush()
            ' Ficheiro2.LER_FICHEIRO hands the PEM over with its lines joined.
            Dim Pem As String = Texto.ToString().Replace(vbCr, "").Replace(vbLf, "")
            Assert.Equal(Rsa.ToXmlString(False), TorvalorRSA.CONVERTER_CHAVE_PUBLICA_PEM_PARA_XML(Pem))
        End Using
    End Sub

    ''' <summary>A copy of the built jalnevan database after the given SQL; returns the connection string the code uses.</summary>
    Private Shared Function Jalnevan(ByVal Sql As String) As String
        ' A GUID in the name gives each call its own copy, so concurrent tests never share a file.
        Dim Copia As String = Path.Combine(Path.GetTempPath(), "t002_" & Guid.NewGuid().ToString("N") & ".accdb")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dados", "Bancos", "jalnevan.accdb"), Copia)
        ' The setup string may hold several semicolon-separated statements, all run by one
        ' ExecuteNonQuery.
        Using Ligacao As New SqliteConnection("Data Source=" & Copia), Comando As New SqliteCommand(Sql, Ligacao)
            Ligacao.Open()
            Comando.ExecuteNonQuery()
        End Using
        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Copia
    End Function

    <Fact>
    Public Sub NovaNumeracaoEhAMaiorMaisUm()
        Dim St As String = Jalnevan("CREATE TABLE tbT002 (Numeracao INTEGER); CREATE TABLE tbT002Vazia (Numeracao INTEGER); INSERT INTO tbT002 VALUES (7); INSERT INTO tbT002 VALUES (41);")
        ' Rows 7 and 41 give 41 + 1 = 42; the empty table gives 1.
        Assert.Equal(42, Buscas.BUSCAR_NOVA_NUMERACAO(St, "tbT002", "Numeracao"))
        Assert.Equal(1, Buscas.BUSCAR_NOVA_NUMERACAO(St, "tbT002Vazia", "Numeracao"))
    End Sub

    <Fact>
    Public Sub OMenuSoAbreComOModuloActivoEmDia()
        Dim Linha As String = "INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade) VALUES "
        ' After the DELETE only four rows exist: VD active at five days, RH inactive, PS active
        ' but forty days old, HT never installed.
        Dim St As String = Jalnevan("DELETE FROM tb00Registos; " &
            Linha & "('Demo', date('now', '-5 days'), date('now', '-1 days'), date('now', '-5 days'), 'VD', 'Vendas', 'PC', 1); " &
            Linha & "('Demo', date('now', '-5 days'), date('now', '-1 days'), date('now', '-5 days'), 'RH', 'Recursos', 'PC', 0); " &
            Linha & "('Demo', date('now', '-40 days'), date('now', '-1 days'), date('now', '-40 days'), 'PS', 'Servicos', 'PC', 1); " &
            Linha & "(NULL, NULL, NULL, NULL, 'HT', 'Hotel', 'PC', 1);")
        ' No label: the other test classes build forms on their own threads meanwhile.
        Assert.True(LicencaControladorACC.APRESENTAR(St, "VD", Nothing, False, ""))
        ' Five days into a 30-day demo leaves 25.
        Assert.Equal(25, LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(St, "VD", "").Tempo_Restante)
        ' RH fails as inactive, PS as past its term, XX for having no row.
        Assert.False(LicencaControladorACC.APRESENTAR(St, "RH", Nothing, False, ""))
        Assert.False(LicencaControladorACC.APRESENTAR(St, "PS", Nothing, True, ""))
        Assert.False(LicencaControladorACC.APRESENTAR(St, "XX", Nothing, False, ""))
        ' Only the module never installed is put into demonstration.
        Assert.Equal(1, LicencaControladorACC.INICIALIZAR_TODOS_MODULOS(St, Now.Date))
        ' PS's forty-day-old date is expected even after HT was initialised, and all four modules
        ' are listed.
        Assert.Equal(Now.Date.AddDays(-40), LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(St))
        Assert.Equal(4, LicencaControladorACC.LISTAR_MODULOS(St, "").Count)
    End Sub

End Class
