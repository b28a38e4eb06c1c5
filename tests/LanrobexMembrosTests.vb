Imports System.IO
Imports Xunit

' The members of 006's classes that the screens call, through the program's own classes,
' on a copy of the jalnevan database the build makes.
Public Class LanrobexMembrosTests

    ' FrmCategoriaImobilizado: a blank search or "Vazio" lists every category, a text only those
    ' whose name holds it, in any case.
    <Fact>
    Public Sub CategoriasDeImobilizadoListamTodasOuAsDoNome()
        Dim St As String = Base()
        Dim Codigo As String = Lanrobex.CategoriaImobilizado.ADICIONAR(St, "Viaturas ligeiras", 25, 4, "Anos", "43", "Corpóreo", "Linear", "")
        Lanrobex.CategoriaImobilizado.ADICIONAR(St, "Mobiliário", 12.5, 8, "Anos", "43", "Corpóreo", "Linear", "")

        Assert.Equal({"Mobiliário", "Viaturas ligeiras"}, Lanrobex.CategoriaImobilizadoRESUMO01.LISTAR_LISTAR_TODOS_REGISTOS(St, "").Select(Function(C) C.Designacao).OrderBy(Function(N) N))
        Assert.Equal(2, Lanrobex.CategoriaImobilizadoRESUMO01.LISTAR_LISTAR_TODOS_REGISTOS(St, "vazio").Count)
        Dim Achadas = Lanrobex.CategoriaImobilizadoRESUMO01.LISTAR_LISTAR_TODOS_REGISTOS(St, "VIATURA")
        Assert.Equal({Codigo}, Achadas.Select(Function(C) C.Codigo_Categoria_Imobilizado))
        Assert.Equal(4, Achadas(0).Tempo)
    End Sub

    ' FzConfigUsusrios: the user settings are saved under the keys they are read back from; a real
    ' folder counts as a configured secondary backup, the word "Sistema" does not.
    <Fact>
    Public Sub ConstantesExpostasGravamELeem()
        Dim Constantes As New Lanrobex.ConstantesDoEstado(Base())
        Assert.True(Constantes.ACTUALIZAR_CONSTANTES_EXPOSTAS(3, 30, 7, "/tmp/copias"))
        Dim Lidas = Constantes.BUSCAR_TODAS_CONSTANTES()
        Assert.Equal({3, 30, 7}, {Lidas.U1_Limite_de_tentativas_de_login, Lidas.U1_Tempo_da_senha, Lidas.U1_Tempo_da_Back_up})
        Assert.True(Lidas.Local_do_BackUp_Secundario_Esta_Configurado)

        Assert.True(Constantes.ACTUALIZAR_CONSTANTES_EXPOSTAS(3, 30, 7, "Sistema"))
        Assert.False(Constantes.BUSCAR_TODAS_CONSTANTES().Local_do_BackUp_Secundario_Esta_Configurado)
    End Sub

    ' ModuloCREATETABLE: a table is made from its columns (key and foreign key included) once; a
    ' table that already stands answers False.
    <Fact>
    Public Sub TabelaDoBancoCriaUmaVez()
        Dim St As String = Base()
        Dim Colunas As New List(Of Torvalor.ColunaBD) From {New Torvalor.ColunaBD("CodigoIntervalo", "VARCHAR(25)", True), New Torvalor.ColunaBD("CodigoCategoriaIntervalo", "VARCHAR(25)", False)}
        Assert.True(Torvalor.TabelaDoBanco.CRIAR_UMA_TABELA(St, "tbTesteIntervalos", Colunas, "CodigoCategoriaIntervalo", "tb02CategoriasDeIntervalo"))
        Assert.True(Torvalor.BancoDeDados.ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(St, "CodigoCategoriaIntervalo", "tbTesteIntervalos"))
        Assert.False(Torvalor.TabelaDoBanco.CRIAR_UMA_TABELA(St, "tbTesteIntervalos", Colunas, "", ""))
        Assert.False(Torvalor.TabelaDoBanco.CRIAR_UMA_TABELA(St, "tb02CategoriasDeIntervalo", Colunas, "", ""))
    End Sub

    ' F02Candidatos: a candidate is added, edited, and its name and ID number count as taken for
    ' anyone else but not for itself.
    <Fact>
    Public Sub CandidatoAdicionaEditaEReservaNomeEBI()
        Dim Candidatos As New Lanrobex.Candidato(Base())
        Dim Nascimento As New Date(1995, 4, 2)
        Dim Codigo As String = Candidatos.ADICIONAR1("Pedro Exemplo", "Paulo", "Maria", "M", "Solteiro", Nascimento, "000111222LA033", New Date(2020, 1, 10), "Luanda", "Luanda", "Viana", "Luanda", "Gestão", "Licenciado", "Vazio", Now.Date, "admin", "admin", "Vazio", "CAT1", "Vazio", "900000000", "Vazio")
        Assert.True(Codigo.Length > 1)
        Assert.True(Candidatos.EDITAR1(Codigo, "Pedro Exemplo Silva", "Paulo", "Maria", "M", "Casado", Nascimento, "000111222LA033", New Date(2020, 1, 10), "Luanda", "Luanda", "Viana", "Luanda", "Gestão", "Licenciado", "Vazio", Now.Date, "Vazio", "CAT1", "Vazio", "900000000", "Vazio"))
        Assert.Equal("Pedro Exemplo Silva", Candidatos.BUSCAR_NOME_DE_UM_CANDIDATO_POR_CODIGO(Codigo))

        Assert.True(Candidatos.EXISTE_ALGUEM_COM_ESTE_NOME_ALEM_DESTE("Novo", "Pedro Exemplo Silva"))
        Assert.False(Candidatos.EXISTE_ALGUEM_COM_ESTE_NOME_ALEM_DESTE(Codigo, "Pedro Exemplo Silva"))
        Assert.True(Candidatos.EXISTE_ALGUEM_COM_ESTE_BI_ALEM_DESTE("Novo", "000111222LA033"))
        Assert.False(Candidatos.EXISTE_ALGUEM_COM_ESTE_BI_ALEM_DESTE(Codigo, "000111222LA033"))
    End Sub

    ' Diario / FrmResumoDaCaixaTesourica: yesterday's register is the latest one dated before the
    ' day asked, even when a later register (today's, or one after a corrected day) stands in the table.
    <Fact>
    Public Sub CaixaDeOntemEhAUltimaAntesDoDia()
        Dim Caixas As New Lanrobex.Caixa(Base("INSERT INTO tb05Caixas (Numeracao, CodigoCaixa, DataRegistoDiario) VALUES" &
            " (1, 'CX1', '2026-03-01 00:00:00'), (2, 'CX2', '2026-03-02 00:00:00'), (3, 'CX3', '2026-03-10 00:00:00');"))
        Assert.Equal("CX1", Caixas.BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(New Date(2026, 3, 2)))
        Assert.Equal("CX2", Caixas.BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(New Date(2026, 3, 5)))
    End Sub

    ' frmVendasNaoLancadasNaTeso: closing a user's second shift of the day saves its own final value
    ' and leaves the first shift's as it was closed.
    <Fact>
    Public Sub FechoDoTurnoNaoMexeNoOutroTurnoDoDia()
        Dim St As String = Base()
        Dim Turnos As New Lanrobex.CaixaIndividual(St)
        Dim Primeiro As String = Turnos.ADICIONAR1(5000, Now.Date, "CX1", "admin")
        Assert.True(Turnos.ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO("admin", Now.Date, Primeiro, "7000"))
        Dim Segundo As String = Turnos.ADICIONAR1(7000, Now.Date, "CX1", "admin")
        Assert.True(Turnos.ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO("admin", Now.Date, Segundo, "9000"))
        Assert.Equal({7000.0, 9000.0}, {Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Primeiro).ValorFinal, Turnos.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Segundo).ValorFinal})
    End Sub

    ' Membro30: a page's signatures list its employees not excluded, by name, each with its code and
    ' name, and one employee's signature on a page is his.
    <Fact>
    Public Sub AssinaturasDaPaginaListamOsFuncionarios()
        Dim Livro As New Lanrobex.Membro30(Base("INSERT INTO tb02Funcionarios (Numeracao, CodigoFuncionario, Nome, Excluido) VALUES (1, 'F1', 'Rui', 0), (2, 'F2', 'Ana', 0), (3, 'F3', 'Zita', 1);" &
            "INSERT INTO tb02AssinaturaFuncionarios (CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto) VALUES ('P1', 'F1', 'Presente', '2026-03-02 00:00:00'), ('P1', 'F2', 'Faltoso', '2026-03-02 00:00:00'), ('P1', 'F3', 'Presente', '2026-03-02 00:00:00');"))
        Assert.Equal({"F2 Ana", "F1 Rui"}, Livro.LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA("P1").Select(Function(F) F.CodigoFuncionario & " " & F.NomeFuncionario))
        Assert.Equal("Rui", Livro.BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO("P1", "F1").NomeFuncionario)
    End Sub

    ' PreGastos: whether a proposed expense was carried out is read from that expense, not from
    ' another of its category.
    <Fact>
    Public Sub PreGastoEfectivadoEhODoProprioCodigo()
        Dim PreGastos As New Lanrobex.PreGastos(Base("INSERT INTO tb08PreGastos (Numeracao, CodigoGasto, CodigoCategoriaGasto, Efectivado) VALUES (1, 'PG1', 'CG91', 0), (2, 'PG2', 'CG91', 1);"))
        Assert.Equal({False, True}, {PreGastos.ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO("PG1"), PreGastos.ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO("PG2")})
    End Sub

End Class
