' Reads the debit-note rows stored under one document id and turns each into a report row object.
' LISTAR_TODOS_KILAPI_DADOS opens an OleDb connection and runs a parameterised SELECT on
' tb100NotaDeDebito. For each returned row it fills a NotaDebitoRELATORIO with the row's fiscal
' year, the company identity, a contact header, bank details, a signature date and fixed footer
' texts. The usage mode decides whether the company block comes from the programador data or from
' NAVEGANDO.NÓS_SOMOS.
Imports Lanrobex

''' <summary>
''' One report row; every text property is a plain string filled by LISTAR_TODOS_KILAPI_DADOS.
''' </summary>
Public Class NotaDebitoRELATORIO


  ''' <summary>
  ''' Position of the row in the result, counting from 1 for the first row read.
  ''' </summary>
  Public Property NumeroOrdem As Integer
  Public Property AnoFiscal As Integer
  Public Property CodigoCliente As String ' KILAPI5
  Public Property IdDocumento As String ' KILAPI5

  Public Property NomeCliente As String ' KILAPI5
  Public Property RodapeDespedida1 As String ' KILAPI5
  Public Property NarrativaDaNota As String ' KILAPI5
  Public Property DataEmissaDaNota As String ' KILAPI5
  Public Property TituloDoRelatorio As String ' KILAPI5
  Public Property CabecalhoDoRelatorio As String ' KILAPI5

  Public Property NomeDaEmpresa As String ' KILAPI5
  Public Property DataAssinatura As String ' KILAPI5
  Public Property NomeCompletoDoUsuario As String ' KILAPI5
  Public Property NomeDoGerente As String ' KILAPI5
  Public Property NomeDeUsuario As String ' KILAPI5
  Public Property InfBancariaDaEmpresa As String ' KILAPI5
  Public Property InfDoCliente As String ' KILAPI5
  Public Property InfSobreDivida As String ' KILAPI5
  Public Property InfDe2Via As String ' KILAPI5
  Public Property NifDaEmpresa As String ' KILAPI5
  Public Property EnderecoDaEmpresa As String ' KILAPI5
  Public Property DadoTelefonico As String ' KILAPI5
  Public Property EmailDaEmpresa As String ' KILAPI5
  Public Property LogoDaEmpresa As String ' KILAPI5
  Public Property FotoDoFundo As String ' KILAPI5

  Public Property ObservacaoDeImpostos01 As String ' KILAPI5
  Public Property RodapePublicidadeJALNEVAN As String ' KILAPI5
  Public Property AuxNomeProdutoDetalhadoFP As String ' KILAPI5
  Public Property AuxCorDoModeloDaFactura As String ' KILAPI5
  Public Property LegendaModoDeUso As String ' KILAPI5
  Public Property InfoCertificadoAGT As String ' KILAPI5
 

  ''' <summary>
  ''' Returns one object per matching row, in the order the reader yields them, and an empty list
  ''' when nothing matches. The Finally block closes the connection even when reading throws.
  ''' </summary>
  Public Shared Function LISTAR_TODOS_KILAPI_DADOS(Id_Documento50 As String) As List(Of NotaDebitoRELATORIO)
    Dim Narrativa, Sql, Where As String
    Dim ConnectioN As New System.Data.OleDb.OleDbConnection
    Dim cmd As New System.Data.OleDb.OleDbCommand
    '___
    'Tenho que abrir a coneccao com 
    'a base Dados
    ConnectioN.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
    ' Open sits before the Try, so a failed open propagates without reaching the Finally.
    ConnectioN.Open()
    Try
    '
    Dim Campos1 As String = "CodigoNotaDebito,"
    Dim Campos2 As String = "CodigoCaeNata, IdDocumentoDeOrigem, CodigoTipoDocumento, ValorDaNota, DataRegistoDiario,"
    Dim Campos3 As String = "Username, AnoFiscal"
    ' Campos1 and Campos2 end with commas, so plain concatenation yields one comma-separated
    ' column list.
    Sql = Campos1 + Campos2 + Campos3

    '___
    'montar o where
    Where = " WHERE IdDocumento = ?"
    '___

    Dim read As Data.OleDb.OleDbDataReader
    Dim StringSql As String = ("SELECT " + Sql + " FROM tb100NotaDeDebito" + Where + "")

    cmd.CommandText = StringSql
    cmd.CommandType = CommandType.Text
    cmd.Connection = ConnectioN
    ' OleDb binds the ? placeholder by position, not by the parameter name. A Nothing id is sent
    ' as an empty string, so it matches only rows whose IdDocumento is empty.
    cmd.Parameters.AddWithValue("@IdDocumento", If(Id_Documento50, ""))

    read = cmd.ExecuteReader

    Dim Lista As New List(Of NotaDebitoRELATORIO)
    Dim Contador = 0
    Dim Contador_C = 0
    Dim td As NotaDebitoRELATORIO
    Dim Encapsulador As Torvalor.NumeroPorExtenso
    While read.Read
      Contador += 1
      td = New NotaDebitoRELATORIO
      ' The counter goes through the conversion helper and back through CInt, so the helper's text
      ' must parse as a number or CInt throws; the third row gets 3.
      td.NumeroOrdem = CInt(ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2))
      ' AnoFiscal is the only selected column copied into the row object.
      td.AnoFiscal = CInt(read("AnoFiscal"))
      Encapsulador = New Torvalor.NumeroPorExtenso
      td.NarrativaDaNota = Narrativa

      Dim NifDaEmpresa As String = ""
      Dim MoradaDaEmpresa As String = ""
      Dim NomeEmpresa As String = ""
      Dim Logo As String = ""
      Dim Fundo As String = ""
      Dim Contacto As String = ""
      Dim EmailEmpresa As String = ""
      Dim LegendaModoDeUso As String = ""
      Dim InfoConta As String = ""
      Dim DiaHJ As String
      Dim MesHJ As String
      Dim CAMINHO_D_MARCA_DAGUA As String
      Dim caminho_do_Logo_da_empresa As String
      '
      If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
        LegendaModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
        NifDaEmpresa = programador.NIF_Desenvolvedor
        EmailEmpresa = programador.Correio_Electronico
        Contacto = programador.Cont_Telefonicos
        MoradaDaEmpresa = programador.Endereco
        NomeEmpresa = UCase(programador.Nome_da_empresa_produtora)
        ' In this mode the logo and the background both point to the same image next to the
        ' executable.
        Logo = Application.StartupPath & "/Logonata.png"
        Fundo = Application.StartupPath & "/Logonata.png"

        InfoConta = programador.Informacao_bancaria
      Else
        LegendaModoDeUso = ""
        NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
        EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
        Contacto = NAVEGANDO.NÓS_SOMOS.Telefones
        MoradaDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
        NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
        Logo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
        Fundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
        Dim objMdoulo As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        objMdoulo = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
        ' The bank text comes from the shared NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS instance assigned
        ' on the line above.
        InfoConta = objMdoulo.DadosDasContas
      End If

      td.LegendaModoDeUso = LegendaModoDeUso
      td.NifDaEmpresa = NifDaEmpresa
      td.EmailDaEmpresa = EmailEmpresa
      td.DadoTelefonico = Contacto
      td.EnderecoDaEmpresa = MoradaDaEmpresa
      td.NomeDaEmpresa = NomeEmpresa
      td.LogoDaEmpresa = Logo
      td.FotoDoFundo = Fundo
      '

      Dim Endereco = "NIF: " + td.NifDaEmpresa + vbCrLf
      Dim Sede = "ENDEREÇO: " + td.EnderecoDaEmpresa + vbCrLf
      Dim Email = "EMAIL: " + td.EmailDaEmpresa + vbCrLf
      Dim Telefones = "TELEFONE: " + td.DadoTelefonico

      td.CabecalhoDoRelatorio = UCase(Endereco + Sede + Email + Telefones)
      td.InfBancariaDaEmpresa = InfoConta
      td.RodapePublicidadeJALNEVAN = "xxxxxxxxxxxxxxxxxxxxx"

      DiaHJ = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
      MesHJ = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

      ' Gives text of the form UÍGE, AOS <day> DE <month name> DE <year>, taken from the current
      ' clock rather than from the note row.
      td.DataAssinatura = "UÍGE, AOS " & DiaHJ & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

      td.RodapeDespedida1 = "Obrigado pela vossa Prferência." & vbCrLf & "Volte sempre"

      CAMINHO_D_MARCA_DAGUA = ""
      caminho_do_Logo_da_empresa = ""

      td.AuxCorDoModeloDaFactura = "Red"
      Lista.Add(td)
    End While
   

    ' Return inside the Try still runs the Finally, so the connection is closed before the caller
    ' gets the list.
    Return Lista
    Finally
      ConnectioN.Close()
    End Try
  End Function


End Class
