Imports System.Data.OleDb


''' <summary>
''' Mirrors LoteSainte17 but reads tb03LoteHistoricoSUPER and uses LoteSuper and LoteEstoqueSuper as
''' helpers. An instance holds only a connection string, and each method opens and closes its own
''' OleDbConnection.
''' </summary>
Public Class LoteSainteSuper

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
    ''' Set once by the constructor. Shared by every query here and by the helper objects built in
    ''' the loop.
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
    Public Function LISTAR_LOTES_FORNECEDORES_DESTE_DIA14(ByVal Data_Alvo50 As Date, ByVal Codigo_Produto50 As String) As List(Of LoteSainteSuper)


        ' 
        ' DECLARA CLASSES
        ' 
        Using Conex = New OleDbConnection
        Dim Comando = New OleDbCommand

        ' 
        ' CRIA CONECXAO
        ' 
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()


        '
        '
        '
        '
        '
        Dim Valor_Id_Lote50 As String = "CodigoLote"


        '
        '
        '
        Dim montando_valores_para_soma50 As String


        ' The column name is a fixed literal, and values arrive only through ? placeholders. The
        ' date match is exact equality, so a Data_Alvo50 with a time part only matches rows
        ' carrying that same time.
        montando_valores_para_soma50 = "CDATE(DataDesconto) = ? and CodigoProduto = ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT distinct " & Valor_Id_Lote50 & " FROM tb03LoteHistoricoSUPER WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
        ' OLE DB binds ? by position, not by name. The date has to be added before the product
        ' code to follow the WHERE clause order.
        Comando.Parameters.Add("@DataDesconto", OleDbType.Date).Value = Data_Alvo50
        ' A Nothing product code becomes an empty string, so it matches only rows with an empty
        ' CodigoProduto.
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
        Dim ListaDeVolta As New List(Of LoteSainteSuper)


        ' Created once and reused for the existence lookup of every batch read below.
        Dim Lote As New LoteSuper(String_de_conexao_local80)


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
            Dim Lote_Cod_Lote00 As New LoteSainteSuper(String_de_conexao_local80)
            ' The GetString above throws on a NULL CodigoLote. The daily sum filters by batch and
            ' date only, so other products under the same CodigoLote are counted as well.
            Dim QuantidadeQueSaiuNoDia50 As Integer = Lote_Cod_Lote00.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE15(Data_Alvo50, Pegou_Id_Lote50)

            ' 
            ' Calcula a existencia no lote naquele dia
            ' 
            Dim Existencia_no_Lote50 As Integer = Lote.BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA14(Pegou_Id_Lote50, Data_Alvo50)


            ' 
            ' CRIA UM ESTOQUE DE UM LOTE PARA BUSCAR O PRECO DE CUSTO / COMPRA DO PRODUTO NESTE LOTE
            ' 
            Dim Lote_Estoq50 As New LoteEstoqueSuper(String_de_conexao_local80)


            ' 
            ' ADICIONA ESTES VALORES NA CLASSE APROVEITANDO SUA ESTRUTURA
            ' 
            Dim Lote_Troca50 As New LoteSainteSuper(String_de_conexao_local80)

            Lote_Troca50.Id_Lote = Pegou_Id_Lote50

            ' OBS A variavel Existencia_no_Lote50 se refere a existencia ao final do dia anterior 
            ' A variavel Existencia_no_Lote50 se refere a existencia ao final do dia anterior 
            ' No caso a variavel existencia as 18 horas se refere a existencia ao final do dia anterior, As Seis Horas da Manha de hoje
            Lote_Troca50.ExistenciaAs18Horas = Existencia_no_Lote50
            ' Both values must be set before ExistenciaAs6Horas is derived from them. For example,
            ' ExistenciaAs18Horas 40 plus Quantidade_que_Saiu 15 gives 55.
            Lote_Troca50.Quantidade_que_Saiu = QuantidadeQueSaiuNoDia50

            ' Agora calcula a existencia Seis Horas da Manha de hoje, adicionando a Quantidade_que_Saiu de hoje a Existencia_no_Lote50(18h de ontem)
            Lote_Troca50.ExistenciaAs6Horas = Lote_Troca50.ExistenciaAs18Horas + Lote_Troca50.Quantidade_que_Saiu

            Lote_Troca50.Preco_de_Compra = Lote_Estoq50.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(Pegou_Id_Lote50)


            ' Batches whose summed outflow is zero or negative are left out, so the result can be
            ' empty even when codes were read.
            If Lote_Troca50.Quantidade_que_Saiu > 0 Then
                ListaDeVolta.Add(Lote_Troca50)
            End If


            ' 
            ' FINALIZA ESTA OPERACAO DE LEITURA DENTRO DO BANCO DE DADOS
            ' 


        End While


        ' FECHA A CONEXAO
        Conex.Close()

        ' Returns an empty list, never Nothing, when no batch qualifies.
        Return ListaDeVolta
        End Using

    End Function


    '
    '
    '
    '
    '
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE15(ByVal Data_Entrada_Diario50 As Date, ByVal Codigo_do_Lote50 As String) As Integer


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Using Conex = New OleDbConnection
        ' Sums Descontado for one batch on one date in the SUPER table. Returns 0 when no row
        ' matches.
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


        ' Batch comes first and date second here, the reverse of
        ' LISTAR_LOTES_FORNECEDORES_DESTE_DIA14. The parameters below follow this order.
        montando_valores_para_soma50 = "CodigoLote = ? and CDATE(DataDesconto) = ?"


        '
        '
        '
        '
        '
        Dim Comando_SQLTEXT50 As String = "SELECT " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistoricoSUPER WHERE " & montando_valores_para_soma50 & ""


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

        ' FECHA A CONEXAO
        Conex.Close()

        Return Quantidade_que_Saiu50
        End Using

    End Function


    '
    '
    '
    '
    '
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM15(ByVal Data_Alvo50 As Date, ByVal Codigo_do_Lote50 As String) As Integer


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Using Conex = New OleDbConnection
        ' With <= this adds every row up to and including Data_Alvo50. The result is the batch's
        ' cumulative outflow up to that date.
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
        Dim Comando_SQLTEXT50 As String = "SELECT " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistoricoSUPER WHERE " & montando_valores_para_soma50 & ""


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
        ' Same limits as the daily sum: a NULL Descontado throws, and the Integer total overflows
        ' past 2,147,483,647.
        While reader.Read

            ' 
            ' FINALIZA ESTA OPERACAO DE LEITURA DENTRO DO BANCO DE DADOS
            ' 
            Quantidade_que_Saiu50 = (Quantidade_que_Saiu50 + reader.GetInt32(0))
        End While

        ' FECHA A CONEXAO
        Conex.Close()

        Return Quantidade_que_Saiu50
        End Using

    End Function


    '
    '
    '
    '
    '
    Public Function LISTAR_DIFERENTES_CODIGOS_DE_LOTES_ONDE_SAIU_PRODUTOS_HOJE15(ByVal Data_Entrada_Diario50 As Date) As List(Of String)


        ' 
        ' DECLARA CLASSES
        ' CRIA CONEXAO
        ' 
        Using Conex = New OleDbConnection
        ' Lists each distinct CodigoLote moved on the given date, across all products. There is no
        ' ORDER BY, so order follows the provider.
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
        Dim Comando_SQLTEXT50 As String = "SELECT distinct " & Nome_das_Colunas_a_Buscar50 & " FROM tb03LoteHistoricoSUPER WHERE " & montando_valores_para_soma50 & ""


        '
        '
        '
        '
        '
        Comando.CommandText = Comando_SQLTEXT50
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
        End Using

    End Function


End Class
