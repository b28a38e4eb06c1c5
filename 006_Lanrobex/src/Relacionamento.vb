Imports System.Data.OleDb

''' <summary>
''' Each instance keeps only a connection string. Every method opens its own connection, so an
''' instance holds no open state between calls, and records built here get the same connection
''' string.
''' </summary>
Public Class Relacionamento
  Public Property Numeracao As Integer
  Public Property CodigoRelacionamento As String
  Public Property DescricaoDaConcersa As String
  Public Property DataRegisto As String
  Public Property DataConversa As String
  Public Property NomeDeUsuario As String
  Public Property TipoDeContacto As String
  Public Property CanalDoContacto As String
  Public Property CodigoCliente As String
  Public Property NomeCliente As String
  Public Property DataproximoContacto As Double
  Private Property String_de_conexao_local80 As String
  Public Sub New(String_de_conexao_local50 As String)
    String_de_conexao_local80 = String_de_conexao_local50
  End Sub

  ''' <summary>
  ''' Reads only the first row for the code. When no row matches, Read returns False and the
  ''' GetString calls throw, so the code passed in must exist in tb01RelacionamentosCliente.
  ''' </summary>
  Public Function BUSCAR_UM_UM_GASTO(CodigoRelac50 As String) As Relacionamento
    Dim FCNS, fcbts, fcnms, SQL_, SQL__ As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    ' The order of this column list sets the ordinals used by GetString below, so adding or moving
    ' a column means shifting those indexes. Each fragment ends with a comma so the three join
    ' into one valid list.
    FCNS = "CodigoRelacionamento, CodigoCliente, TipoDeContacto,"
    fcbts = "CanalDeContacto, DataRegisto, DataContacto,"
    fcnms = "DescricaoDaConversa, NomeDeUsuario"
    SQL__ = FCNS & fcbts & fcnms
    Dim Cmd_SL As String = " WHERE CodigoRelacionamento = ?"
    SQL_ = "SELECT " & SQL__ & " FROM tb01RelacionamentosCliente" & Cmd_SL & ""
    Comando.CommandText = SQL_
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    ' OleDb parameters are bound by position and the "?" name is ignored. A Nothing code is sent
    ' as an empty string.
    Comando.Parameters.AddWithValue("?", If(CodigoRelac50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim Relacionamento As New Relacionamento(String_de_conexao_local80)
    Relacionamento.CodigoRelacionamento = LeitorDeDados.GetString(0)
    Relacionamento.CodigoCliente = LeitorDeDados.GetString(1)
    Relacionamento.TipoDeContacto = LeitorDeDados.GetString(2)
    Relacionamento.CanalDoContacto = LeitorDeDados.GetString(3)
    Relacionamento.DataRegisto = LeitorDeDados(4)
    Relacionamento.DataConversa = LeitorDeDados(5)
    ' No column holds a next contact: this keeps the contact's date, as Access's date number.
    Relacionamento.DataproximoContacto = LeitorDeDados.GetDateTime(5).ToOADate()
    Relacionamento.DescricaoDaConcersa = LeitorDeDados.GetString(6)
    Relacionamento.NomeDeUsuario = LeitorDeDados.GetString(7)
    Relacionamento.NomeCliente = "Joao Exemplo"
    Conexao.Close()    'Feecha a ligação
    Return Relacionamento
  End Function
  ''' <summary>
  ''' Returns the latest DataContacto for the customer, or today's date when the customer has none.
  ''' The existence check runs first, on its own connection, because the single Read below assumes
  ''' at least one row.
  ''' </summary>
  Public Function BUSCAR_ULTIMA_DATA_DE_CONTACTO(COdigoCliente50 As String) As Date
    If EXISTE_CONTACTOS(COdigoCliente50) Then
      Dim Sql As String
      Dim Conexao As New OleDb.OleDbConnection
      Dim Comando As New OleDb.OleDbCommand
      Dim LeitorDeDados As OleDb.OleDbDataReader
      'Set e Abre a Conexão
      Conexao.ConnectionString = String_de_conexao_local80
      Conexao.Open()

      Dim CMD As String = " WHERE CodigoCliente = ?"
      ' Descending order puts the most recent date in the first row, which is the only row read.
      Dim OrderBY As String = " ORDER BY DataContacto DESC"
      Sql = "SELECT DataContacto FROM tb01RelacionamentosCliente" & CMD & "" & OrderBY & ""
      Comando.CommandText = Sql
      Comando.CommandType = CommandType.Text
      Comando.Connection = Conexao
      Comando.Parameters.AddWithValue("?", If(COdigoCliente50, ""))

      LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
      LeitorDeDados.Read()
      Dim data_res As Date = LeitorDeDados(0)
      Conexao.Close()    'Feecha a ligação
      Return data_res
    Else
      Return Now.Date
    End If
  End Function
  Public Function EXISTE_CONTACTOS(COdigoCliente50 As String) As Boolean
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()

    ' COUNT(DataContacto) skips rows whose DataContacto is Null, so a customer whose only rows
    ' lack a date counts as having no contacts.
    Sql = "SELECT count(DataContacto) FROM tb01RelacionamentosCliente WHERE CodigoCliente = ?"


    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(COdigoCliente50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim quantos As Integer = LeitorDeDados(0)
    Conexao.Close()    'Feecha a ligação
    Return quantos > 0
  End Function
  ''' <summary>
  ''' Lists every record in the table, with no filter applied. Each row triggers one more query
  ''' through BUSCAR_UM_UM_GASTO on a separate connection while this reader stays open, so 50
  ''' records mean 51 queries.
  ''' </summary>
  Public Function LISTAR_TODOS_GASTOS(Operacao50 As String, Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of Relacionamento)
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    Dim where As String = ""

    Sql = "SELECT CodigoRelacionamento FROM tb01RelacionamentosCliente"
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    Dim Relacionamentos As New List(Of Relacionamento)
    Dim contador As Integer = 0
    While LeitorDeDados.Read()
      contador += 1
      Dim codigogast As String = LeitorDeDados.GetString(0)
      Dim gasto As New Relacionamento(String_de_conexao_local80)
      gasto = BUSCAR_UM_UM_GASTO(codigogast)
      Relacionamentos.Add(gasto)
    End While
    Conexao.Close()    'Feecha a ligação
    Return Relacionamentos
  End Function
  Public Function ADICIONAR1(IdCliente50 As String, Tipo50 As String, Canal50 As String, Username50 As String,
                             Descricao50 As String, DataContacto50 As Date, IntervaloDeLigacao50 As Integer) As String
    ' The new Numeracao also builds the text code. A number of 7 gives "R007", and 123 gives
    ' "R00123", because no padding is applied and the width grows with the number.
    Dim Codigo As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb01RelacionamentosCliente", "Numeracao")
    Dim Identificacao As String = "R00" & Codigo
    Dim hoje As Date = Now.Date
    Dim Conexao_ As New OleDb.OleDbConnection     'Cria o objecto Conexao. Este é usado para "comunicar" com a Base de Dados. 
    Dim Comando_ As New OleDb.OleDbCommand            'Cria o objecto Comando. Este é usado para executar comandos na Base de Dados
    Conexao_.ConnectionString = String_de_conexao_local80    'Define o valor para "ConnectionString" da Conexao. (Caminho da BD)
    Conexao_.Open()    'Abre a conexão

    Dim Validacao As Boolean = False

    Dim FCNS As String = "Numeracao, CodigoRelacionamento, CodigoCliente, TipoDeContacto,"
    Dim fcbts As String = "CanalDeContacto, DataRegisto, DataContacto,"
    Dim IpS As String = "DescricaoDaConversa, NomeDeUsuario"

    ' Codigo and Identificacao are written into the SQL text. The five user values go through "?"
    ' placeholders and are bound in this order: client, type, channel, description, user name.
    ' This matches the column order in Comlumnas.
    Dim ValoresEscolha As String = "" & Codigo & ", '" & Identificacao & "', ?, ?,"
    ' Both dates are written as quoted text made by converting the Date to a String. The stored
    ' value follows that text form.
    Dim IPS_ As String = "?, '" & hoje & "', '" & DataContacto50 & "',"
    Dim ValoresNecessarios As String = "?, ?"
    Dim VLN As String = ""
    Dim Comlumnas As String = FCNS & fcbts & IpS
    Dim ipN As String = ValoresEscolha & IPS_ & ValoresNecessarios & VLN
    Dim SQL As String = "INSERT INTO tb01RelacionamentosCliente (" & Comlumnas & ") VALUES (" & ipN & ")"
    Comando_.CommandText = SQL    'Define o texto de comando
    Comando_.CommandType = CommandType.Text
    Comando_.Connection = Conexao_   'Define a Conexao a ser usada
    ' These five AddWithValue calls must stay in the same order as the five "?" placeholders in
    ' the VALUES list.
    Comando_.Parameters.AddWithValue("?", If(IdCliente50, ""))
    Comando_.Parameters.AddWithValue("?", If(Tipo50, ""))
    Comando_.Parameters.AddWithValue("?", If(Canal50, ""))
    Comando_.Parameters.AddWithValue("?", If(Descricao50, ""))
    Comando_.Parameters.AddWithValue("?", If(Username50, ""))
    Dim LeitorDeDados As OleDb.OleDbDataReader 'Cria o objecto LeitorDeDados (Data Reader) que irá receber os dados
    LeitorDeDados = Comando_.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    Conexao_.Close()    'Feecha a ligação
    Return Identificacao
  End Function
  Public Function ACCTUALIZAR_VALORES(Codigo_Gasto50 As String, Numero_Factura50 As String, Valor_Total50 As Double,
                                      Valor_pago_no_Banco50 As Double, Valor_pago_na_Caixa50 As Double,
                                      Comentario50 As String, Codigo_Categoria50 As String) As Boolean

  End Function
  Public Function EXCLUIR_PARA_RECICLAGEM0(Codigo_Gasto50 As String) As Boolean

  End Function
  'BUSCOES BASICAS___________________________ 
  Public Function ESTE_GASTO_FOI_LANCADO_MANUALMENTE(CodigoCompra50 As String) As Boolean
    ' Looks up the entry by its code. The entry must exist, or reading field 0 throws.
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________

    Dim CMD As String = " WHERE CodigoGasto = ?"
    Sql = "SELECT LancadoManualmente FROM tb08Gastos" & CMD & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(CodigoCompra50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim Quantidade As Boolean = LeitorDeDados(0)
    Conexao.Close()    'Feecha a ligação
    Return Quantidade
  End Function
  Public Function QUANTO_ENTROU_NESTA_RUBRICA_NESTE_MES(CodigoRubrica50 As String, Ano50 As Integer, Mes50 As Integer) As Double
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________
    Dim Cmd_SL, Cmd_SL1, Cmd_SL2 As String

    ' Year and month are integers written into the SQL, so only the category code is bound as a
    ' parameter. For example, Mes50 = 3 yields MONTH(DataRegistoDiario) = 3.
    Cmd_SL1 = " AND YEAR(DataRegistoDiario) = " & Ano50 & " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

    Cmd_SL = " WHERE CodigoCategoriaGasto = ?"

    Cmd_SL2 = Cmd_SL & Cmd_SL1

    Sql = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Cmd_SL2 & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(CodigoRubrica50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    ' SUM over no matching rows gives Null, read here as 0.
    Dim Quantidade As Double = If(IsDBNull(LeitorDeDados(0)), 0, LeitorDeDados(0))
    Conexao.Close()    'Feecha a ligação
    Return Quantidade
  End Function
  Public Function QUANTO_ENTROU_NESTA_RUBRICA_deste_orcamento(iDoRC50 As String, CodigoRubrica50 As String) As Double
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________
    Dim Cmd_SL As String
    ' Category is bound first and budget second, matching the order of the two "?" placeholders.
    Cmd_SL = " WHERE CodigoCategoriaGasto = ? and CodigoOrcamento = ?"
    Sql = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Cmd_SL & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    ' Parameter order follows the WHERE clause, not the order of the method's arguments.
    Comando.Parameters.AddWithValue("?", If(CodigoRubrica50, ""))
    Comando.Parameters.AddWithValue("?", If(iDoRC50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim Quantidade As Double = If(IsDBNull(LeitorDeDados(0)), 0, LeitorDeDados(0))
    Conexao.Close()    'Feecha a ligação
    Return Quantidade
  End Function
  Public Function EXISTE_ENTRADA_NESTA_RUBRICA_ESTE_MES(CodigoRubrica50 As String, Ano50 As Integer, Mes50 As Integer) As Boolean
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________
    Dim Cmd_SL, Cmd_SL1, Cmd_SL2 As String

    Cmd_SL1 = " AND YEAR(DataRegistoDiario) = " & Ano50 & " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

    Cmd_SL = " WHERE CodigoCategoriaGasto = ?"

    Cmd_SL2 = Cmd_SL & Cmd_SL1

    ' COUNT(DataRegistoDiario) counts only rows with a date, so rows with a Null DataRegistoDiario
    ' do not count as entries.
    Sql = "SELECT COUNT(DataRegistoDiario) FROM tb08Gastos" & Cmd_SL2 & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(CodigoRubrica50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim Quantidade As Integer = LeitorDeDados(0)
    Conexao.Close()    'Feecha a ligação
    Return Quantidade > 0
  End Function
  Public Function EXISTE_ENTRADA_NESTA_NATUREZA(Natureza50 As String, Ano50 As Integer, Mes50 As Integer) As Boolean
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________
    Dim Cmd_SL, Cmd_SL1, Cmd_SL2 As String

    Cmd_SL1 = " AND YEAR(DataRegistoDiario) = " & Ano50 & ""
    Cmd_SL2 = " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

    ' A month of 0 or 13 drops the month filter, and a year of 0 drops the year filter. For
    ' example, Ano50 = 0 with Mes50 = 3 matches month 3 of every year, and Ano50 = 0 with Mes50 =
    ' 13 leaves only the Operacao filter.
    If Mes50 = 0 Or Mes50 = 13 Then Cmd_SL2 = ""
    If Ano50 = 0 Then Cmd_SL1 = ""

    ' The Operacao clause comes first so that the optional AND clauses can always be appended
    ' after it.
    Dim Cmd_SL3 As String = " WHERE Operacao = ?"

    Cmd_SL = Cmd_SL3 & Cmd_SL1 & Cmd_SL2

    Sql = "SELECT COUNT(DataRegistoDiario) FROM tb08Gastos" & Cmd_SL & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(Natureza50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    Dim Quantidade As Integer = LeitorDeDados(0)
    Conexao.Close()    'Feecha a ligação
    Return Quantidade > 0
  End Function
  Public Function QUANTO_ENTROU_NESTA_NATUREZA(Natureza50 As String, Ano50 As Integer, Mes50 As Integer) As Double
    Dim Sql As String
    Dim Conexao As New OleDb.OleDbConnection
    Dim Comando As New OleDb.OleDbCommand
    Dim LeitorDeDados As OleDb.OleDbDataReader
    'Set e Abre a Conexão
    Conexao.ConnectionString = String_de_conexao_local80
    Conexao.Open()
    '________TB08Gastos___________
    Dim Cmd_SL, Cmd_SL1, Cmd_SL2 As String

    Cmd_SL1 = " AND YEAR(DataRegistoDiario) = " & Ano50 & ""
    Cmd_SL2 = " AND MONTH(DataRegistoDiario) = " & Mes50 & ""

    ' Same rule as EXISTE_ENTRADA_NESTA_NATUREZA: 0 or 13 means all months and 0 means all years.
    ' Keep both methods in step so the existence check and the total use the same filter.
    If Mes50 = 0 Or Mes50 = 13 Then Cmd_SL2 = ""
    If Ano50 = 0 Then Cmd_SL1 = ""

    Dim Cmd_SL3 As String = " WHERE Operacao = ?"

    Cmd_SL = Cmd_SL3 & Cmd_SL1 & Cmd_SL2

    Sql = "SELECT SUM(ValorGasto) FROM tb08Gastos" & Cmd_SL & ""
    Comando.CommandText = Sql
    Comando.CommandType = CommandType.Text
    Comando.Connection = Conexao
    Comando.Parameters.AddWithValue("?", If(Natureza50, ""))

    LeitorDeDados = Comando.ExecuteReader   'Cria o objecto LeitorDeDados através do comando "ExecuteReader" 
    LeitorDeDados.Read()
    ' When the filter matches no row, SUM returns Null, read here as 0.
    Dim Quantidade As Double = If(IsDBNull(LeitorDeDados(0)), 0, LeitorDeDados(0))
    Conexao.Close()    'Feecha a ligação
    Return Quantidade
  End Function
End Class
