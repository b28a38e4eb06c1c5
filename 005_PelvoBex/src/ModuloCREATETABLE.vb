' Defines two table layouts, one for interval categories and one for employee intervals, as
' ordered lists of ColunaBD entries. Each layout is passed to TabelaDoBanco.CRIAR_UMA_TABELA with
' the dalbenia connection string, and the function returns that call's Boolean result unchanged.
' The employee-interval function names tb02CategoriasDeIntervalo and its CodigoCategoriaIntervalo
' column as the referenced table and key. It therefore relates to the table built by the category
' function.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports Torvalor

Module ModuloCREATETABLE

    Public CodigoDocumentoPadrao80 As String = "GERAL"
    Public CodigoDocumentoDeposito80 As String = "GERAL"
    Public Estimar_valor_entregue80 As Boolean = True

    ''' <summary>
    ''' Builds the category table. Here both the key name and the referenced table name passed to
    ''' CRIAR_UMA_TABELA are left blank.
    ''' </summary>
    Public Function TB_RH_ADICIONAT_TABELA_CATEGORIA_DE_INTERVALOS() As Boolean

        'VARIAVEIS DE CONEXAO
        Dim St_Destino01 As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim St_Destino02 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Tables are created on the dalbenia connection, not the local one.
        Dim St_Destino As String = St_Destino02


        'DADOS DA TABELA
        Dim Nome, ColunaQueSeraPrimaryKey, TabelaQueReferesacolunaComoPrimary, Valores As String
        Dim Resultado As Boolean
        Dim NomeDasColunas As New List(Of ColunaBD)

        'VALORES DA TABELA
        Nome = "tb02CategoriasDeIntervalo"
        TabelaQueReferesacolunaComoPrimary = ""
        Valores = ""

        'PRIMARY KEY.
        ColunaQueSeraPrimaryKey = ""

        'Os nomes das colunas
        NomeDasColunas.Add(New ColunaBD("Numeracao", "int", False))
        ' In this list, only CodigoCategoriaIntervalo gets True as the third ColunaBD argument.
        NomeDasColunas.Add(New ColunaBD("CodigoCategoriaIntervalo", "VARCHAR(25)", True))
        NomeDasColunas.Add(New ColunaBD("Designacao", "VARCHAR(250)", False))
        NomeDasColunas.Add(New ColunaBD("TempoMinimo", "int", False))
        NomeDasColunas.Add(New ColunaBD("TempoMaximo", "int", False))
        NomeDasColunas.Add(New ColunaBD("EhDescontavel", "bit", False))
        NomeDasColunas.Add(New ColunaBD("Excluido", "int", False))
        NomeDasColunas.Add(New ColunaBD("EhPadrao", "int", False))


        ' The arguments are the connection, the table name, the columns, the key column and the
        ' referenced table, in that order.
        Resultado = TabelaDoBanco.CRIAR_UMA_TABELA(St_Destino, Nome, NomeDasColunas, ColunaQueSeraPrimaryKey, TabelaQueReferesacolunaComoPrimary)

        ' Assigning to the function name sets its return value.
        TB_RH_ADICIONAT_TABELA_CATEGORIA_DE_INTERVALOS = Resultado

    End Function


    ''' <summary>
    ''' Builds the employee-interval table, passing a referenced table and column to
    ''' CRIAR_UMA_TABELA.
    ''' </summary>
    Public Function TB_RH_ADICIONAT_TABELA_DE_INTERVALOS() As Boolean

        'VARIAVEIS DE CONEXAO
        Dim St_Destino01 As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        Dim St_Destino02 As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim St_Destino As String = St_Destino02


        'DADOS DA TABELA
        Dim Nome, ColunaQueSeraPrimaryKey, TabelaQueReferesacolunaComoPrimary, Valores As String
        Dim Resultado As Boolean
        Dim NomeDasColunas As New List(Of ColunaBD)

        'VALORES DA TABELA
        Nome = "tb02IntervalosDoFuncionario"
        TabelaQueReferesacolunaComoPrimary = "tb02CategoriasDeIntervalo"
        ' This is the column that is flagged True in the category table, so the two functions
        ' agree on the key name.
        ColunaQueSeraPrimaryKey = "CodigoCategoriaIntervalo"
        Valores = ""

        'Os nomes das colunas
        NomeDasColunas.Add(New ColunaBD("Numeracao", "int", False))
        ' Declared VARCHAR(25) exactly as in the category table, so its values have the same form
        ' as the referenced column.
        NomeDasColunas.Add(New ColunaBD("CodigoCategoriaIntervalo", "VARCHAR(25)", False))
        NomeDasColunas.Add(New ColunaBD("CodigoFuncionario", "VARCHAR(25)", False))
        ' In this table the True flag goes to CodigoIntervaloDoFuncionario, not to the category
        ' column.
        NomeDasColunas.Add(New ColunaBD("CodigoIntervaloDoFuncionario", "VARCHAR(25)", True))

        NomeDasColunas.Add(New ColunaBD("DataRegisto", "date", False))
        NomeDasColunas.Add(New ColunaBD("DataHoraInicio", "date", False))
        NomeDasColunas.Add(New ColunaBD("DataHoraFim", "date", False))
        NomeDasColunas.Add(New ColunaBD("TempoDecorrido", "int", False))
        NomeDasColunas.Add(New ColunaBD("TempoMinimo", "int", False))
        NomeDasColunas.Add(New ColunaBD("TempoMaximo", "int", False))
        NomeDasColunas.Add(New ColunaBD("AbriuIntervalo", "bit", False))
        NomeDasColunas.Add(New ColunaBD("FechouIntervalo", "bit", False))
        NomeDasColunas.Add(New ColunaBD("EhDescontavel", "bit", False))
        NomeDasColunas.Add(New ColunaBD("DescricaoInicial", "VARCHAR(200)", False))
        NomeDasColunas.Add(New ColunaBD("DescricaoFinal", "VARCHAR(200)", False))
        NomeDasColunas.Add(New ColunaBD("Excluido", "bit", False))
        NomeDasColunas.Add(New ColunaBD("CodigoPaginaLivro", "VARCHAR(25)", False))


        ' Same call shape as the category function. Only the referenced table and key column
        ' differ.
        Resultado = TabelaDoBanco.CRIAR_UMA_TABELA(St_Destino, Nome, NomeDasColunas, ColunaQueSeraPrimaryKey, TabelaQueReferesacolunaComoPrimary)

        TB_RH_ADICIONAT_TABELA_DE_INTERVALOS = Resultado

    End Function

End Module
