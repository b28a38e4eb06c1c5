' Builds report rows that list municipalities with their provinces. Each row also carries the
' issuing company's header, footer, logo paths, the current user's name and a dated signature
' line. The class is both the row type and its loader: the constructor stores a connection string,
' and the listing function runs an OleDb join of the municipality and province tables, creating
' one new instance per returned record. Company and user data are read from shared objects again
' for every record, so all rows carry the same header values.
Option Explicit On
Imports System.Data.OleDb
Imports System
Imports Torvalor
Imports Lanrobex


Public Class TerritoriosRELATORIO1
    Public Property CodigoComuna As String
    Public Property NomeComuna As String
    Public Property CodigoMunicipio As String
    Public Property NomeMunicipio As String
    Public Property CodigoPais As String
    Public Property NomePais As String
    Public Property CodigoProvincia As String
    Public Property NomeProvincia As String
    Public Property NumeroOrdemMunicipio As String
    Public Property NomeDoUsuario As String
    Public Property NumeroOrdem As Integer
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property NomeEmpresa As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property InfoCertificadoAGT As String
    Public Property CabecalhoDoRelatorio As String
    Public Property AnoFiscal As Integer
    ''' <summary>
    ''' Set only by the constructor and handed on to every row object the listing creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(IdProvincia50 As String) As List(Of TerritoriosRELATORIO1)
        Dim Descricao501 As String = "DIVISÃO ADMINISTRACTIVO DE UMA PROVÍNCIA"
        ' OleDb binds ? placeholders by position, so this fragment and the single parameter added
        ' below must stay in step.
        Dim IdProvincia90 As String = " AND M.CodigoProvincia = ?"
        If UCase(IdProvincia50) = "TODAS" Or UCase(IdProvincia50) = "TODOS" Or UCase(IdProvincia50) = "VAZIO" Then

            IdProvincia90 = ""
            ' This title is chosen once, before the loop, and copied into every row.
            Descricao501 = "DIVISÃO ADMINISTRACTIVO DO APÍS"
        End If

        Using con As New OleDbConnection
        Dim cmd As New OleDbCommand
        con.ConnectionString = String_de_conexao_local80
        con.Open()

        Dim parte001 As String = "M.CodigoMunicipio, M.CodigoProvincia, M.Designacao, M.EhCapital,"
        Dim parte002 As String = "M.Excluido, M.Numeracao,"
        Dim parte003 As String = "P.Designacao, P.EhCapital, P.CodigoPais"
        Dim parte012 As String = parte001 + parte002 + parte003
        ' The join is written as a WHERE condition, so municipalities whose province code has no
        ' match in the province table are left out.
        Dim ParteWHERE As String = " WHERE M.CodigoProvincia = P.CodigoProvincia" & IdProvincia90 & ""
        ' Sorting by province name and then municipality number groups the rows by province for
        ' the report.
        Dim parteORDER As String = " ORDER BY P.Designacao, M.Numeracao"
        Dim PartTabelas As String = "Tb00Municipios As M, Tb00Provincias as P"
        Dim strSql1 As String = "SELECT " + parte012 + " FROM " + PartTabelas + "" + ParteWHERE + "" + parteORDER + ""
        cmd.CommandText = strSql1
        cmd.CommandType = CommandType.Text
        cmd.Connection = con
        ' The parameter is added only when the filter fragment is present, keeping the placeholder
        ' and parameter counts equal.
        If IdProvincia90 <> "" Then
            cmd.Parameters.AddWithValue("@CodigoProvincia", If(IdProvincia50, ""))
        End If

        Using leitor1 As OleDbDataReader = cmd.ExecuteReader()
        Dim listaDeObjectos As New List(Of TerritoriosRELATORIO1)

        Dim contador As Integer = 0
        While leitor1.Read() = True
            contador = contador + 1
            Dim myObject As New TerritoriosRELATORIO1(String_de_conexao_local80)
            ' Reader indexes follow the SELECT list in order: 0 municipality code, 1 province
            ' code, 2 municipality name, 3 and 4 flags, 5 numbering, 6 province name, 7 flag, 8
            ' country code. Reordering parte001 to parte003 shifts every index.
            myObject.CodigoMunicipio = leitor1(0)
            myObject.CodigoProvincia = leitor1(1)
            myObject.NomeMunicipio = leitor1(2)
            Dim EhCapital As Boolean = CBool(leitor1(3))
            Dim Excluido As Boolean = CBool(leitor1(4))
            ' The Numeracao column is implicitly converted to the Integer NumeroOrdem.
            myObject.NumeroOrdem = leitor1(5)
            myObject.NomeProvincia = leitor1(6)
            Dim EhCapital2 As Boolean = CBool(leitor1(7))
            myObject.CodigoPais = leitor1(8)


            myObject.TituloDoRelatorio = Descricao501

            Dim Parte_Fixa_Do_Cabecalho1 As String, Parte_Fixa_Do_Cabecalho2 As String, Parte_Fixa_Do_Cabecalho3 As String, Parte_Fixa_Do_Cabecalho4 As String

            Dim ContribuinteDaEmpresa As String = ""
            Dim EndereçoDaEmpresa As String = ""

            Dim NomeDaEmpresa1 As String = ""
            Dim LogoPrimario As String = ""

            Dim FundoMarca As String = "", telefonesDaEmpresa As String = "", EmailDaEmpresa1 As String = "", WebSiteDaEmpresa As String = "", DadosDaContaDaEmpresa As String = ""

            ContribuinteDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            EmailDaEmpresa1 = NAVEGANDO.NÓS_SOMOS.Email

            telefonesDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            EndereçoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            NomeDaEmpresa1 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            LogoPrimario = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FundoMarca = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

            Dim rrrr As New ContaBancariaINF(dalbenia.String_de_Conexao)
            rrrr = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS

            DadosDaContaDaEmpresa = rrrr.DadosDasContas


            myObject.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            myObject.NIFDaEmpresa = ContribuinteDaEmpresa
            myObject.EmailDaEmpresa = EmailDaEmpresa1
            myObject.DadoTelefonico = telefonesDaEmpresa
            myObject.EnderecoDaEmpresa = EndereçoDaEmpresa
            Parte_Fixa_Do_Cabecalho1 = "NIF: " & myObject.NIFDaEmpresa & vbNewLine
            Parte_Fixa_Do_Cabecalho2 = "ENDEREÇO: " & myObject.EnderecoDaEmpresa & vbNewLine
            Parte_Fixa_Do_Cabecalho3 = "EMAIL: " & myObject.EmailDaEmpresa & vbNewLine
            Parte_Fixa_Do_Cabecalho4 = "TELEFONE: " & myObject.DadoTelefonico
            ' The four labelled parts are joined and uppercased as a whole, giving four lines
            ' (NIF, ENDEREÇO, EMAIL, TELEFONE). Only the last part has no trailing line break.
            myObject.CabecalhoDoRelatorio = UCase(Parte_Fixa_Do_Cabecalho1 & Parte_Fixa_Do_Cabecalho2 & Parte_Fixa_Do_Cabecalho3 & Parte_Fixa_Do_Cabecalho4)
            myObject.RodapePublicidadeJALNEVAN = "ANGO GESTÃO - Simplificamos o seu trabalho"
            myObject.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()

            myObject.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

            myObject.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            myObject.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            myObject.NomeDoUsuario = EU2.NOME_COMPLETO


            myObject.NomeDoResponsavel = myObject.NomeDoUsuario
            'PARA SABER QUAL É A EMPRESA EMITENTE
            myObject.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            myObject.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            myObject.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            Dim conv123 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Designacao_do_mes As String

            Designacao_do_mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' The result has the form "<PROVINCE>, AOS <day> DE <month name> DE <year>", built
            ' from the company's province and the current clock.
            myObject.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & conv123 & " DE " & Designacao_do_mes & " DE " & CStr(Now.Year)

            ' Each record produces its own row object, even though the company fields are
            ' identical across rows.
            listaDeObjectos.Add(myObject)


        End While
        con.Close()
        ' When no records match, an empty list is returned rather than Nothing. The enclosing
        ' Using blocks dispose the reader and the connection as the function returns.
        Return listaDeObjectos
        End Using
        End Using
    End Function

End Class
