' Builds the rows of a report on access rights (privileges), one row per right joined to its
' module. The constructor only stores a connection string. The list method reads every right with
' its module through OleDb and adds one new instance per row. Each row also gets the same company,
' header, footer and signature text, copied from shared global objects. A report can therefore
' read those values from any row.
Imports System.IO.Directory
Imports System.Data.OleDb
Imports Torvalor.Soldevan.VrGrafico
Imports Torvalor.Soldevan.VrGrafico.ControlosDinamicos
Imports Lanrobex.conversaoparanumerosFORMAS
Imports Lanrobex.conversaoparanumeros
Imports Lanrobex.programador
Imports Lanrobex.NAVEGANDO
Imports Lanrobex.VariaisGlobais
Imports Lanrobex.MetodosGlobais
Imports System.Net.Mail
Imports Microsoft.Reporting.WinForms
Imports System


Public Class DireitosRELATORIO1


    ''' <summary>
    ''' The first seven properties describe one right and its module as read from the database. The
    ''' remaining public properties hold header, footer, logo and signature text, which the list
    ''' method sets on each row.
    ''' </summary>
    Public Property CodigoDireito As String
    Public Property NomeDireito As String
    Public Property CodigoModulo As String
    Public Property NomeModulo As String
    Public Property DetalhesDoDireito As String
    Public Property ApelidoDoModulo As String
    Public Property ApelidoDoDireito As String
    Public Property NumeroOrdem As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoUsuario As String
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
    '------------------------------
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    '----------------------------------------
    Public Property InfoCertificadoAGT As String
    Public Property CabecalhoDoRelatorio As String
    '------------------------------------------
    Public Property AnoFiscal As Integer
    '------------------------------------------
    Private Property String_de_conexao_local80 As String 'String de conexao local
    '--------------------------------------------------
    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' Kept so that each row built by the list method can be constructed with the same
        ' connection string.
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    '------------------------------------------------------
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal CodigoModulo50 As String) As List(Of DireitosRELATORIO1)
        ' The connection is opened before the Try, so a failed Open reaches the caller with
        ' nothing to close. Once it is open, the Finally closes it on every exit, including an
        ' exception thrown while reading.
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        '-------------------------------------------------------
        Dim Coluna, Comando_SQL, Condicao, Tabela As String
        Dim Leitor As OleDbDataReader
        '-------------------------------------------------------
        Dim Lista As List(Of DireitosRELATORIO1)
        Dim NumeroOrdem As Integer
        '----------------------------------------
        Coluna = "D.CodigoDireito, D.Designacao, D.Observacao, D.CodigoModulo, D.Apelido, M.Designacao, M.Apelido"
        ' The join sits in the WHERE clause, so only rights whose CodigoModulo matches a module
        ' row are returned. The CodigoModulo50 argument is not part of the query.
        Condicao = " WHERE D.CodigoModulo = M.CodigoModulo"
        Tabela = "Tb00Direitos As D, Tb00Modulos as M"
        Comando_SQL = "SELECT " & Coluna & " FROM " & Tabela & "" & Condicao & ""
        Comando.CommandText = Comando_SQL
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Leitor = Comando.ExecuteReader()
        '-------------------------------------------------------
        Lista = New List(Of DireitosRELATORIO1)
        NumeroOrdem = 0
        While Leitor.Read()
            ' Running row number starting at 1. It is passed with a length of 3 to build the text
            ' of NumeroOrdem.
            NumeroOrdem = NumeroOrdem + 1
            Dim Item As New DireitosRELATORIO1(Me.String_de_conexao_local80)
            Item.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            ' Columns are read by position in the order of Coluna: index 1 is the right's
            ' Designacao and index 5 the module's. A NULL in any column except index 2 fails the
            ' implicit conversion to String. Index 2 goes through Convert.ToString, which turns
            ' DBNull into an empty string.
            Item.CodigoDireito = Leitor.Item(0)
            Item.NomeDireito = Leitor.Item(1)
            Item.DetalhesDoDireito = Convert.ToString(Leitor.Item(2))
            Item.CodigoModulo = Leitor.Item(3)
            Item.ApelidoDoDireito = Leitor.Item(4)
            Item.NomeModulo = Leitor.Item(5)
            Item.ApelidoDoModulo = Leitor.Item(6)
            If UCase(CodigoModulo50) = "TODOS" Then
                Item.TituloDoRelatorio = "GESTÃO DE PRIVILÉGIOS"
            Else
                Item.TituloDoRelatorio = "GESTÃO DE PRIVILÉGIOS de [" & Item.NomeModulo & "]"
            End If
            '--------------------------------------------------
            Dim Licenca, EnderecoPostal, Bairro, Cidade, NomeDaEmpresa, CaminhoFOTO1, CaminhoFOTO2, _
            NoEmail, Telefones, DN As String
            Licenca = ""
            EnderecoPostal = ""
            NomeDaEmpresa = ""
            CaminhoFOTO1 = ""
            CaminhoFOTO2 = ""
            Telefones = ""
            NoEmail = ""
            Bairro = ""
            DN = ""
            Cidade = ""
            ' Company data comes from the shared NÓS_SOMOS object and is re-read for each row,
            ' giving identical values on every row.
            Licenca = NÓS_SOMOS.Contribuinte
            NoEmail = NÓS_SOMOS.Email
            Telefones = NÓS_SOMOS.Telefones
            EnderecoPostal = NÓS_SOMOS.Sede
            NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
            CaminhoFOTO1 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            CaminhoFOTO2 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            '------------------------------------------------------------------------------------    
            Dim Contas As New Lanrobex.ContaBancariaINF(dalbenia.String_de_Conexao)
            Contas = NÓS_GOSTAMOS.DE_BANCOS
            DN = Contas.DadosDasContas
            ' ------------------------------------------------------------------------------------------------
            Item.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            Item.NIFDaEmpresa = Licenca
            Item.EmailDaEmpresa = NoEmail
            Item.DadoTelefonico = Telefones
            Item.EnderecoDaEmpresa = EnderecoPostal
            Dim str1, str2, str3, str4 As String
            str1 = "NIF: " & Item.NIFDaEmpresa & vbNewLine
            str2 = "ENDEREÇO: " & Item.EnderecoDaEmpresa & vbNewLine
            str3 = "EMAIL: " & Item.EmailDaEmpresa & vbNewLine
            str4 = "TELEFONE: " & Item.DadoTelefonico
            Item.CabecalhoDoRelatorio = UCase(str1 & str2 & str3 & str4)
            Item.RodapePublicidadeJALNEVAN = "ANGO GESTÃO - Simplificamos o seu trabalho"
            ' This replaces the literal on the line above, so the returned value is the one the
            ' row keeps.
            Item.RodapePublicidadeJALNEVAN = DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN(0)
            Item.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            Item.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            Item.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Item.NomeDoUsuario = EU2.NOME_COMPLETO
            ' The signing person is the current user from EU2, not a separate field.
            Item.NomeDoResponsavel = Item.NomeDoUsuario
            Item.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            Item.TelefoneEmpresa = NÓS_SOMOS.Telefones
            Item.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa
            Dim Dia, Mes As String
            Dia = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Day, month name and year come from the clock at the moment each row is built. The
            ' result follows the pattern "<PROVINCE>, AOS <day> DE <month name> DE <year>".
            Item.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & Mes & " DE " & Now.Year
            '--------------------------------------------------------------------
            Lista.Add(Item)
        End While
        ' This closes on normal completion. The Finally then closes again, which an
        ' OleDbConnection accepts without error.
        Conexao.Close()
        Return Lista
        Finally
            Conexao.Close()
        End Try
    End Function
    '--------------------------------------------------
End Class
