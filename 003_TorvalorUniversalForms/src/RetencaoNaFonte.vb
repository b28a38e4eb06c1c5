' Withholding-tax categories read and written through tb011RetencoesNaFonte. Every read goes
' through one private LISTAR, which adds a condition to a fixed SELECT, sorts by name and turns
' null rate and flags into 0 and False. Single lookups take the first row found or else a new
' empty instance, so callers never receive Nothing. ADICIONAR numbers each new row through Buscas
' and leaves its AGT codes blank. ACTUALIZAR changes only the name and the rate.
Imports Torvalor

''' <summary>
''' A withholding-tax category (tb011RetencoesNaFonte): its name, its rate and the AGT codes the
''' services copy. The connection string is passed to each shared method.
''' </summary>
Public Class RetencaoNaFonte
    Public Property CodigoCategoriaIpu As String
    Public Property Designacao As String
    Public Property TaxaIPU As Double
    Public Property Activo As Boolean
    Public Property Padrao As Boolean
    Public Property CodigoTipoRetencaoAGT As String
    Public Property DescricaoRetencaoAGT As String

    ''' <summary>
    ''' Condicao50 is either "" or a fragment starting with a space, such as " WHERE Designacao =
    ''' ?". Its ? marks take the values of Valores50 in order.
    ''' </summary>
    Private Shared Function LISTAR(ByVal String_de_conexao50 As String, ByVal Condicao50 As String, ByVal ParamArray Valores50() As Object) As List(Of RetencaoNaFonte)
        Dim Sql As String = "SELECT CodigoCategoriaIpu, Designacao, TaxaIPU, Activo, Padrao, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT FROM tb011RetencoesNaFonte" & Condicao50 & " ORDER BY Designacao"
        ' A null AGT column becomes "" through ToString, and a null rate becomes 0.
        Return LER_LINHAS(String_de_conexao50, Sql, Valores50).Select(Function(L) New RetencaoNaFonte With {
            .CodigoCategoriaIpu = L(0).ToString, .Designacao = L(1).ToString, .TaxaIPU = If(IsDBNull(L(2)), 0, CDbl(L(2))),
            .Activo = Not IsDBNull(L(3)) AndAlso CBool(L(3)), .Padrao = Not IsDBNull(L(4)) AndAlso CBool(L(4)),
            .CodigoTipoRetencaoAGT = L(5).ToString, .DescricaoRetencaoAGT = L(6).ToString}).ToList()
    End Function

    Public Shared Function LISTAR_TODAS(ByVal String_de_conexao50 As String) As List(Of RetencaoNaFonte)
        Return LISTAR(String_de_conexao50, "")
    End Function

    ''' <summary>
    ''' The names, of the active categories only when SoActivas50 is True.
    ''' </summary>
    Public Shared Function LISTAR_NOMES_TODAS_RETENCOES(ByVal String_de_conexao50 As String, ByVal SoActivas50 As Boolean) As List(Of String)
        ' Only the names are kept, still in Designacao order.
        Return LISTAR(String_de_conexao50, If(SoActivas50, " WHERE Activo = True", "")).Select(Function(R) R.Designacao).ToList()
    End Function

    ''' <summary>
    ''' An unknown code gives an empty category (rate 0).
    ''' </summary>
    Public Shared Function BUSCAR_UMA_RETENCAO_POR_CODIGO(ByVal String_de_conexao50 As String, ByVal Codigo50 As String) As RetencaoNaFonte
        ' With no row, FirstOrDefault gives Nothing and a new instance takes its place: text
        ' fields Nothing, rate 0, both flags False.
        Return If(LISTAR(String_de_conexao50, " WHERE CodigoCategoriaIpu = ?", Codigo50).FirstOrDefault(), New RetencaoNaFonte)
    End Function

    Private Shared Function BUSCAR_POR_NOME(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As RetencaoNaFonte
        ' Only the first row read counts when several categories share a name.
        Return If(LISTAR(String_de_conexao50, " WHERE Designacao = ?", Designacao50).FirstOrDefault(), New RetencaoNaFonte)
    End Function

    Public Shared Function BUSCAR_CODIGO_POR_NOMO(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As String
        ' "" & turns the Nothing code of an empty instance into "".
        Return "" & BUSCAR_POR_NOME(String_de_conexao50, Designacao50).CodigoCategoriaIpu
    End Function

    Public Shared Function BUSCAR_TAXA_DE_UM_IPU_POR_NOME(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As Double
        ' An unknown name gives a rate of 0.
        Return BUSCAR_POR_NOME(String_de_conexao50, Designacao50).TaxaIPU
    End Function

    ''' <summary>
    ''' Adds an active category and returns its code, "IPU0" and the new number.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal String_de_conexao50 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao50, "tb011RetencoesNaFonte", "Numeracao")
        ' With Numeracao 7, the code is "IPU07".
        Dim Codigo As String = "IPU0" & Numeracao
        ' A new category starts active, not the default, with both AGT fields blank.
        Dim Sql As String = "INSERT INTO tb011RetencoesNaFonte (Numeracao, CodigoCategoriaIpu, Designacao, TaxaIPU, Activo, Padrao, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) VALUES (?, ?, ?, ?, True, False, '', '')"
        EXECUTAR(String_de_conexao50, Sql, Numeracao, Codigo, Designacao50, Taxa50)
        Return Codigo
    End Function

    Public Shared Function ACTUALIZAR(ByVal String_de_conexao50 As String, ByVal Codigo50 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double) As Boolean
        ' True only when exactly one row changed. Activo, Padrao and the AGT fields are left as
        ' they were.
        Return EXECUTAR(String_de_conexao50, "UPDATE tb011RetencoesNaFonte SET Designacao = ?, TaxaIPU = ? WHERE CodigoCategoriaIpu = ?", Designacao50, Taxa50, Codigo50) = 1
    End Function

End Class
