Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' Holds one proposed expense from tb08PreGastos and the methods that read and change that table.
''' Every method opens and closes its own connection.
''' </summary>
Public Class PreGastos

    Public Property Numeracao As Integer
    Public Property Codigo_CGasto As String
    Public Property Codigo_Fornecedor As String
    Public Property Nome_Fornecedor_OU_cLIENTE As String
    Public Property Codigo_Categoria As String
    Public Property Nome_Categoria As String
    Public Property Codigo_Caixa As String
    Public Property CodigoMes As String
    Public Property NomeMes As String
    Public Property Valor As Double
    Public Property Numero_Factura As String
    Public Property Data_Gasto As Date
    Public Property NomeActividade As String
    Public Property CodigoActividade As String
    Public Property AnoFiscal As Integer
    Public Property Descricao As String
    Public Property Username As String
    Public Property Operacao As String
    Public Property FoiFeitoAutomaticamente As Boolean
    Public Property FoiaAutorizado As Boolean
    Public Property EstadodeExecussao As String

    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is kept for every later call. Objects created by the lookups receive
    ''' the same string.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Public Function BUSCAR_UMA_VENDA(ByVal CodigoCompra50 As String) As PreGastos

        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        Dim CodigoGasto30 As String = "G.CodigoGasto, G.CodigoFornecedor, G.NumeroFactura, G.ValorGasto,"
        Dim Id00 As String = "G.DataRegistoDiario, G.Username, "
        Dim Codigo00 As String = ""
        Dim Comentario50 As String = "G.Comentario, G.CodigoCategoriaGasto, G.Operacao,"
        Dim Codigo_da_Categoria00 As String = "G.CodigoCaixa, G.Efectivado, g.SaqueAutorizado, G.CodigoMes, G.AnoEconomico, G.NomeActividadedeOrigem, G.CodigoActividadeorigem, CG.Designacao"
        Dim Colunas70 As String = CodigoGasto30 & Id00 & Codigo00 & Comentario50 & Codigo_da_Categoria00

        ' The join drops any entry whose category code has no row in tb00CategoriasGastos. That
        ' entry then yields no row here. This lookup does not filter on Excluido, so soft-deleted
        ' entries are still returned.
        Dim FILTRO30 As String = " WHERE G.CodigoCategoriaGasto = CG.CodigoCategoriaGasto and G.CodigoGasto = ?"
        Dim Comando_como_string As String = "SELECT " & Colunas70 & " FROM tb08PreGastos as G, tb00CategoriasGastos as CG" & FILTRO30 & ""
        Comando_banco_de_dados.CommandText = Comando_como_string
        ' A Nothing code is sent as an empty string, so the query looks for an empty CodigoGasto
        ' instead of comparing with DBNull.
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(CodigoCompra50, ""))

        Comando_banco_de_dados.CommandType = CommandType.Text
        Comando_banco_de_dados.Connection = Coneccao_com_tabela
        Dim Dados_vindos_do_banco As OleDbDataReader
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()

        '' Declarao duma variavel que vai retornar os dados do gasto
        Dim Os_Novos_Dados As PreGastos

        '' LEITURA
        '' Caso haja dados retornados do banco nos carrega aos objectos

        Dados_vindos_do_banco.Read()

        '' Inicio o objecto
        Os_Novos_Dados = New PreGastos(Me.String_de_conexao_local80)

        '' E carrego com os dados.
        Os_Novos_Dados.Codigo_CGasto = Dados_vindos_do_banco(0)
        ' The reader indexes follow the column order in Colunas70. Id00 and Codigo00 add no
        ' columns. Reordering the select strings shifts every index below. Index 10 is Efectivado
        ' and 11 is SaqueAutorizado.
        Os_Novos_Dados.Codigo_Fornecedor = Dados_vindos_do_banco(1)
        Os_Novos_Dados.Numero_Factura = Dados_vindos_do_banco(2)
        Os_Novos_Dados.Valor = Dados_vindos_do_banco(3)
        Os_Novos_Dados.Data_Gasto = Dados_vindos_do_banco(4)
        ' Each field is converted implicitly from the reader. A DBNull in any of these columns
        ' throws here.
        Os_Novos_Dados.Username = Dados_vindos_do_banco(5)
        Os_Novos_Dados.Descricao = Dados_vindos_do_banco(6)
        Os_Novos_Dados.Codigo_Categoria = Dados_vindos_do_banco(7)
        Os_Novos_Dados.Operacao = Dados_vindos_do_banco(8)
        Os_Novos_Dados.Codigo_Caixa = Dados_vindos_do_banco(9)
        Os_Novos_Dados.FoiFeitoAutomaticamente = Dados_vindos_do_banco(10)
        Os_Novos_Dados.FoiaAutorizado = Dados_vindos_do_banco(11)
        Os_Novos_Dados.CodigoMes = Dados_vindos_do_banco(12)
        Os_Novos_Dados.AnoFiscal = Dados_vindos_do_banco(13)
        Os_Novos_Dados.NomeActividade = Dados_vindos_do_banco(14)
        Os_Novos_Dados.CodigoActividade = Dados_vindos_do_banco(15)
        Os_Novos_Dados.Nome_Categoria = Dados_vindos_do_banco(16)

        ' The status depends only on SaqueAutorizado. Efectivado and Excluido do not change it.
        If Os_Novos_Dados.FoiaAutorizado = True Then
            Os_Novos_Dados.EstadodeExecussao = "Autorizado"
        Else
            Os_Novos_Dados.EstadodeExecussao = "Em curso"
        End If

        Os_Novos_Dados.NomeMes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(Os_Novos_Dados.CodigoMes)

        ' "Diversos" is stored in place of a supplier code and shown as the name. Any other code
        ' is tried as a supplier first, then as a client. If both lookups throw, the name becomes
        ' "-----".
        If Not Os_Novos_Dados.Codigo_Fornecedor = "Diversos" Then
            Try

                Dim Fornecedor As New Cliente(Me.String_de_conexao_local80, "Fornecedor")
                Os_Novos_Dados.Nome_Fornecedor_OU_cLIENTE = Fornecedor.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Os_Novos_Dados.Codigo_Fornecedor)


            Catch ex As Exception

                Try

                    Dim Cliente As New Cliente(Me.String_de_conexao_local80, "Cliente")
                    Os_Novos_Dados.Nome_Fornecedor_OU_cLIENTE = Cliente.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Os_Novos_Dados.Codigo_Fornecedor)


                Catch ex2 As Exception

                    Os_Novos_Dados.Nome_Fornecedor_OU_cLIENTE = "-----"

                End Try

            End Try
        Else
            Os_Novos_Dados.Nome_Fornecedor_OU_cLIENTE = Os_Novos_Dados.Codigo_Fornecedor
        End If

        ' Closing the connection also ends the open reader.
        Coneccao_com_tabela.Close()
        Return Os_Novos_Dados


    End Function

    Public Function ADICIONAR1(ByVal Codigo_Caixa50 As String, ByVal CodigoFornecedor50 As String, ByVal Numero_Factura50 As String, ByVal Valor_da_Compra50 As Double, ByVal Data_Registo50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Comentario50 As String, ByVal Codigo_Categoria50 As String, ByVal Operacao50 As String, ByVal Mostrar_Mensagem50 As Boolean, ByVal Mes50 As Integer, ByVal Ano50 As Integer, ByVal EhAutomatico50 As Boolean, ByVal NomeActividadeOrigem50 As String, ByVal CodigoActividadeOrigem50 As String) As String

        Dim Texto_transporta_resultado As String = "Vazio"

        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb08PreGastos", "Numeracao")

        ' The code is "00" followed by the new number, so Numeracao 17 gives "0017". It is stored
        ' in CodigoGasto and returned. The Codigo_Caixa50 argument goes to CodigoCaixa instead.
        Dim CodigoCaixa30 As String = "00" & Numeracao

        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        Dim eh_OPagamentoFoiAutorizado As Boolean = False

        Dim Colunas10 As String = "Numeracao, CodigoGasto, CodigoFornecedor, NumeroFactura, ValorGasto, DataRegistoDiario, Username, "
        Dim Colunas20 As String = "Comentario, CodigoCategoriaGasto, Operacao, CodigoCaixa, Efectivado, Excluido, UsuarioMesmo, CodigoMes, AnoEconomico, NomeActividadedeOrigem, CodigoActividadeorigem"
        Dim Campos10 As String = "" & Numeracao & ", '" & CodigoCaixa30 & "', ?, ?,"
        Dim Campos20 As String = "'" & Valor_da_Compra50 & "', '" & Data_Registo50 & "', ?,"
        Dim Campos30 As String = ""
        ' The new row gets Efectivado from EhAutomatico50 and Excluido from
        ' eh_OPagamentoFoiAutorizado, which is False. A new entry is therefore never hidden from
        ' LISTAR_TODOS_GASTOS.
        Dim Campos40 As String = "?, ?, ?, ?, " & EhAutomatico50 & ", " & eh_OPagamentoFoiAutorizado & ", ?, " & Mes50 & ", " & Ano50 & ", ?,?"

        Dim Colunas70 As String = Colunas10 & Colunas20
        Dim Campos70 As String = Campos10 & Campos20 & Campos30 & Campos40

        '' Colocado os dados na tabela

        Dim Comando_como_string As String = "INSERT INTO tb08PreGastos (" & Colunas70 & ") VALUES (" & Campos70 & ")"


        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        ' OLE DB binds the ? markers by position and ignores the parameter names, so these ten
        ' AddWithValue calls must follow the order of the ? in Campos10 to Campos40. Valor, date,
        ' month, year and the two flags are written into the text and take no parameter.
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoFornecedor", If(CodigoFornecedor50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@NumeroFactura", If(Numero_Factura50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@Username", If(Username50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoCategoriaGasto", If(Codigo_Categoria50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@Operacao", If(Operacao50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoCaixa", If(Codigo_Caixa50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@NomeActividadedeOrigem", If(NomeActividadeOrigem50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoActividadeorigem", If(CodigoActividadeOrigem50, ""))

        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text

        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela


        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader

        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()

        '' Fechando o banco de dados
        Coneccao_com_tabela.Close()


        Texto_transporta_resultado = CodigoCaixa30
        Return Texto_transporta_resultado
    End Function


    Public Function ACCTUALIZAR_VALORES(ByVal Codigo_Gasto50 As String, ByVal Numero_Factura50 As String, ByVal Valor_Total50 As Double, ByVal Comentario50 As String, ByVal Codigo_Categoria50 As String) As Boolean


        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        '' Declarando colunas
        Dim Primeira_Colunas_NumeroFactura10 As String = "NumeroFactura = ?, "
        Dim Segunda_Colunas_ValorGasto10 As String = "ValorGasto = '" & Valor_Total50 & "',"
        Dim Terceira_Colunas_Comentario10 As String = "Comentario = ?,"
        Dim Quarta_Colunas_CodigoCategoriaGasto10 As String = "CodigoCategoriaGasto = ?"


        Dim Colunas70 As String = Primeira_Colunas_NumeroFactura10 & Segunda_Colunas_ValorGasto10 & Terceira_Colunas_Comentario10 & Quarta_Colunas_CodigoCategoriaGasto10

        '' Colocado os dados na tabela
        Dim Comando_como_string As String = "UPDATE tb08PreGastos SET " & Colunas70 & " WHERE CodigoGasto = ?"

        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        ' Binding is by position. ValorGasto is written into the text, so the three SET markers
        ' come first and CodigoGasto must be added last, for the WHERE marker.
        Comando_banco_de_dados.Parameters.AddWithValue("@NumeroFactura", If(Numero_Factura50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoCategoriaGasto", If(Codigo_Categoria50, ""))
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(Codigo_Gasto50, ""))

        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text

        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela


        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()

        ' RecordsAffected is read before the connection closes. The result is True only when
        ' exactly one row changed. An unknown code gives 0 rows. Duplicate codes give more than
        ' one row, and those rows are already updated when False comes back.
        Dim Quantidade_de_linhas_afectadas As Integer = Dados_vindos_do_banco.RecordsAffected
        '' Fechando o banco de dados
        Coneccao_com_tabela.Close()

        If Quantidade_de_linhas_afectadas = 1 Then
            Return True
        End If

        Return False
    End Function


    Public Function EXCLUIR_PARA_RECICLAGEM1(ByVal Codigo_Gasto50 As String) As Boolean

        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        ' This is a soft delete: the row stays in the table and only disappears from the listing.
        Dim Alterar_estado_para_inactivo30 As String = "Excluido = True"

        '' Colocado os dados na tabela
        Dim Comando_como_string As String = "UPDATE tb08PreGastos SET " & Alterar_estado_para_inactivo30 & " WHERE CodigoGasto = ?"

        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(Codigo_Gasto50, ""))

        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text

        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela

        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()


        Dim Quantidade_de_linhas_afectadas As Integer = Dados_vindos_do_banco.RecordsAffected
        '' Fechando o banco de dados
        Coneccao_com_tabela.Close()

        If Quantidade_de_linhas_afectadas = 1 Then
            Return True
        End If

        Return False
    End Function

    Public Function AUTORIZAR_PAGAMENTO1(ByVal CodigoGasto50 As String) As Boolean

        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        ' SaqueAutorizado is what BUSCAR_UMA_VENDA reads as FoiaAutorizado and reports as
        ' "Autorizado".
        Dim Alterar_estado_para_autorizado30 As String = "SaqueAutorizado = True"

        '' Colocado os dados na tabela
        Dim Comando_como_string As String = "UPDATE tb08PreGastos SET " & Alterar_estado_para_autorizado30 & " WHERE CodigoGasto = ?"

        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(CodigoGasto50, ""))

        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text

        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela

        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()


        Dim Quantidade_de_linhas_afectadas As Integer = Dados_vindos_do_banco.RecordsAffected
        '' Fechando o banco de dados
        Coneccao_com_tabela.Close()

        If Quantidade_de_linhas_afectadas = 1 Then
            Return True
        End If

        Return False
    End Function


    Public Function EXCLUIR_PARA_DEFINITIVAMENTE1(ByVal Codigo_Gasto50 As String) As Boolean


        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        Dim FILTRO30 As String = " WHERE CodigoGasto = ?"
        ' This removes the row for good. Use EXCLUIR_PARA_RECICLAGEM1 when the entry must stay
        ' recoverable.
        Dim Comando_como_string As String = "DELETE FROM tb08PreGastos" & FILTRO30 & ""
        Comando_banco_de_dados.CommandText = Comando_como_string
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(Codigo_Gasto50, ""))

        Comando_banco_de_dados.CommandType = CommandType.Text
        Comando_banco_de_dados.Connection = Coneccao_com_tabela
        Dim Dados_vindos_do_banco As OleDbDataReader
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()

        Dim Quantidade_de_linhas_afectadas As Integer = Dados_vindos_do_banco.RecordsAffected
        '' Fechando o banco de dados
        Coneccao_com_tabela.Close()

        If Quantidade_de_linhas_afectadas = 1 Then
            Return True
        End If

        Return False
    End Function

    Public Function ESTE_CUSTO_PROPOSTO_FOI_EFECTIVADO(ByVal CodigoCompra50 As String) As Boolean

        '' Estabelecendo a Conexao com o Banco de dados
        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand
        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        Dim FILTRO As String = " WHERE CodigoGasto = ?"


        '' Colunas a mostrar
        Dim Comando_como_string As String = "SELECT Efectivado FROM tb08PreGastos" & FILTRO & ""
        Comando_banco_de_dados.CommandText = Comando_como_string
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoGasto", If(CodigoCompra50, ""))

        '' Estabelecer que os nossos comando vai procurar dados
        Comando_banco_de_dados.CommandType = CommandType.Text
        '' Tambem estabelecemos a coneccao com o banco de dados
        Comando_banco_de_dados.Connection = Coneccao_com_tabela
        '' Criando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()
        '' Le a linha de resultados

        Dados_vindos_do_banco.Read()
        ' With no matching row, Read returns False and this column access throws
        ' InvalidOperationException.
        Dim Esta_compra_foi_efectivada As Boolean = Dados_vindos_do_banco(0)
        Coneccao_com_tabela.Close()
        Return Esta_compra_foi_efectivada

    End Function

    Public Function BUSCAR_CODIGO_PRE_GASTO_POR_CODIGO_ACT_ORIGEM(ByVal CodigoActividadeOrigem50 As String) As String

        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        Coneccao_com_tabela.Open()

        Dim Comando_como_string As String = "SELECT CodigoGasto FROM tb08PreGastos WHERE CodigoActividadeorigem = ?"

        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        Comando_banco_de_dados.Parameters.AddWithValue("@CodigoActividadeorigem", If(CodigoActividadeOrigem50, ""))

        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text

        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela


        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()


        Dim Codigo_de_compra As String = ""


        ' Only the first row that matches is read, and no order is given. With no match the code
        ' is empty (an activity that made no pre-expense).
        If Dados_vindos_do_banco.Read() Then Codigo_de_compra = Dados_vindos_do_banco.GetString(0)
        Coneccao_com_tabela.Close()
        Return Codigo_de_compra

    End Function


    Public Function LISTAR_TODOS_GASTOS(ByVal Operacao50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of PreGastos)


        Dim FILTRO40 As String = ""
        If Not (Operacao50 = "Todas" Or Operacao50 = "Todos") Then
            FILTRO40 = " AND G.Operacao = ?"
        End If
        '' FILTRO90
        Dim FILTRO90 As String = "(G.AnoEconomico = " & Ano50 & " AND G.CodigoMes = " & Mes50 & ")"
        ' Mes50 = 0 selects the whole fiscal year. For example, Mes50 = 3 keeps only rows with
        ' G.CodigoMes = 3 of Ano50.
        If Mes50 = 0 Then
            FILTRO90 = "G.AnoEconomico = " & Ano50 & ""
        End If
        Dim FILTRO100 As String = " AND " & FILTRO90 & FILTRO40

        '' Declarando a coneccao para estabelecer a ligacao com o banco de dados
        Dim Coneccao_com_tabela As New OleDbConnection
        Dim Comando_banco_de_dados As New OleDbCommand

        '' Estabelecendo o banco de dados na coneccao
        Coneccao_com_tabela.ConnectionString = String_de_conexao_local80
        '' Abrindo o banco de dados
        Coneccao_com_tabela.Open()

        '' Labels para as Colunas
        Dim Coluna As String = "G.CodigoGasto"

        '' Clausulas
        Dim Clausula As String = " WHERE G.Excluido = False" & FILTRO100 & ""

        '' Comando como string
        Dim Comando_como_string As String = "SELECT " & Coluna & " FROM tb08PreGastos as G" & Clausula & ""
        '' Estabelecer o comando
        Comando_banco_de_dados.CommandText = Comando_como_string
        ' The Operacao parameter is added only when FILTRO40 put a ? into the text. OLE DB expects
        ' exactly one value per marker.
        If FILTRO40 <> "" Then
            Comando_banco_de_dados.Parameters.AddWithValue("@Operacao", If(Operacao50, ""))
        End If
        '' Tipo de Comando
        Comando_banco_de_dados.CommandType = CommandType.Text
        '' Estabelecer que o comando ser conectado com banco de dados Access
        Comando_banco_de_dados.Connection = Coneccao_com_tabela
        '' Creando um rudor para receber os dados vindos duma projeco
        Dim Dados_vindos_do_banco As OleDbDataReader
        '' Execucao do comando na base de dados
        Dados_vindos_do_banco = Comando_banco_de_dados.ExecuteReader()

        '' Declarao duma variavel que vai retornar os dados dos gastos
        Dim Lista_de_Titulos As New List(Of PreGastos)


        Dim Indexacao As Integer = 0
        Do While Dados_vindos_do_banco.Read
            Indexacao = Indexacao + 1
            Dim Codigo_do_titulo As String = Dados_vindos_do_banco.GetString(0) '' Codigo

            Dim Os_Novos_Dados As New PreGastos(String_de_conexao_local80)
            ' Each code is loaded through BUSCAR_UMA_VENDA, which opens its own connection while
            ' this reader is still open. One extra query runs per row. An entry with a missing
            ' category throws here, because that lookup finds no row.
            Os_Novos_Dados = BUSCAR_UMA_VENDA(Codigo_do_titulo)

            Lista_de_Titulos.Add(Os_Novos_Dados)

        Loop

        Coneccao_com_tabela.Close()

        Return Lista_de_Titulos

    End Function

End Class
