' Builds the rows of a candidate list report by reading every candidate whose Estado is 'Normal'
' from tb02Candidatos over OleDb, one object per database row. For each row the shared function
' copies code, name and gender, derives age from the birth date, and looks up the category name by
' its code. It then stamps the same company header, footer, title, signature line and logo path
' onto the item. The connection is opened before the Try, so a failed Open propagates without
' entering Finally. Once it is open, the reader and connection are closed even when a read throws.
Imports Lanrobex
Imports System.Data.OleDb
Imports Torvalor

Public Class CandidatoListaRELATORIO01
    ''' <summary>
    ''' O numero do funcionario
    ''' </summary>
    Public Property Numero As String
    ''' <summary>
    ''' Todos os nomes do funcionario
    ''' </summary>
    Public Property NomeCompleto As String
    Public Property NomeCategoria As String
    Public Property Genero As String
    Public Property Idade As Integer
    Public Property CodigoCandidato As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property DESIGNACAO_DA_EMPRESA As String
    Public Property DataAssinatura As String
    Public Property NomeDoGerente As String
    Public Property NomeDoChefeDoRH As String
    Public Property NomeDoUsuario As String
    Public Property TotalCandidatos As Integer
    Public Property Foto As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property CabecalhoDoRelatorio As String

    Public Shared Function LISTAR_RESUMIDA_DE_FUNCIONARIOS_GERAL() As List(Of CandidatoListaRELATORIO01)
        Dim cn As New OleDbConnection, cmd As New OleDbCommand
        Dim dr As OleDbDataReader = Nothing
        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cn.Open()
        Try
        Dim frase_Filtro, frase_SQL As String

        frase_Filtro = " where Estado = 'Normal'"
        ' The column order here fixes the ordinals read below, so reordering or adding columns
        ' means updating every GetString and GetDateTime index.
        frase_SQL = "CodigoCandidato, Nome, Genero, CodigoCategoriaFuncionario, DataNascimento, DataInscricao"
        cmd.CommandText = "SELECT " & frase_SQL & " FROM tb02Candidatos" & frase_Filtro & ""
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        ' GetString and GetDateTime throw on a NULL column, which aborts the whole list; the
        ' Finally block still closes the reader and connection.
        dr = cmd.ExecuteReader
        Dim Lista01 As New List(Of CandidatoListaRELATORIO01)

        Dim Numero As Integer = 0
        Dim CodCat As String
        Dim DataNascimento, DataInscricao As Date
        Dim Categorias As CategoriaFuncionario
        Do While dr.Read
            Dim mIten As New CandidatoListaRELATORIO01
            ' Numero is the 1-based read position; it is passed with length argument 2 before
            ' being stored as the item's number string.
            Numero = Numero + 1
            mIten.Numero = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero, 2)
            mIten.CodigoCandidato = dr.GetString(0)
            mIten.NomeCompleto = dr.GetString(1)
            mIten.Genero = dr.GetString(2)
            CodCat = dr.GetString(3)
            DataNascimento = dr.GetDateTime(4)
            DataInscricao = dr.GetDateTime(5)
            ' Age depends only on the birth date; DataInscricao is read but not stored on the
            ' item.
            mIten.Idade = CInt(Nvuo.Calcula_idade(DataNascimento))

            Categorias = New CategoriaFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            mIten.NomeCategoria = Categorias.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(CodCat)
            mIten.DESIGNACAO_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            mIten.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Dim cabecalho, CabecalhoDataCidade As String
            ' Header is address, NIF line, Tel line, then province with "-Angola" appended, all
            ' upper-cased; e.g. Provincia "Luanda" ends the header with "LUANDA-ANGOLA".
            cabecalho = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            CabecalhoDataCidade = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            mIten.CabecalhoDoRelatorio = UCase(cabecalho & CabecalhoDataCidade)


            mIten.TITULO_DO_RELATORIO = "LISTA DE CANDIDATOS"
            mIten.NomeDoChefeDoRH = UCase(NAVEGANDO.NÓS_SOMOS.Gerente)
            mIten.NomeDoGerente = UCase(NAVEGANDO.NÓS_SOMOS.Gerente)
            ' The signature line comes from the current clock per row, e.g. day 5, month 3 gives
            ' "<City>, AOS 5 de <name returned for 3> de <year>".
            mIten.DataAssinatura = NAVEGANDO.NÓS_SOMOS.City & ", AOS " & Now.Day & " de " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year
            mIten.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' This is the running count at this row, so the first item holds 1 and only the last
            ' item holds the full number of candidates.
            mIten.TotalCandidatos = Numero


            Lista01.Add(mIten)
        Loop
        Return Lista01
        Finally
            ' The reader is closed before the connection, and this runs even after the Return
            ' inside Try.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
    End Function
End Class
