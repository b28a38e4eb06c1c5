Imports System.Data.OleDb


''' <summary>
''' Reads outflow movements from tb03LoteHistorico. An instance holds only a connection string, and
''' every method opens and closes its own OleDbConnection. Instances returned by
''' LISTAR_LOTES_FORNECEDORES_DESTE_DIA also serve as plain result rows.
''' </summary>
Public Class LoteSainte17

    ' * Id_Lote
    Public Property Id_Lote As String

    ' * ExistenciaAs6Horas
    Public Property ExistenciaAs6Horas As Integer

    ' * ExistenciaAs18Horas
    Public Property ExistenciaAs18Horas As Integer

    ' * Quantidade_que_Saiu
    Public Property Quantidade_que_Saiu As Integer

    ' * Preco_de_Compra
    Public Property Preco_de_Compra As Double


    ''' <summary>
    ''' Set once by the constructor. Every query here and every helper object built in the loop uses
    ''' it, so they all read the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ' |--###################################################################
    ' |--###################################################################
    ' |--###################################################################

    Public Sub New(ByVal String_de_conexao_local50 As String)


        String_de_conexao_local80 = String_de_conexao_local50

    End Sub


    '
    '
    '
    '
    '
    Public Function LISTAR_LOTES_FORNECEDORES_DESTE_DIA(ByVal Data_Alvo50 As Date, ByVal Codigo_Produto50 As String) As List(Of LoteSainte17)


        ' 
        ' DECLARA CLASSES
        ' 
        Dim Conex = New OleDbConnection
        Dim Comando = New OleDbCommand

        ' 
        ' CRIA CONECXAO
        ' 
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Try


        '
        '
        '
        '
        '
        Dim Valor_Id_Lote_MONTADO50 As String = "CodigoLote"
        Dim Valor_Id_Lote51 As String = ""
        Dim Valor_Id_Lote50 = Valor_Id_Lote_MONTADO50 & Valor_Id_Lote51


        '
        '
        '
        Dim montando_valores_para_soma50 As String


        ' The column name is a fixed literal. The date and product code reach the query only
        ' through ? placeholders. The date match is exact equality, so a Data_Alvo50 with a time
        ' part only matches rows whose DataDesconto has that same time.
        montando_valores_para_soma50 = "CDATE(DataDesconto) = ? and CodigoProduto = ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT distinct " & Valor_Id_Lote50 & " FROM tb03LoteHistorico WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
        ' OLE DB binds ? placeholders by position and ignores the names. The date must therefore
        ' be added before the product code, in the same order as the WHERE clause.
        Comando.Parameters.Add("@DataDesconto", OleDbType.Date).Value = Data_Alvo50
        ' A Nothing product code is sent as an empty string. It then matches only rows with an
        ' empty CodigoProduto instead of failing.
        Comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        '
        Comando.CommandType = CommandType.Text
        '
        Comando.Connection = Conex


        ' EXECUTA O COMANDO
        Dim reader = Comando.ExecuteReader



        ' 
        ' CRIA A LISTA DE CLASSES
        ' 
        Dim ListaDeVolta As New List(Of LoteSainte17)


        ' Created once and reused for the existence lookup of every batch read below.
        Dim Lote As New Lote17(String_de_conexao_local80)


        '
        '
        '
        '
        '
        '
        While reader.Read


            ' Adiciona o Valor de Id_Lote para reusar
            Dim Pegou_Id_Lote50 As String = reader.GetString(0)


            ' 
            ' Cria uma conexao e calcula quantos produtos sairam deste lote este dia
            ' 
            Dim Lote_Cod_Lote00 As New LoteSainte17(String_de_conexao_local80)
            ' The GetString above throws if CodigoLote is NULL. This daily sum filters by batch
            ' and date only, not by product, so movements of other products under the same
            ' CodigoLote are counted too.
            Dim QuantidadeQueSaiuNoDia50 As Integer = Lote_Cod_Lote00.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE(Data_Alvo50, Pegou_Id_Lote50)

            ' 
            ' Calcula a existencia no lote naquele dia
            ' 
            Dim Existencia_no_Lote50 As Integer = Lote.BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA(Pegou_Id_Lote50, Data_Alvo50)


            ' 
            ' CRIA UM ESTOQUE DE UM LOTE PARA BUSCAR O PRECO DE CUSTO / COMPRA DO PRODUTO NESTE LOTE
            ' 
            Dim Lote_Estoq50 As New LoteEstoque(String_de_conexao_local80)


            ' 
            ' ADICIONA ESTES VALORES NA CLASSE APROVEITANDO SUA ESTRUTURA
            ' 
            Dim Lote_Troca50 As New LoteSainte17(String_de_conexao_local80)

            Lote_Troca50.Id_Lote = Pegou_Id_Lote50

            ' OBS A variavel Existencia_no_Lote50 se refere a existencia ao final do dia anterior 
            ' A variavel Existencia_no_Lote50 se refere a existencia ao final do dia anterior 
            ' No caso a variavel existencia as 18 horas se refere a existencia ao final do dia anterior, As Seis Horas da Manha de hoje
            Lote_Troca50.ExistenciaAs18Horas = Existencia_no_Lote50
            ' ExistenciaAs6Horas below is derived from these two values, so both must be set
            ' first. For example, ExistenciaAs18Horas 40 plus Quantidade_que_Saiu 15 gives
            ' ExistenciaAs6Horas 55.
            Lote_Troca50.Quantidade_que_Saiu = QuantidadeQueSaiuNoDia50

            ' Agora calcula a existencia Seis Horas da Manha de hoje, adicionando a Quantidade_que_Saiu de hoje a Existencia_no_Lote50(18h de ontem)
            Lote_Troca50.ExistenciaAs6Horas = Lote_Troca50.ExistenciaAs18Horas + Lote_Troca50.Quantidade_que_Saiu

            Lote_Troca50.Preco_de_Compra = Lote_Estoq50.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(Pegou_Id_Lote50)


            ' A batch found by the DISTINCT query is dropped when its summed outflow is zero or
            ' negative. The list can then be shorter than the number of codes read.
            If Lote_Troca50.Quantidade_que_Saiu > 0 Then
                ListaDeVolta.Add(Lote_Troca50)
            End If


            ' 
            ' FINALIZA ESTA OPERACAO DE LEITURA DENTRO DO BANCO DE DADOS
            ' 


        End While


        ' Returns an empty list, never Nothing, when no batch qualifies.
        Return ListaDeVolta
        Finally
        ' FECHA A CONEXAO
        Conex.Close()
        End Try

    End Function


    '
    '
    '
    '
    '
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE(ByVal Data_Entrada_Diario50 As Date, ByVal Codigo_do_Lote50 As String) As Integer


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Dim Conex = New OleDbConnection
        ' Sums Descontado over every history row of one batch on one date. Returns 0 when no row
        ' matches.
        Dim Comando = New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Try


        '
        '
        '
        '
        '
        Dim Nome_das_Colunas_a_Buscar_montando50 As String = ""
        Dim Nome_das_Colunas_a_Buscar51 As String = "Descontado"
        Dim Nome_das_Colunas_a_Buscar50 = Nome_das_Colunas_a_Buscar_montando50 & Nome_das_Colunas_a_Buscar51


        '
        '
        '
        Dim montando_valores_para_soma50 As String


        ' Placeholder order here is batch then date, the reverse of
        ' LISTAR_LOTES_FORNECEDORES_DESTE_DIA. The parameters below are added in this order.
        montando_valores_para_soma50 = "CodigoLote = ? and CDATE(DataDesconto) = ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistorico WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
        Comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_do_Lote50, ""))
        Comando.Parameters.Add("@DataDesconto", OleDbType.Date).Value = Data_Entrada_Diario50
        '
        Comando.CommandType = CommandType.Text
        '
        Comando.Connection = Conex


        ' EXECUTA O COMANDO
        Dim reader = Comando.ExecuteReader

        ' LE a resposta 
        Dim Quantidade_que_Saiu50 As Integer = 0
        ' GetInt32 throws on a NULL or non-Integer Descontado. The Integer sum raises
        ' OverflowException past 2,147,483,647.
        While reader.Read

            ' 
            ' FINALIZA ESTA OPERACAO DE LEITURA DENTRO DO BANCO DE DADOS
            ' 
            Quantidade_que_Saiu50 = (Quantidade_que_Saiu50 + reader.GetInt32(0))
        End While

        Return Quantidade_que_Saiu50
        Finally
        ' FECHA A CONEXAO
        Conex.Close()
        End Try

    End Function


    '
    '
    '
    '
    '
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(ByVal Data_Alvo50 As Date, ByVal Codigo_do_Lote50 As String) As Integer


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Dim Conex = New OleDbConnection
        ' Works like the daily sum, but with <= it adds every row up to and including Data_Alvo50.
        ' The result is the batch's cumulative outflow up to that date.
        Dim Comando = New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()


        '
        '
        '
        '
        '
        Dim Nome_das_Colunas_a_Buscar_montando50 As String = ""
        Dim Nome_das_Colunas_a_Buscar51 As String = "Descontado"
        Dim Nome_das_Colunas_a_Buscar50 = Nome_das_Colunas_a_Buscar_montando50 & Nome_das_Colunas_a_Buscar51


        '
        '
        '
        Dim montando_valores_para_soma50 As String


        montando_valores_para_soma50 = "CodigoLote = ? and CDATE(DataDesconto) <= ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistorico WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
        Comando.Parameters.AddWithValue("@CodigoLote", If(Codigo_do_Lote50, ""))
        Comando.Parameters.Add("@DataDesconto", OleDbType.Date).Value = Data_Alvo50
        '
        Comando.CommandType = CommandType.Text
        '
        Comando.Connection = Conex


        ' EXECUTA O COMANDO
        Dim reader = Comando.ExecuteReader

        ' LE a resposta 
        Dim Quantidade_que_Saiu50 As Integer = 0
        While reader.Read

            ' 
            ' FINALIZA ESTA OPERACAO DE LEITURA DENTRO DO BANCO DE DADOS
            ' 
            Quantidade_que_Saiu50 = (Quantidade_que_Saiu50 + reader.GetInt32(0))
        End While

        ' FECHA A CONEXAO
        Conex.Close()

        Return Quantidade_que_Saiu50

    End Function


    '
    '
    '
    '
    '
    Public Function LISTAR_DIFERENTES_CODIGOS_DE_LOTES_ONDE_SAIU_PRODUTOS_HOJE(ByVal Data_Entrada_Diario50 As Date) As List(Of String)


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Dim Conex = New OleDbConnection
        ' Lists each distinct CodigoLote with any history row on the given date, across all
        ' products. There is no ORDER BY, so the list order is whatever the provider returns.
        Dim Comando = New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()


        '
        '
        '
        '
        '
        Dim Nome_das_Colunas_a_Buscar_montando50 As String = "CodigoLote"
        Dim Nome_das_Colunas_a_Buscar51 As String = ""
        Dim Nome_das_Colunas_a_Buscar50 = Nome_das_Colunas_a_Buscar_montando50 & Nome_das_Colunas_a_Buscar51


        '
        '
        '
        Dim montando_valores_para_soma50 As String

        ' Pega apenas os Movimentos de Hoje
        montando_valores_para_soma50 = "CDATE(DataDesconto) = ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT distinct " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistorico WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
        ' This is the only placeholder, so the date is the single parameter bound.
        Comando.Parameters.Add("@DataDesconto", OleDbType.Date).Value = Data_Entrada_Diario50
        '
        Comando.CommandType = CommandType.Text
        '
        Comando.Connection = Conex


        ' EXECUTA O COMANDO
        Dim reader = Comando.ExecuteReader


        ' CRIA A LISTA A LISTA DE BANCOS + BANCO
        Dim ListaDeVolta As New List(Of String)


        ' LE a resposta 
        Dim Codigo_de_Lote50 As String

        ' GetString throws if a CodigoLote is NULL.
        While reader.Read
            '
            '
            '
            Codigo_de_Lote50 = reader.GetString(0)
            '
            '
            '
            ListaDeVolta.Add(Codigo_de_Lote50)
            '
            '
        End While

        ' FECHA A CONEXAO
        Conex.Close()

        ' Returns an empty list, never Nothing, when the date has no movements.
        Return ListaDeVolta

    End Function


End Class
