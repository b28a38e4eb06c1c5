Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Checks of the text typed in the forms. Each returns True when the text may be saved. Texts go
''' into SQL and XML, so quotes, semicolons and the like count as strange characters.
''' </summary>
Public Class Validar

    Private Shared Function Confere(ByVal Texto50 As String, ByVal Padrao50 As String) As Boolean
        Return Regex.IsMatch(If(Texto50, "").Trim, Padrao50)
    End Function

    ''' <summary>
    ''' Letters (accented too), digits, spaces and . , - _ / ( ) &amp; º ª : @ only. Empty text has
    ''' none of the others.
    ''' </summary>
    Public Shared Function Nao_existem_Caracteres_estranhos(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^[\p{L}\p{N}\s.,\-_/()&ºª:@]*$")
    End Function

    ''' <summary>
    ''' Letters, digits, spaces and - _ . @ ! # $ * + only; no quote, semicolon or equals sign.
    ''' </summary>
    Public Shared Function NAO_EXISTEM_CARACTERES_ESTRANHOS_DE_SENHA(ByVal Texto50 As String) As Boolean
        Return Regex.IsMatch(If(Texto50, ""), "^[\p{L}\p{N}\s\-_.@!#$*+]*$")
    End Function

    Public Shared Function Qualquer_campo_de_texto_nao_vazio(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50) <> ""
    End Function

    Public Shared Function Nome_com_mais_de_1_caracteres(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50).Length > 1 And Nao_existem_Caracteres_estranhos(Texto50)
    End Function

    ''' <summary>
    ''' A person's name: two or more characters, letters, spaces, dots and hyphens only.
    ''' </summary>
    Public Shared Function NomeDePessoa(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^\p{L}[\p{L}\s.\-]+$")
    End Function

    ''' <summary>
    ''' A place name (country, province, municipality, city): as a person's name.
    ''' </summary>
    Public Shared Function NomeDePais(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    Public Shared Function NomeDaProvincia(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    Public Shared Function NomeDoMunicipio(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    Public Shared Function NomeDeCidade(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    Public Shared Function NaturalidadeDapessoa(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    Public Shared Function NacionalidadeDapessoa(ByVal Texto50 As String) As Boolean
        Return NomeDePessoa(Texto50)
    End Function

    ''' <summary>
    ''' Free descriptive text (company name, address, registry): two or more characters with no
    ''' strange ones.
    ''' </summary>
    Public Shared Function NomeDeEmpresa(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function DesignacaoComercial(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function SedeDaEmpresa(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function ObjectoSocialDaEmpresa(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function RegistoComercial(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function NomeRua(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function MoradaDaPessoa(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function Endereco_ou_morada(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function EnderecoDetalhadoAGT(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function TamanhoDaEmpresa(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    ''' <summary>
    ''' The SAF-T accounting basis, one capital letter: the company form offers "F" (invoicing).
    ''' </summary>
    Public Shared Function SistemaContabilisticoAGT(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^[A-Z]$")
    End Function

    Public Shared Function ActividadeEconomicaAGT(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function RegimeDoIVA(ByVal Texto50 As String) As Boolean
        Return Nome_com_mais_de_1_caracteres(Texto50)
    End Function

    Public Shared Function IdDoEstabelecimentoAGT(ByVal Texto50 As String) As Boolean
        Return Qualquer_campo_de_texto_nao_vazio(Texto50) And Nao_existem_Caracteres_estranhos(Texto50)
    End Function

    ''' <summary>
    ''' Nine to fifteen digits, an optional leading "+" and spaces between: "923 456 789" passes.
    ''' </summary>
    Public Shared Function Telefone(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^\+?(\d\s?){9,15}$")
    End Function

    ''' <summary>
    ''' Optional: empty text passes, else as a phone number.
    ''' </summary>
    Public Shared Function FAX(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50) = "" OrElse Telefone(Texto50)
    End Function

    Public Shared Function Email(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^[\w.\-+]+@[\w\-]+(\.[\w\-]+)+$")
    End Function

    ''' <summary>
    ''' Optional: empty text passes, else a host name with a dot, with or without http(s)://.
    ''' </summary>
    Public Shared Function Site(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50) = "" OrElse Confere(Texto50, "^(https?://)?[\w\-]+(\.[\w\-]+)+(/\S*)?$")
    End Function

    Public Shared Function EnderecoFacebook(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50) = "" OrElse Confere(Texto50, "^[\w.\-/:@]+$")
    End Function

    ''' <summary>
    ''' Optional: empty text passes, else three to ten letters, digits, spaces or hyphens.
    ''' </summary>
    Public Shared Function CodigoPostal(ByVal Texto50 As String) As Boolean
        Return Trim(Texto50) = "" OrElse Confere(Texto50, "^[\p{L}\d\s\-]{3,10}$")
    End Function

    ''' <summary>
    ''' A door number such as "12", "12-A" or "S/N".
    ''' </summary>
    Public Shared Function NumeroPorta(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^[\p{L}\d/\-\s]{1,10}$")
    End Function

    ''' <summary>
    ''' The identity card number: nine digits, two letters, three digits ("004567890LA041").
    ''' </summary>
    Public Shared Function NumeroDoBilhete(ByVal Texto50 As String) As Boolean
        Return Confere(UCase(Texto50), "^\d{9}[A-Z]{2}\d{3}$")
    End Function

    ''' <summary>
    ''' A person's tax number is the identity card number.
    ''' </summary>
    Public Shared Function Num_ContribuintePessoal(ByVal Texto50 As String) As Boolean
        Return NumeroDoBilhete(Texto50)
    End Function

    ''' <summary>
    ''' A company's tax number: ten digits.
    ''' </summary>
    Public Shared Function Num_ContribuinteEmpresarial(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^\d{10}$")
    End Function

    Public Shared Function NumeroINSS(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^\d{1,15}$")
    End Function

    ''' <summary>
    ''' A vehicle plate: letters and digits in groups split by hyphens or spaces ("LD-12-34-AB").
    ''' </summary>
    Public Shared Function MATRICULA_DE_VIATURA(ByVal Texto50 As String) As Boolean
        Return Confere(UCase(Texto50), "^[A-Z0-9]{2,3}([\-\s]?[A-Z0-9]{2,3}){2,3}$")
    End Function

    ''' <summary>
    ''' Three letters, as ISO 4217 names currencies ("AOA").
    ''' </summary>
    Public Shared Function CodigoDaMoeda(ByVal Texto50 As String) As Boolean
        Return Confere(Texto50, "^[A-Z]{3}$")
    End Function

    Public Shared Function PRECO_DE_PRODUTO(ByVal Texto50 As String) As Boolean
        Return IsNumeric(Texto50) AndAlso CDbl(Texto50) > 0
    End Function

    Public Shared Function CapitalSocial(ByVal Texto50 As String) As Boolean
        Return IsNumeric(Texto50) AndAlso CDbl(Texto50) >= 0
    End Function

    ''' <summary>
    ''' A percentage from 0 to 100.
    ''' </summary>
    Public Shared Function TAXA(ByVal Texto50 As String) As Boolean
        Return IsNumeric(Texto50) AndAlso CDbl(Texto50) >= 0 AndAlso CDbl(Texto50) <= 100
    End Function

    ''' <summary>
    ''' The age on today's date lies between the two limits, both included.
    ''' </summary>
    Public Shared Function IdadeNumIntervalo(ByVal DataDeNascimento50 As Date, ByVal IdadeMinima50 As Integer, ByVal IdadeMaxima50 As Integer) As Boolean
        Dim Idade As Integer = Now.Year - DataDeNascimento50.Year
        If DataDeNascimento50.Date > Now.Date.AddYears(-Idade) Then Idade -= 1
        Return Idade >= IdadeMinima50 And Idade <= IdadeMaxima50
    End Function

    Public Shared Function FotoQueExisteMesmo(ByVal Caminho50 As String) As Boolean
        Return Trim(Caminho50) <> "" AndAlso File.Exists(Caminho50)
    End Function

End Class
