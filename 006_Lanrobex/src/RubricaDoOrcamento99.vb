' Reads and writes rows of tb08RubricasDoOrcamento, where each row ties a spending category to a
' budget and carries planned, realized and balance amounts. Every method opens its own OleDb
' connection from the string given to the constructor, builds one SQL statement whose "?"
' placeholders are bound strictly in the order the parameters are added, runs it, and closes the
' connection. The list methods select only rubric codes and call BUSCAR_UMA_RUBRICA_ORCAMENTAL for
' each code, and that method also asks CategoriaGasto for the category's name and alias.
' ACTUALIZAR_TODAS_RUBRICAS recomputes realized amounts from Gastos and writes them back through
' ACTUALIZAR_VALOR_REALIZADO_E_SALDO.
Imports Torvalor
Imports System.Data.OleDb

''' <summary>
''' Each instance works both as a data record and as the gateway for the table. Every object it
''' builds is given the same connection string, so fetched objects can issue further queries
''' themselves.
''' </summary>
Public Class RubricaDoOrcamento99
   Property NumeroOrdem As Integer
   Property CodigoOrcamento As String
   Property NomeDaRubrica1 As String
   Property ApelidoDaRubrica As String
   Property CodigoRubricaOrcamento As String
   Property CodigoCategoriaGasto As String
   Property ValorPrevisto As Double
   Property ValorRealizado As Double
   ''' <summary>
   ''' Not read from the table. BUSCAR_UMA_RUBRICA_ORCAMENTAL computes it in memory as ValorPrevisto
   ''' minus ValorRealizado.
   ''' </summary>
   Property ValorResidual As Double
   Property CodigoMes As Integer
   Property AnoFiscal As Integer
   Property NomeMes As String
   Property NomeDeUsuario As String
   Property NomeCategoriaGasto As String
   ''' <summary>
   ''' Holds the stored SaldoDaRubrica column. ACTUALIZAR_VALOR_PREVISTO and
   ''' ACTUALIZAR_VALOR_REALIZADO change one amount without touching this column, so it can differ
   ''' from ValorResidual until ACTUALIZAR_TODAS_RUBRICAS rewrites it.
   ''' </summary>
   Property SaldoDoOrcemento As Double
   Property DataRegisto As Date
   ''' <summary>
   ''' Only ever set to "POSITIVO", "NEGATIVO" or "NULO", according to the sign of ValorResidual.
   ''' </summary>
   Property EstadoPT As String
   Property Natureza As String
   ''' <summary>
   ''' Set only by the constructor. It is passed on unchanged to every RubricaDoOrcamento99,
   ''' CategoriaGasto, Gastos and OrcamentoMensal99 object created here.
   ''' </summary>
   Private Property String_de_conexao_local80 As String
   Sub New(ByVal String_de_conexao_local50 As String)
      String_de_conexao_local80 = String_de_conexao_local50
   End Sub

   ''' <summary>
   ''' Loads one rubric by its code and returns a new object filled from the row, the category table
   ''' and the month name. The result of Read is not checked, so when no row matches, the first
   ''' column access raises an exception. A DBNull in any column also fails the implicit conversion.
   ''' In both cases the Finally still closes the connection before the exception propagates.
   ''' </summary>
   Function BUSCAR_UMA_RUBRICA_ORCAMENTAL(ByVal CodigoRubricaDoOrcamento50 As String) As RubricaDoOrcamento99
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()
      Try

      Dim Campos_tabela_00_local As String
      Dim Campos_tabela_00_01_local As String
      Dim Campos_tabela_00_02_local As String
      Dim Campos_tabela_00_03_local As String

      Dim Campos_local As String
      Dim Textao_SQL_local As String

      ' Each fragment ends in a comma except the last one, so plain concatenation gives a valid
      ' list of 11 columns. Reader indexes 0 to 10 below depend on this exact order.
      Campos_tabela_00_local = "CodigoCategoriaGasto, NomeCategoriaGasto, CodigoOrcamento,"
      Campos_tabela_00_01_local = "AnoFiscal, CodigoMes, DataRegistoDiario, Nomedeusuario,"
      Campos_tabela_00_02_local = "ValorPrevisto, ValorRealizado,"
      Campos_tabela_00_03_local = "SaldoDaRubrica, Natureza"

      Campos_local = Campos_tabela_00_local + Campos_tabela_00_01_local + Campos_tabela_00_02_local + Campos_tabela_00_03_local

      Dim Criterio_SQL As String
      Criterio_SQL = " WHERE CodigoRubricaOrcamento = ?"

      Textao_SQL_local = "SELECT " + Campos_local + " FROM tb08RubricasDoOrcamento" + Criterio_SQL & ""
      Meu_comando_local.CommandText = Textao_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      ' Appending "" turns a Nothing code into an empty string, so the parameter is always a
      ' string. This pattern recurs in every AddWithValue call in the class.
      Meu_comando_local.Parameters.AddWithValue("?", CodigoRubricaDoOrcamento50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      _31_Magenta.Read()
      Dim Rubrica99_local As New RubricaDoOrcamento99(String_de_conexao_local80)
      Rubrica99_local.CodigoRubricaOrcamento = CodigoRubricaDoOrcamento50
      Rubrica99_local.CodigoCategoriaGasto = _31_Magenta(0)
      Rubrica99_local.NomeCategoriaGasto = _31_Magenta(1)
      Rubrica99_local.CodigoOrcamento = _31_Magenta(2)
      Rubrica99_local.AnoFiscal = _31_Magenta(3)
      Rubrica99_local.CodigoMes = _31_Magenta(4)
      Rubrica99_local.DataRegisto = _31_Magenta(5)
      Rubrica99_local.NomeDeUsuario = _31_Magenta(6)
      Rubrica99_local.ValorPrevisto = _31_Magenta(7)
      ' The realized amount is kept in a local and assigned after the other fields. ValorResidual
      ' is then derived from both properties.
      Dim ValorRealizado_local As Double = _31_Magenta(8)
      Rubrica99_local.SaldoDoOrcemento = _31_Magenta(9)
      Rubrica99_local.Natureza = _31_Magenta(10)
      Rubrica99_local.ValorRealizado = ValorRealizado_local
      ' Example: ValorPrevisto 1000 and ValorRealizado 1250 give ValorResidual -250, which the
      ' branch below labels "NEGATIVO".
      Rubrica99_local.ValorResidual = Rubrica99_local.ValorPrevisto - Rubrica99_local.ValorRealizado


      ' The first CategoriaGasto only performs the lookup. The second variable is replaced by the
      ' object that BUSCAR_UMA_CATEGORIA returns.
      Dim Categoria_de_gasto_local As New CategoriaGasto(String_de_conexao_local80)
      Dim Categoria_de_gasto22_local As New CategoriaGasto(String_de_conexao_local80)
      Categoria_de_gasto22_local = Categoria_de_gasto_local.BUSCAR_UMA_CATEGORIA(Rubrica99_local.CodigoCategoriaGasto)
      ' The display name and alias come from the category record, not from the NomeCategoriaGasto
      ' column stored on the rubric row.
      Rubrica99_local.NomeDaRubrica1 = Categoria_de_gasto22_local.Designacao
      Rubrica99_local.ApelidoDaRubrica = Categoria_de_gasto22_local.Apelido

      ' CodigoMes is turned into the month name by Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO.
      Rubrica99_local.NomeMes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Rubrica99_local.CodigoMes)

      ' Exactly zero gives "NULO", so a rubric where planned equals realized is neither positive
      ' nor negative.
      If Rubrica99_local.ValorResidual <> 0 Then
         If Rubrica99_local.ValorResidual > 0 Then
            Rubrica99_local.EstadoPT = "POSITIVO"
         Else
            Rubrica99_local.EstadoPT = "NEGATIVO"
         End If
      Else
         Rubrica99_local.EstadoPT = "NULO"
      End If

      Return Rubrica99_local
      Finally
         ' Runs on both the normal return and an exception, so this method never leaves its
         ' connection open.
         Minha_conexa_local.Close()
      End Try
   End Function

   Function LISTAR_RUBRICAS_DESTE_ORCAMENTO(ByVal CodigoOrcamento50 As String, ByVal Natureza80 As String) As List(Of RubricaDoOrcamento99)
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Destino As String
      Destino = " AND Natureza = ?"

      Dim Campos_local As String
      Dim Textao_SQL_local As String

      If UCase(Natureza80) = "TODAS" Or UCase(Natureza80) = "TODOS" Then
         Destino = ""
      End If

      Campos_local = "CodigoRubricaOrcamento"

      Dim Criterio_SQL As String
      Criterio_SQL = " WHERE CodigoOrcamento = ?" & Destino & ""

      Textao_SQL_local = "SELECT " + Campos_local + " FROM tb08RubricasDoOrcamento" + Criterio_SQL & " ORDER BY NomeCategoriaGasto ASC"
      Meu_comando_local.CommandText = Textao_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoOrcamento50 & "")
      ' OleDb binds "?" by position. The second parameter is added only when the clause containing
      ' its placeholder was kept, so the count of parameters matches the count of placeholders.
      If Destino <> "" Then
         Meu_comando_local.Parameters.AddWithValue("?", Natureza80 & "")
      End If

      Dim _56_OneBlock As System.Data.OleDb.OleDbDataReader
      _56_OneBlock = Meu_comando_local.ExecuteReader

      Dim _03_Vermelho As New List(Of RubricaDoOrcamento99)

      Dim Linha As Integer = 0

      Try
      While (_56_OneBlock.Read())
         Linha = Linha + 1
         Dim Id_da_Rubrica_Orcamental As String
         ' GetString requires the code column to hold a non-null string value.
         Id_da_Rubrica_Orcamental = _56_OneBlock.GetString(0)
         Dim Rubrica99 As New RubricaDoOrcamento99(String_de_conexao_local80)
         ' The object built on the line above is discarded and replaced by the fully loaded one.
         Rubrica99 = BUSCAR_UMA_RUBRICA_ORCAMENTAL(Id_da_Rubrica_Orcamental)
         _03_Vermelho.Add(Rubrica99)
      End While
      Finally
         ' Closes only the outer connection. Each nested lookup has already closed its own.
         Minha_conexa_local.Close()
      End Try

      Return _03_Vermelho
   End Function

   ''' <summary>
   ''' Same as LISTAR_RUBRICAS_DESTE_ORCAMENTO, with an extra substring search on the category name
   ''' or alias. Designacao50 is wrapped in "%" on both sides, so "agua" matches "Contas de agua".
   ''' An empty Designacao50 becomes "%%", which matches any non-null value.
   ''' </summary>
   Function LISTAR_RUBRICAS_DESTE_ORCAMENTO_POR_NOME(ByVal CodigoOrcamento50 As String, ByVal Natureza80 As String, ByVal Designacao50 As String) As List(Of RubricaDoOrcamento99)
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Destino As String
      Destino = " AND Natureza = ?"

      Dim Campos_local As String
      Dim Textao_SQL_local As String


      If UCase(Natureza80) = "TODAS" Or UCase(Natureza80) = "TODOS" Then
         Destino = ""
      End If

      Campos_local = "CodigoRubricaOrcamento"

      Dim Criterio_SQL As String
      Criterio_SQL = " WHERE CodigoOrcamento = ?" + " AND (NomeCategoriaGasto LIKE ? or ApelidoDaCategoria LIKE ?)"

      ' Destino comes after the parenthesized OR group, so the Natureza filter applies to both the
      ' name match and the alias match.
      Textao_SQL_local = "SELECT " + Campos_local + " FROM tb08RubricasDoOrcamento" + Criterio_SQL & "" & Destino & " ORDER BY NomeCategoriaGasto ASC"
      Meu_comando_local.CommandText = Textao_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      ' The order here (budget, pattern, pattern, then optional Natureza) mirrors the placeholder
      ' order in the text built above.
      Meu_comando_local.Parameters.AddWithValue("?", CodigoOrcamento50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", "%" & Designacao50 & "%")
      Meu_comando_local.Parameters.AddWithValue("?", "%" & Designacao50 & "%")
      If Destino <> "" Then
         Meu_comando_local.Parameters.AddWithValue("?", Natureza80 & "")
      End If

      Dim _56_OneBlock As System.Data.OleDb.OleDbDataReader
      _56_OneBlock = Meu_comando_local.ExecuteReader

      Dim _03_Vermelho As New List(Of RubricaDoOrcamento99)

      Dim Linha As Integer = 0

      Try
      While (_56_OneBlock.Read())
         Linha = Linha + 1
         Dim Id_da_Rubrica_Orcamental As String
         Id_da_Rubrica_Orcamental = _56_OneBlock.GetString(0)
         Dim Rubrica99 As New RubricaDoOrcamento99(String_de_conexao_local80)
         Rubrica99 = BUSCAR_UMA_RUBRICA_ORCAMENTAL(Id_da_Rubrica_Orcamental)
         _03_Vermelho.Add(Rubrica99)
      End While
      Finally
         Minha_conexa_local.Close()
      End Try

      Return _03_Vermelho
   End Function

   ''' <summary>
   ''' Inserts a new rubric for one category in one budget and returns its generated code. The
   ''' amounts start at zero, AnoFiscal and CodigoMes start at 0, the date is today, and Excluido is
   ''' False. The category's name, alias, account, nature and class are copied onto the row.
   ''' </summary>
   Function ADICIONAR14(ByVal IdOrcamento50 As String, ByVal IdCatGasto50 As String, ByVal User50 As String) As String
      Dim Categoria_contratada_local As New CategoriaGasto(String_de_conexao_local80)
      Dim Categoria_contratada22_local As New CategoriaGasto(String_de_conexao_local80)
      ' This lookup supplies only the class name and alias bound at the end. A second lookup with
      ' the same id below supplies the other category fields.
      Categoria_contratada22_local = Categoria_contratada_local.BUSCAR_UMA_CATEGORIA(IdCatGasto50)

      Dim Sucesso_local As String = "Vazio"
      '_____________________________________________________________
      Dim NumeracaoActual As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb08RubricasDoOrcamento", "Numeracao")

      Dim Prefixo As String
      Prefixo = "00"

      Dim Numeracao_local As String
      ' Example: NumeracaoActual 17 gives the code "0017".
      Numeracao_local = Prefixo & NumeracaoActual

      '________________________________________________________________
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand

      Dim Data_de_Hoje_local As Date
      Data_de_Hoje_local = Now().Date

      ''''''''''''''''''''''''''''''''''''

      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Categoria_Gasto_local As New CategoriaGasto(String_de_conexao_local80)
      Dim Categoria_Gasto22_local As New CategoriaGasto(String_de_conexao_local80)
      Categoria_Gasto22_local = Categoria_Gasto_local.BUSCAR_UMA_CATEGORIA(IdCatGasto50)


      Dim Efectivado_local As Boolean
      Dim Registo_local, CodigoMes_local As Integer
      Dim ValorPrevisto_local As Double

      Efectivado_local = False
      ValorPrevisto_local = 0
      Registo_local = 0
      CodigoMes_local = 0
      '''''''''''''''''''''''''''''''''''''

      Dim Nome_local As String
      Dim Apelido_local As String
      Dim CodigoContaPGC_local As String

      Nome_local = Categoria_Gasto22_local.Designacao
      Apelido_local = Categoria_Gasto22_local.Apelido
      CodigoContaPGC_local = Categoria_Gasto22_local.CodigoContaPGC

      ''''''''''''''''''''''''''''''''''''''''''''''''''

      Dim Campos_tabela_local, Campos_tabela_00_local, Campos_tabela_00_01_local As String
      Dim Campos_tabela_00_02_local As String

      Campos_tabela_local = "Numeracao, CodigoRubricaOrcamento, CodigoCategoriaGasto, NomeCategoriaGasto, ApelidoDaCategoria, CodigoOrcamento,"
      Campos_tabela_00_local = "AnoFiscal, CodigoMes, DataRegistoDiario, Nomedeusuario,"
      Campos_tabela_00_01_local = "ValorPrevisto, ValorRealizado,"
      Campos_tabela_00_02_local = " SaldoDaRubrica, Excluido, CodigoDaContaPGC, Natureza, NomeDaClasse, ApelidoClasse"

      Dim Dados_local, Dados_00_local, Dados_00_01_local, Dados_00_02_local As String

      ''''''''''''''''''''''''''''''''''''''''''''''''''

      Dados_00_local = NumeracaoActual & ", ?, ?, ?, ?, ?,"
      ' AnoFiscal, CodigoMes and the date are written into the SQL text as literals. Only the "?"
      ' slots take bound parameters.
      Dados_00_01_local = Registo_local & ", " & CodigoMes_local & ", '" & Data_de_Hoje_local & "',"
      Dados_00_02_local = "?, '" & ValorPrevisto_local & "', '" & ValorPrevisto_local & "', '" & ValorPrevisto_local & "',"
      ' Efectivado_local becomes the text False in the SQL and fills the Excluido column, which is
      ' 14th in the column list.
      Dados_local = Efectivado_local & ", ?, ?, ?, ?"

      '''''''''''''''''''''''''''''''''''''''''''''''''
      Dim Set10_local, Set00_local As String

      Set00_local = Campos_tabela_local + Campos_tabela_00_local + Campos_tabela_00_01_local + Campos_tabela_00_02_local
      ' The result is 18 columns and 18 values, 10 of which are "?". The ten AddWithValue calls
      ' below must keep this exact order: code, category, name, alias, budget, user, account,
      ' nature, class name, class alias.
      Set10_local = Dados_00_local + Dados_00_01_local + Dados_00_02_local + Dados_local

      Dim Comando_SQL_CHAVE As String

      Comando_SQL_CHAVE = "INSERT INTO tb08RubricasDoOrcamento (" & Set00_local & ") VALUES (" & Set10_local & ")"
      Meu_comando_local.CommandText = Comando_SQL_CHAVE
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", Numeracao_local & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdCatGasto50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", Nome_local & "")
      Meu_comando_local.Parameters.AddWithValue("?", Apelido_local & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdOrcamento50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", User50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", CodigoContaPGC_local & "")
      Meu_comando_local.Parameters.AddWithValue("?", Categoria_Gasto22_local.Natureza & "")
      Meu_comando_local.Parameters.AddWithValue("?", Categoria_contratada22_local.NomeClasseGasto & "")
      Meu_comando_local.Parameters.AddWithValue("?", Categoria_contratada22_local.ApelidoClasseGasto & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      ' Runs the INSERT through ExecuteReader. The affected-row count is not read, so the return
      ' value does not depend on it.
      _31_Magenta = Meu_comando_local.ExecuteReader

      Minha_conexa_local.Close()

      ''''''''''''''''''''''''''''''''''''''''''''''''''''''
      Sucesso_local = Numeracao_local
      ''''''''''''''''''''''''''''''''
      Return Sucesso_local
   End Function

   ''' <summary>
   ''' Rewrites the copied category name, alias, class name and class alias on every rubric row of
   ''' the category, across all budgets. It returns the number of rows changed, which is 0 when the
   ''' category has no rubrics.
   ''' </summary>
   Function ACTUALIZAR_NOME_DESTA_CATEGORIA1(ByVal IdCategoria50 As String, ByVal NovoNome50 As String, ByVal NovoApelido50 As String, ByVal NovoNomeDaClasse50 As String, ByVal NovoApelidoDaClasse50 As String) As Integer
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer
      Dim Campos_tabela_local, Campos_tabela_00_local, VALORES_A_ACTUALIZAR_local As String

      Campos_tabela_local = "NomeCategoriaGasto" & " = ?" & ", " & "ApelidoDaCategoria" & " = ?,"

      Campos_tabela_00_local = "NomeDaClasse" & " = ?" & ", " & "ApelidoClasse" & " = ?"

      VALORES_A_ACTUALIZAR_local = Campos_tabela_local + Campos_tabela_00_local

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoCategoriaGasto" & " = ?"

      Dim Comando_SQL_local As String
      ' The five parameters follow the SET order and then the WHERE clause: name, alias, class
      ' name, class alias, category id.
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + VALORES_A_ACTUALIZAR_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", NovoNome50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", NovoApelido50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", NovoNomeDaClasse50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", NovoApelidoDaClasse50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdCategoria50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      ' For an UPDATE run through a reader, RecordsAffected gives the count of changed rows.
      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()
      Return Quantidade_local
   End Function

   ''' <summary>
   ''' Sets class name, class alias and Natureza on every rubric row of one category, in all
   ''' budgets, and returns the number of rows changed. Parameters are bound in SET order, and the
   ''' category id comes last for the WHERE clause.
   ''' </summary>
   Function ACTUALIZAR_NOME_DA_CLASSE_DE_TODAS_RUBRICAS(ByVal IdCategoria50 As String, ByVal Natureza50 As String, ByVal NovoNomeDaClasse50 As String, ByVal NovoApelidoDaClasse50 As String) As Integer
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer

      Dim Campos_tabela_local, Campos_tabela_00_local, VALORES_A_ACTUALIZAR_local As String


      Campos_tabela_local = "NomeDaClasse" & " = ?" & ", " & "ApelidoClasse" & " = ?,"
      Campos_tabela_00_local = "Natureza" & " = ?"
      VALORES_A_ACTUALIZAR_local = Campos_tabela_local + Campos_tabela_00_local

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoCategoriaGasto" & " = ?"

      Dim Comando_SQL_local As String
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + VALORES_A_ACTUALIZAR_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", NovoNomeDaClasse50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", NovoApelidoDaClasse50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", Natureza50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdCategoria50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()
      Return Quantidade_local
   End Function

   ''' <summary>
   ''' Creates one rubric in the budget for each category returned by
   ''' LISTAR_CATEGORIAS_RESUMIDAMENTE11. Each call to ADICIONAR14 draws its own new number. The
   ''' counter goes up once per loop pass, so the result is True whenever the loop finishes. A
   ''' failed insert shows up as an exception, not as False.
   ''' </summary>
   Function ADICIONAR_TODAS_CONTAS_NUM_ORCAMENTO(ByVal IdOrcamento50 As String, ByVal User50 As String) As Boolean

      Dim CategoriaGasto99_local As New CategoriaGasto(String_de_conexao_local80)

      Dim ListaCategorias_local As New List(Of CategoriaGasto)
      ListaCategorias_local = CategoriaGasto99_local.LISTAR_CATEGORIAS_RESUMIDAMENTE11("Todas", "Todas")

      Dim Sucesso_local As Boolean
      Dim QtdRubricas As Integer
      QtdRubricas = ListaCategorias_local.Count

      Dim Registo_tecnico_local As Integer = 0

      For Each Categoria99_loop As CategoriaGasto In ListaCategorias_local
         Registo_tecnico_local = Registo_tecnico_local + 1
         ADICIONAR14(IdOrcamento50, Categoria99_loop.CodigoCategoria, User50)
      Next

      Sucesso_local = QtdRubricas = Registo_tecnico_local
      Return Sucesso_local
   End Function

   ''' <summary>
   ''' Recomputes the stored realized amount and balance of every rubric in a budget. It takes the
   ''' year and month from the budget record and sums the expenses of each category for that month
   ''' through Gastos. It returns True only if each row's update changed exactly one row. A budget
   ''' with no rubrics gives 0 = 0, which is True.
   ''' </summary>
   Function ACTUALIZAR_TODAS_RUBRICAS(ByVal CodigoOrcamento50 As String) As Boolean
      Dim Orcamento99_local As New OrcamentoMensal99(String_de_conexao_local80)
      Dim VendaTemp99_local As New OrcamentoMensal99(String_de_conexao_local80)
      ' The first object is replaced by the one BUSCAR_UMA_VENDA returns. Only its AnoFiscal and
      ' CodigoMes are used below.
      Orcamento99_local = VendaTemp99_local.BUSCAR_UMA_VENDA(CodigoOrcamento50)

      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Dim Comando_SQL_local As String
      Dim Criterio_SQL_local As String

      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Criterio_SQL_local = " WHERE CodigoOrcamento = ?"
      Comando_SQL_local = "SELECT CodigoRubricaOrcamento, CodigoCategoriaGasto FROM tb08RubricasDoOrcamento" & Criterio_SQL_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoOrcamento50 & "")

      Dim TODAS_RUBRICAS As System.Data.OleDb.OleDbDataReader
      TODAS_RUBRICAS = Meu_comando_local.ExecuteReader

      Dim Registo_tecnico_local As Integer = 0
      Dim Sucesso_local As Integer = 0
      Dim Sucesso_na_actualizacao_local As Boolean

      ' This reader stays open on its own connection while each pass opens further connections
      ' through Gastos, BUSCAR_VALOR_PREVISTO_DESTA_RUBRICA and
      ' ACTUALIZAR_VALOR_REALIZADO_E_SALDO.
      While (TODAS_RUBRICAS.Read)
         Registo_tecnico_local = Registo_tecnico_local + 1
         Dim IdRubricaOrcamento_local, IdCategoriaGasto_local As String
         IdRubricaOrcamento_local = TODAS_RUBRICAS.GetString(0)
         IdCategoriaGasto_local = TODAS_RUBRICAS.GetString(1)


         Dim Gastos_detalhe_local As New Gastos(String_de_conexao_local80)

         Dim HaGastosNestaRubrica_local As Boolean
         HaGastosNestaRubrica_local = Gastos_detalhe_local.EXISTE_ENTRADA_NESTA_RUBRICA_ESTE_MES(IdCategoriaGasto_local, Orcamento99_local.AnoFiscal, Orcamento99_local.CodigoMes)

         Dim ValorRealizado_local As Double = 0
         ' The sum query runs only when EXISTE_ENTRADA_NESTA_RUBRICA_ESTE_MES reports an entry.
         ' Otherwise the realized amount is 0.
         If HaGastosNestaRubrica_local = True Then
            ValorRealizado_local = Gastos_detalhe_local.QUANTO_ENTROU_NESTA_RUBRICA_NESTE_MES(IdCategoriaGasto_local, Orcamento99_local.AnoFiscal, Orcamento99_local.CodigoMes)
         Else
            ValorRealizado_local = 0
         End If

         Dim ValorPrevisto_local As Double
         Dim Saldoorcamento_local As Double

         ValorPrevisto_local = BUSCAR_VALOR_PREVISTO_DESTA_RUBRICA(IdRubricaOrcamento_local)
         ' Example: planned 500 and expenses 320 give a balance of 180. Expenses of 650 give -150.
         Saldoorcamento_local = ValorPrevisto_local - ValorRealizado_local


         Sucesso_na_actualizacao_local = ACTUALIZAR_VALOR_REALIZADO_E_SALDO(IdRubricaOrcamento_local, ValorRealizado_local, Saldoorcamento_local)
         If Sucesso_na_actualizacao_local = True Then
            Sucesso_local = Sucesso_local + 1
         End If

      End While
      Dim SucessoGeral_local As Boolean = False
      ' Success means the rows read equal the updates that changed exactly one row. A single
      ' failed update makes the result False, but the other rows stay updated.
      If Registo_tecnico_local = Sucesso_local Then
         SucessoGeral_local = True
      End If
      Minha_conexa_local.Close()
      Return SucessoGeral_local
   End Function
   ''' <summary>
   ''' Returns True only when exactly one row has the code. With no match, or with duplicate codes,
   ''' it returns False, even though duplicate rows have already been updated.
   ''' </summary>
   Function ACTUALIZAR_VALOR_REALIZADO_E_SALDO(ByVal IdRubrica50 As String, ByVal ValorRealizado50 As Double, ByVal Saldo50 As Double) As Boolean
      'ACtualiza o valor realizado mas também o saldo de uma rubrica

      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer

      Dim Campos_tabela_local, VALORES_A_ACTUALIZAR_local As String
      ' Both amounts are placed in the SQL text as quoted strings. They use the current culture's
      ' Double-to-string conversion, so 1234.5 can appear as '1234.5' or as '1234,5'.
      Campos_tabela_local = "ValorRealizado" & " = '" & ValorRealizado50 & "', " & "SaldoDaRubrica" & " = '" & Saldo50 & "'"

      VALORES_A_ACTUALIZAR_local = Campos_tabela_local

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoRubricaOrcamento" & " = ?"

      Dim Comando_SQL_local As String
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + VALORES_A_ACTUALIZAR_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", IdRubrica50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade_local = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Reads ValorPrevisto for one rubric code. If no row matches, Read returns False and Item(0)
   ''' raises an exception. A DBNull value fails the conversion to Double.
   ''' </summary>
   Function BUSCAR_VALOR_PREVISTO_DESTA_RUBRICA(ByVal IdRubrica50 As String) As Double
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoRubricaOrcamento = ?"

      Dim Comando_SQL_local As String

      Comando_SQL_local = "SELECT ValorPrevisto FROM tb08RubricasDoOrcamento" & Criterio_SQL_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", IdRubrica50 & "")

      Dim TODOS_clientes_local As System.Data.OleDb.OleDbDataReader
      TODOS_clientes_local = Meu_comando_local.ExecuteReader

      TODOS_clientes_local.Read()
      Dim Valor_local As Double = TODOS_clientes_local.Item(0)

      Minha_conexa_local.Close()

      Return Valor_local
   End Function

   ''' <summary>
   ''' IdRubrica50 is matched against CodigoCategoriaGasto, not against the rubric code. The
   ''' parameters are bound category first, then budget, to follow the WHERE order. When several
   ''' rows match, the first one read is returned.
   ''' </summary>
   Function BUSCAR_VALOR_PREVISTO_DESTA_RUBRICA_NESTE_ORCAMENTO(ByVal IdOrcamento50 As String, ByVal IdRubrica50 As String) As Double
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoCategoriaGasto = ? AND CodigoOrcamento = ?"

      Dim Comando_SQL_local As String

      Comando_SQL_local = "SELECT ValorPrevisto FROM tb08RubricasDoOrcamento" & Criterio_SQL_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", IdRubrica50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdOrcamento50 & "")

      Dim _023_White As System.Data.OleDb.OleDbDataReader
      _023_White = Meu_comando_local.ExecuteReader

      _023_White.Read()
      Dim Valor_local As Double = _023_White.Item(0)

      Minha_conexa_local.Close()

      Return Valor_local
   End Function

   ''' <summary>
   ''' Changes only ValorPrevisto. The stored SaldoDaRubrica keeps its old value until
   ''' ACTUALIZAR_TODAS_RUBRICAS or ACTUALIZAR_VALOR_RESIDUAL rewrites it. Returns True only if
   ''' exactly one row changed.
   ''' </summary>
   Function ACTUALIZAR_VALOR_PREVISTO(ByVal CodigoRubricaOrcamento50 As String, ByVal Valor50 As Double) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer


      Dim Campos_tabela_local As String

      ' The amount goes into the SQL text as a quoted literal. Only the rubric code is a bound
      ' parameter.
      Campos_tabela_local = "ValorPrevisto" & " = '" & Valor50 & "'"

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoRubricaOrcamento" & " = ?"

      Dim Comando_SQL_local As String
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + Campos_tabela_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoRubricaOrcamento50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade_local = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Changes only ValorRealizado, and leaves both ValorPrevisto and the stored balance as they
   ''' are. Returns True only if exactly one row changed.
   ''' </summary>
   Function ACTUALIZAR_VALOR_REALIZADO(ByVal CodigoRubricaOrcamento50 As String, ByVal Valor50 As Double) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer


      Dim Campos_tabela_local As String

      Campos_tabela_local = "ValorRealizado" & " = '" & Valor50 & "'"

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoRubricaOrcamento" & " = ?"

      Dim Comando_SQL_local As String
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + Campos_tabela_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoRubricaOrcamento50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade_local = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' The residual is stored in the SaldoDaRubrica column, the same column that SaldoDoOrcemento
   ''' reads. Returns True only if exactly one row changed.
   ''' </summary>
   Function ACTUALIZAR_VALOR_RESIDUAL(ByVal CodigoRubricaOrcamento50 As String, ByVal Valor50 As Double) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Quantidade_local As Integer


      Dim Campos_tabela_local As String

      Campos_tabela_local = "SaldoDaRubrica" & " = '" & Valor50 & "'"

      Dim Criterio_SQL_local As String
      Criterio_SQL_local = " WHERE CodigoRubricaOrcamento" & " = ?"

      Dim Comando_SQL_local As String
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + Campos_tabela_local + "" + Criterio_SQL_local + ""
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoRubricaOrcamento50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade_local = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Sets SaqueAutorizado to True on rows whose CodigoGasto matches. The result is True only when
   ''' exactly one row was changed, so both zero and several matches give False.
   ''' </summary>
   Function AUTORIZAR_PAGAMENTO1(ByVal CodigoGasto50 As String) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Campos_tabela_local As String
      Dim Comando_SQL_local As String

      Campos_tabela_local = "SaqueAutorizado = True"
      Comando_SQL_local = "UPDATE tb08RubricasDoOrcamento" + " SET " + Campos_tabela_local + " WHERE CodigoGasto = ?"
      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoGasto50 & "")

      Dim Quantidade_local As Integer

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Quantidade_local = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade_local = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' IdCategoria50 is compared with CodigoRubricaOrcamento, so the caller must pass a rubric code.
   ''' Both the budget and the code must match, and the result is True only if exactly one row was
   ''' deleted.
   ''' </summary>
   Function EXCLUIR_RUBRICA(ByVal IdOrcamento50 As String, ByVal IdCategoria50 As String) As Boolean

      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Criterio_sql_local, Comando_SQL_local As String

      Criterio_sql_local = " WHERE CodigoOrcamento = ? and CodigoRubricaOrcamento = ?"
      Comando_SQL_local = "DELETE FROM tb08RubricasDoOrcamento" & Criterio_sql_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", IdOrcamento50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdCategoria50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      Dim Quantidade As Integer
      Quantidade = _31_Magenta.RecordsAffected
      Minha_conexa_local.Close()

      If Quantidade = 1 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' CodigoCompra50 is matched against CodigoCategoriaGasto, and the Efectivado value of the first
   ''' row read is returned. With no matching row, Item(0) raises an exception.
   ''' </summary>
   Function ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO(ByVal CodigoCompra50 As String) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Criterio_sql_local As String
      Criterio_sql_local = " WHERE CodigoCategoriaGasto = ?"
      Dim Comando_SQL_local As String
      Comando_SQL_local = "SELECT Efectivado FROM tb08RubricasDoOrcamento" & Criterio_sql_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoCompra50 & "")

      Dim _31_Magenta As System.Data.OleDb.OleDbDataReader
      _31_Magenta = Meu_comando_local.ExecuteReader

      _31_Magenta.Read()
      Dim Efectivado_local As Boolean = _31_Magenta.Item(0)
      Minha_conexa_local.Close()

      Return Efectivado_local
   End Function

   ''' <summary>
   ''' IdRubrica50 is compared with CodigoCategoriaGasto. COUNT always returns one row, so Read
   ''' succeeds even when nothing matches, and a count of 0 gives False.
   ''' </summary>
   Function ESTA_RUBRICA_ESTA_NESTE_ORCAMENTO(ByVal IdOrcamento50 As String, ByVal IdRubrica50 As String) As Boolean
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Criterio_sql_local As String
      Criterio_sql_local = " WHERE CodigoCategoriaGasto = ? AND CodigoOrcamento = ?"
      Dim Comando_SQL_local As String
      Comando_SQL_local = "SELECT count(CodigoRubricaOrcamento) FROM tb08RubricasDoOrcamento" & Criterio_sql_local & ""

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", IdRubrica50 & "")
      Meu_comando_local.Parameters.AddWithValue("?", IdOrcamento50 & "")

      Dim _016_Green As System.Data.OleDb.OleDbDataReader
      _016_Green = Meu_comando_local.ExecuteReader

      _016_Green.Read()
      Dim Quantidade_local As Integer
      Quantidade_local = _016_Green.Item(0)

      Minha_conexa_local.Close()

      ' Any positive count means present, so duplicate rubrics for the same category in the budget
      ' also return True.
      If Quantidade_local > 0 Then
         Return True
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Returns CodigoGasto from the first row whose CodigoActividadeorigem matches. GetString raises
   ''' an exception when there is no row or when the value is null.
   ''' </summary>
   Function BUSCAR_CODIGO_PRE_GASTO_POR_CODIGO_ACT_ORIGEM(ByVal CodigoActividadeOrigem50 As String) As String
      Dim Minha_conexa_local As New System.Data.OleDb.OleDbConnection
      Dim Meu_comando_local As New System.Data.OleDb.OleDbCommand
      Minha_conexa_local.ConnectionString = String_de_conexao_local80
      Minha_conexa_local.Open()

      Dim Comando_SQL_local As String
      Comando_SQL_local = "SELECT CodigoGasto FROM tb08RubricasDoOrcamento WHERE CodigoActividadeorigem = ?"

      Meu_comando_local.CommandText = Comando_SQL_local
      Meu_comando_local.CommandType = CommandType.Text
      Meu_comando_local.Connection = Minha_conexa_local
      Meu_comando_local.Parameters.AddWithValue("?", CodigoActividadeOrigem50 & "")

      Dim _018_Turquesa As System.Data.OleDb.OleDbDataReader
      _018_Turquesa = Meu_comando_local.ExecuteReader

      _018_Turquesa.Read()
      Dim Pre_Gasto_Local As String
      Pre_Gasto_Local = _018_Turquesa.GetString(0)

      Minha_conexa_local.Close()

      Return Pre_Gasto_Local
   End Function
End Class
