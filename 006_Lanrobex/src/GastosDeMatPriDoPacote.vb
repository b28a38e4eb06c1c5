Imports System.Data.OleDb
''' <summary>
''' One row of tb18GastosDeMatPriDoPacote: a quantity of raw material from one lot used in one
''' package. Valor and the three names are not stored in that table; they are filled in when the row
''' is read.
''' </summary>
Public Class GastosDeMatPriDoPacote
    'PACOTE DO TIPO TB09 NUM COLUNA
    Public Property Numeracao As Integer
    Public Property Codigo_Detalhe_do_Lote As String
    Public Property Codigo_do_Pacote As String
    Public Property Codigo_do_Lote_da_Mat_Prima As String
    Public Property Codigo_da_Materia_Prima As String
    Public Property Nome_Mat_Prima As String
    Public Property Nome_lOTE As String
    Public Property Nome_Pacote As String
    Public Property Valor As String
    Public Property Quantidade As Integer
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a row and reports success with a message box. The order of the arguments differs
    ''' from the order in which their values go into the SQL.
    ''' </summary>
    Public Sub ADICIONAR(ByVal Codigo_Lote_de_Mat_Prima50 As String, ByVal Id_da_Materia_Prima50 As String, ByVal Id_Pacote50 As String, ByVal Quantidade50 As Integer)
        'variaveis locais
        Dim Novo_Numeracacao_para_este_meno_local50 As Integer
        Dim Novo_Codigo_De_Gasto_deste_Pacote_local50 As String

        ' The number returned here is used both as Numeracao and to build the row's code, so both
        ' always come from the same call.
        Novo_Numeracacao_para_este_meno_local50 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb18GastosDeMatPriDoPacote", "Numeracao")
        ' For example, number 12 gives the code "ld012".
        Novo_Codigo_De_Gasto_deste_Pacote_local50 = "ld0" & Novo_Numeracacao_para_este_meno_local50

        '2-INICIAR O OLDBCONNECTION
        Dim Conexao_local50 As New OleDbConnection
        Dim Comando_local50 As New OleDbCommand

        'Colocar a string de concxao no objeto de connexao
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO
        Conexao_local50.Open()
        Try

        '3-PASSAR OS VALORES AOS QUTROS DOIS OBJETOS
        Dim Campos_local50 As String = "Numeracao, CodigoDetalhePacote, CodigoPacote, CodigoMateriaPrima, CodigoLoteMatPri, Quantidade"

        ' The OLE DB provider binds "?" by position, not by name. The three parameters added below
        ' must follow the order of the "?" marks here: package, raw material, lot. Quantity is
        ' written straight into the text as an integer and takes no parameter.
        Dim Val_local50 As String = "" & Novo_Numeracacao_para_este_meno_local50 & ",  '" & Novo_Codigo_De_Gasto_deste_Pacote_local50 & "', ?,"
        Dim Val_local100 As String = "?, ?, " & Quantidade50 & ""
        Dim Valores_local50 As String = Val_local50 & Val_local100

        'PASSAR OS VALORES PARA DOE PARA O OBJETO COMANDO
        Dim STRING_CMD_local50 As String = "INSERT INTO tb18GastosDeMatPriDoPacote (" & Campos_local50 & ") VALUES (" & Valores_local50 & ")"
        'passar pata a proprieade comando text do objeto comando
        Comando_local50.CommandText = STRING_CMD_local50
        ' The package goes first, although it is the third argument, because it must match the
        ' first "?".
        Comando_local50.Parameters.AddWithValue("?", If(Id_Pacote50, ""))
        Comando_local50.Parameters.AddWithValue("?", If(Id_da_Materia_Prima50, ""))
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Lote_de_Mat_Prima50, ""))

        Comando_local50.CommandType = CommandType.Text
        'conectar com o objeot conexao
        Comando_local50.Connection = Conexao_local50
        'executar o coando e colocar os dados recebidos em DataReader para saberos quantos
        'registos foram afectados
        'pode ser usado qaulqer metodo exceptua o READ
        Dim LEITOR_DE_DADOS_DO_COMANDO As OleDbDataReader = Comando_local50.ExecuteReader
        'informar caso tenha adicionado
        MessageBox.Show("Adicionado com sucesso!")
        Finally
        'fechar o OLDBCONNECTION para nao deixar muitas connexoes abertas
        Conexao_local50.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every row whose CodigoDetalhePacote equals the given code.
    ''' </summary>
    Public Sub Eliminar(ByVal Codigo_detalhe_Lote50 As String)
        'Iniciar o objeto da conexao com a base de Dados
        Dim Conexao_local50 As New OleDbConnection
        'iniciar o objeto do Comando que iremos passar a conexao ao final
        Dim Comando_local50 As New OleDbCommand
        'A connexao recebe a mesma string de connexao que esta neste objeto
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'abrir a connexao
        Conexao_local50.Open()
        'O comando recebe no seu atributo CommandText o comando completo SQL
        Comando_local50.CommandText = "DELETE FROM tb18GastosDeMatPriDoPacote WHERE CodigoDetalhePacote = ?"
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_detalhe_Lote50, ""))
        'O comando recebe tambem no seu atributo tipo o tex (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe a conexcao
        Comando_local50.Connection = Conexao_local50
        'EXECUTAR COMANDO SEM READER QUANDO QUERES OS REGISTOS AFECTADOS SENAO USA, READER
        Dim Leitor_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'pode ser lido pela tabela leitor ou coleccao Records Affected
        Dim num_de_registos_afectados_local50 As Integer = Leitor_local50.RecordsAffected
        ' Success is reported only when exactly one row was removed. No match shows the failure
        ' message.
        If num_de_registos_afectados_local50 = 1 Then
            MessageBox.Show("EXCUÍDO COM SUCESSO!")
        Else
            MessageBox.Show("Falha ao tentar excluir!")
        End If
        Conexao_local50.Close()

    End Sub

    ''' <summary>
    ''' Reads one row by its CodigoDetalhePacote. A matching row must exist, because the result of
    ''' Read is not checked; with no row the first GetString raises an exception. The four code
    ''' columns and Quantidade must also be non-null.
    ''' </summary>
    Public Function Buscar(ByVal Codigo_Fabrica50 As String) As GastosDeMatPriDoPacote
        Dim Objecto_local50 As GastosDeMatPriDoPacote
        Dim sqlc50 As String
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "CodigoDetalhePacote, CodigoPacote, CodigoMateriaPrima, CodigoLoteMatPri, Quantidade"

        Dim OBJ_LOTES_DE_MATRIA_PRIMA As New LoteMateriaPrima(Me.String_de_conexao_local80)
        Dim OBJ_PACOTE_Local50 As New Pacote(Me.String_de_conexao_local80)
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'O ARIAVLE limitador
        Dim limit_local50 As String = "CodigoDetalhePacote = ?"
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABELA
        sqlc50 = "SELECT " & campos_local50 & " FROM tb18GastosDeMatPriDoPacote WHERE " & limit_local50 & ""
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = sqlc50
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Fabrica50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Try
        Using Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'PASSAR PARA VARIAVES ESTES REGISTOS
        Resultados_local50.Read()
        Objecto_local50 = New GastosDeMatPriDoPacote(Me.String_de_conexao_local80)
        Objecto_local50.Codigo_Detalhe_do_Lote = Resultados_local50.GetString(0)
        Objecto_local50.Codigo_do_Pacote = Resultados_local50.GetString(1)
        Objecto_local50.Codigo_da_Materia_Prima = Resultados_local50.GetString(2)
        Objecto_local50.Codigo_do_Lote_da_Mat_Prima = Resultados_local50.GetString(3)
        'VALOR DO PRODUTO DEESTE LOTE--------------------------------------------------------------
        Dim valor_Local60 As Double = OBJ_LOTES_DE_MATRIA_PRIMA.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(Objecto_local50.Codigo_do_Lote_da_Mat_Prima)
        Objecto_local50.Quantidade = Resultados_local50.GetInt32(4)
        ' Valor is the lot's purchase price times the quantity. For example, 2.5 times 4 gives 10.
        Objecto_local50.Valor = valor_Local60 * Objecto_local50.Quantidade
        ' The lot, raw material and package names each come from a separate lookup by code, made
        ' after the row has been read.
        Objecto_local50.Nome_lOTE = OBJ_LOTES_DE_MATRIA_PRIMA.BUSCAR_NOME_DO_LOTE_POR_CODIGO(Objecto_local50.Codigo_do_Lote_da_Mat_Prima)

        'Busca doelemento mat pri----------------------------------------------------------------------
        Dim MATERIA_PRIMA_Local50 As New MateriaPrima(Me.String_de_conexao_local80)
        Objecto_local50.Nome_Mat_Prima = MATERIA_PRIMA_Local50.BUSCAR_NOME_DE_UMA_MAT_PRIMA_POR_CODIGO(Objecto_local50.Codigo_da_Materia_Prima)
        'TERMINOU
        Objecto_local50.Nome_Pacote = OBJ_PACOTE_Local50.BUSCAR_nome(Objecto_local50.Codigo_do_Pacote)
        End Using
        Finally
        'fECHAR A CONEXAO
        Conexao_local50.Close()
        End Try
        Return Objecto_local50
    End Function

    ''' <summary>
    ''' Sums purchase price times quantity over all rows of one package. The argument is matched
    ''' against CodigoPacote. With no rows it returns 0.
    ''' </summary>
    Public Function Valor_Total_da_Mat_Pri_deste_Lote(ByVal Id_Pacote50 As String) As Double
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand

        Dim OBJ_LOTES_DE_MATRIA_PRIMA As New LoteMateriaPrima(Me.String_de_conexao_local80)
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "Quantidade"

        'O ARIAVLE limitador
        Dim limit_local50 As String = "CodigoPacote = ?"
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT CodigoLoteMatPri, Quantidade FROM tb18GastosDeMatPriDoPacote WHERE " & limit_local50 & ""
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        Comando_local50.Parameters.AddWithValue("?", If(Id_Pacote50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        Dim VALOR_TOTAL_local50 As Double = 0
        While Resultados_local50.Read
            Dim CODIGO_PRODUTO_local50 = Resultados_local50.GetString(0)
            Dim QUNTIDADE_local50 = Resultados_local50.GetInt32(1)
            Dim Valor_local50 As Double = OBJ_LOTES_DE_MATRIA_PRIMA.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(CODIGO_PRODUTO_local50)
            Dim Valor_total_do_produtp_local50 As Double
            ' For example, rows (3.0, 2) and (1.5, 4) give 6 + 6 = 12.
            Valor_total_do_produtp_local50 = Valor_local50 * QUNTIDADE_local50
            VALOR_TOTAL_local50 += Valor_total_do_produtp_local50
        End While

        Conexao_local50.Close()
        Return VALOR_TOTAL_local50
    End Function


    ''' <summary>
    ''' Lists every detail row of one package. The argument is matched against CodigoPacote. With no
    ''' rows the list is empty.
    ''' </summary>
    Public Function LISTAR_DETALHES_DESTE_PACOTE(ByVal Id_Lote50 As String) As List(Of GastosDeMatPriDoPacote)
        'OBJETO DE CONSULTA DE PRODUTOS
        Dim OBJ_LOTES_DE_MATRIA_PRIMA As New LoteMateriaPrima(Me.String_de_conexao_local80)
        Dim OBJ_PACOTE_Local50 As New Pacote(Me.String_de_conexao_local80)
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "CodigoDetalhePacote, CodigoPacote, CodigoMateriaPrima, CodigoLoteMatPri, Quantidade"


        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT " & campos_local50 & " FROM tb18GastosDeMatPriDoPacote where CodigoPacote = ?"
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        Comando_local50.Parameters.AddWithValue("?", If(Id_Lote50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50


        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'coleccao de lotes
        Dim Lista_de_detalhes_local50 As New List(Of GastosDeMatPriDoPacote)
        'variaveis locais -- qoumnero de registos recubidos!!!' casso 
        Dim Num_de_registos_local50 As Integer = 0
        ' Each row triggers one price lookup and three name lookups, so the work grows with the
        ' number of rows.
        While Resultados_local50.Read
            Dim Novo_detalhe_local50 As GastosDeMatPriDoPacote
            'PASSAR OS ELEMENTOPS DESTE REGISTO EM VARIAVIES PARA MPORTAR PARA A INSTANCIA DA COLECCAO
            Dim Codigo_do_Detalhe_Lote_Local50 As String = Resultados_local50.GetString(0)
            Dim Codigo_Pacote_local50 As String = Resultados_local50.GetString(1)
            Dim Codigo_Materia_Prima_local50 As String = Resultados_local50.GetString(2)
            Dim Codigo_Lote_MaPr_local50 As String = Resultados_local50.GetString(3)
            'VALOR DO PRODUTO DEESTE LOTE--------------------------------------------------------------
            Dim valor_Local60 As Double = OBJ_LOTES_DE_MATRIA_PRIMA.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DEESTE_LOTE(Codigo_Lote_MaPr_local50)
            Dim Quantidade_local50 As Integer = Resultados_local50.GetInt32(4)
            'instanciar o objeto
            Novo_detalhe_local50 = New GastosDeMatPriDoPacote(Me.String_de_conexao_local80)
            'atribuir os tres elemntos ao objecto
            Novo_detalhe_local50.Codigo_Detalhe_do_Lote = Codigo_do_Detalhe_Lote_Local50
            Novo_detalhe_local50.Codigo_do_Pacote = Codigo_Pacote_local50
            'importar os elementos da materia prima do DOE qoe vem ne tabela
            'nome do produto
            Novo_detalhe_local50.Codigo_da_Materia_Prima = Codigo_Materia_Prima_local50
            Novo_detalhe_local50.Codigo_do_Lote_da_Mat_Prima = Codigo_Lote_MaPr_local50
            Novo_detalhe_local50.Quantidade = Quantidade_local50
            ' Uses the same rule as Buscar: the lot's unit purchase price times Quantidade.
            Novo_detalhe_local50.Valor = valor_Local60 * Novo_detalhe_local50.Quantidade
            'nome do lote este da mate preema a eliminar fpi coigo
            Novo_detalhe_local50.Nome_lOTE = OBJ_LOTES_DE_MATRIA_PRIMA.BUSCAR_NOME_DO_LOTE_POR_CODIGO(Novo_detalhe_local50.Codigo_do_Lote_da_Mat_Prima)
            '-------------------------------------------------------------------
            'BUSCA DA  MATERIAL PRIMA QUE EXITE NESTE LOTE POR SEU CODIGO
            Dim MATERIA_PRIMA_Local50 As New MateriaPrima(Me.String_de_conexao_local80)
            'nome do produto com base no codigo da amterial prima recebida na linha de consulta
            Novo_detalhe_local50.Nome_Mat_Prima = MATERIA_PRIMA_Local50.BUSCAR_NOME_DE_UMA_MAT_PRIMA_POR_CODIGO(Novo_detalhe_local50.Codigo_da_Materia_Prima)
            '-------------------------------------------------------------------------------------------------------------------------------
            Novo_detalhe_local50.Nome_Pacote = OBJ_PACOTE_Local50.BUSCAR_nome(Novo_detalhe_local50.Codigo_do_Pacote)
            '-------------------------------------------------------------------------------------
            Lista_de_detalhes_local50.Add(Novo_detalhe_local50)
            Num_de_registos_local50 += 1
        End While
        Conexao_local50.Close()
        Return Lista_de_detalhes_local50
    End Function


    ''' <summary>
    ''' FUNCAO QUE RECEBE UM ID DO PACOTE E DEVOLVE O VALOR TOTAL DO PACOTE
    ''' </summary>
    ''' <param name="Id_Pacote50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BUSCAR_CMV_DESTE_cACOTE(ByVal Id_Pacote50 As String) As Double
        ' The cost of goods of a package is raw materials plus third-party services plus labour,
        ' each summed for the same package code. For example, 12 + 5 + 8 = 25. Raw materials and
        ' services each count 0 for a package with no rows.
        Dim OBJ_GASTOS_DE_SERVICO As New GastosDeServicosDeTerceirosDoPacote(Me.String_de_conexao_local80)
        Dim OBJ_MAO_DE_OBRA_DO_PACOTE As MaoDeObraDoPacote
        Dim TOTAL_DA_MATRIA_PRIMA_local50 As Double = Valor_Total_da_Mat_Pri_deste_Lote(Id_Pacote50)
        '------------------------------------------------------------------------------
        Dim VALOR_TOTAL_DO_GASTO_DO_PACOTE_local50 As Double
        Dim VALOR_TOTAL_DA_MAO_DE_OBRA As Double
        VALOR_TOTAL_DO_GASTO_DO_PACOTE_local50 = OBJ_GASTOS_DE_SERVICO.Valor_Total_dos_Gasto(Id_Pacote50)
        OBJ_MAO_DE_OBRA_DO_PACOTE = New MaoDeObraDoPacote(Me.String_de_conexao_local80)
        VALOR_TOTAL_DA_MAO_DE_OBRA = OBJ_MAO_DE_OBRA_DO_PACOTE.Valor_total_do_MOD(Id_Pacote50)
        Dim Total_do_CMV_deste_Pacote_local50 As Double
        Total_do_CMV_deste_Pacote_local50 = TOTAL_DA_MATRIA_PRIMA_local50 + VALOR_TOTAL_DO_GASTO_DO_PACOTE_local50 + VALOR_TOTAL_DA_MAO_DE_OBRA
        Return Total_do_CMV_deste_Pacote_local50
    End Function


End Class
