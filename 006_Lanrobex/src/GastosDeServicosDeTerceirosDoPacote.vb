Imports System.Data.OleDb
''' <summary>
''' One row of tb18ServicosDeTerceirosDoPacote: a third-party service cost charged to one package.
''' </summary>
Public Class GastosDeServicosDeTerceirosDoPacote
    'PACOTE DO TIPO TB09 NUM COLUNA
    Public Property Numeracao As Integer
    Public Property Codigo_Gasto As String
    Public Property Designacao As String
    Public Property Id_Pacote As String
    Public Property Valor As Double
    Public Property Historico As String
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts a row and reports success with a message box.
    ''' </summary>
    Public Sub ADICIONAR(ByVal Designacao50 As String, ByVal Codigo_Pacote50 As String, ByVal Valor50 As Double, ByVal Historico50 As String)

        'variaveis locais
        Dim Novo_Numeracacao_para_este_meno_local50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb18ServicosDeTerceirosDoPacote", "Numeracao")
        ' For example, number 7 gives the code "fbc07". Numeracao and the code come from the same
        ' call, so they stay paired.
        Dim Novo_Codigo_De_Gasto_deste_Pacote_local50 As String = "fbc0" & Novo_Numeracacao_para_este_meno_local50
        '2-INICIAR O OLDBCONNECTION
        Dim Conexao_local50 As New OleDbConnection
        Dim Comando_local50 As New OleDbCommand

        'Colocar a string de concxao no objeto de connexao
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO
        Conexao_local50.Open()

        '3-PASSAR OS VALORES AOS QUTROS DOIS OBJETOS
        Dim Campos_local50 As String = "Numeracao, CodigoGastoDoPacote, Designacao, CodigoPacote, Valor, Historico"

        ' Valor is the third "?", so it is passed as a parameter like the other values.
        Dim Valores_local50 As String = "" & Novo_Numeracacao_para_este_meno_local50 & ", '" & Novo_Codigo_De_Gasto_deste_Pacote_local50 & "', ?, ?, ?, ?"

        'PASSAR OS VALORES PARA DOE PARA O OBJETO COMANDO
        Dim STRING_CMD_local50 As String = "INSERT INTO tb18ServicosDeTerceirosDoPacote (" & Campos_local50 & ") VALUES (" & Valores_local50 & ")"
        'passar pata a proprieade comando text do objeto comando
        Comando_local50.CommandText = STRING_CMD_local50
        ' Parameters are bound by position and fill the "?" marks in order: Designacao,
        ' CodigoPacote, Valor, then Historico. Adding them in another order puts values into the wrong
        ' columns.
        Comando_local50.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Pacote50, ""))
        Comando_local50.Parameters.AddWithValue("?", Valor50)
        Comando_local50.Parameters.AddWithValue("?", If(Historico50, ""))

        Comando_local50.CommandType = CommandType.Text
        'conectar com o objeot conexao
        Comando_local50.Connection = Conexao_local50
        'executar o coando e colocar os dados recebidos em DataReader para saberos quantos
        'registos foram afectados
        'pode ser usado qaulqer metodo exceptua o READ
        Dim LEITOR_DE_DADOS_DO_COMANDO As OleDbDataReader = Comando_local50.ExecuteReader
        'informar caso tenha adicionado
        MessageBox.Show("Gasto adicionada com sucesso!")
        'fechar o OLDBCONNECTION para nao deixar muitas connexoes abertas
        Conexao_local50.Close()

    End Sub

    ''' <summary>
    ''' Reads one row by its code. A matching row must exist, because the result of Read is not
    ''' checked. Valor must be a non-null number and the text columns must be non-null for the Get
    ''' calls to succeed.
    ''' </summary>
    Public Function Buscar(ByVal Codigo_Gasto50 As String) As GastosDeServicosDeTerceirosDoPacote
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "CodigoGastoDoPacote, Designacao, CodigoPacote, Valor, Historico"

        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        Try
        'O ARIAVLE limitador
        Dim limit_local50 As String = "CodigoGastoDoPacote = ?"
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT " & campos_local50 & " FROM tb18ServicosDeTerceirosDoPacote WHERE " & limit_local50 & ""
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        Comando_local50.Parameters.AddWithValue("?", If(Codigo_Gasto50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'PASSAR PARA VARIAES ESTES REGISTOS
        Resultados_local50.Read()
        Dim Objecto_local50 As GastosDeServicosDeTerceirosDoPacote = New GastosDeServicosDeTerceirosDoPacote(Me.String_de_conexao_local80)
        Objecto_local50.Codigo_Gasto = Resultados_local50.GetString(0)
        Objecto_local50.Designacao = Resultados_local50.GetString(1)
        Objecto_local50.Id_Pacote = Resultados_local50.GetString(2)
        Objecto_local50.Valor = Resultados_local50.GetDouble(3)
        Objecto_local50.Historico = Resultados_local50.GetString(4)


        Return Objecto_local50
        Finally
        Conexao_local50.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns the Historico of the first row with the given code. A missing row or a null
    ''' Historico makes GetString raise an exception.
    ''' </summary>
    Public Function BUSCAR_HISTORICO_DE_UM_GASTO(ByVal Id_Gasto50 As String) As String
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT Historico FROM tb18ServicosDeTerceirosDoPacote WHERE CodigoGastoDoPacote = ?"
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        Comando_local50.Parameters.AddWithValue("?", If(Id_Gasto50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        Resultados_local50.Read()
        Dim Historico_local50 As String = Resultados_local50.GetString(0)

        Conexao_local50.Close()
        Return Historico_local50
    End Function


    ''' <summary>
    ''' CRIAR UMA FUNCAO PAR BUSCAR UMA COLECAO DE GASTOS COM BASE NO CODIGO DO PACOTE
    ''' </summary>
    ''' <remarks></remarks>
    Public Function LISTAR_GASTOS(ByVal Id_pacote50 As String) As List(Of GastosDeServicosDeTerceirosDoPacote)
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "CodigoGastoDoPacote, Designacao, CodigoPacote, Valor, Historico"
        'O ARIAVLE limitador
        Dim limit_local50 As String = "CodigoPacote = ?"
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT " & campos_local50 & " FROM tb18ServicosDeTerceirosDoPacote where " & limit_local50 & ""
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        ' Lists every service cost of one package, matched by CodigoPacote. The list is empty when
        ' there are none. Every column read must be non-null on each row.
        Comando_local50.Parameters.AddWithValue("?", If(Id_pacote50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'coleccao de lotes
        Dim Lista_de_Gastos_local50 As New List(Of GastosDeServicosDeTerceirosDoPacote)
        'variaveis locais -- qoumnero de registos recubidos!!!' casso 
        Dim Num_de_registos_local50 As Integer = 0
        While Resultados_local50.Read
            Dim Novo_Gasto_local50 As GastosDeServicosDeTerceirosDoPacote
            'PASSAR OS ELEMENTOPS DESTE REGISTO EM VARIAVIES PARA MPORTAR PARA A INSTANCIA DA COLECCAO
            Dim Codigo_Gasto_local50 As String = Resultados_local50.GetString(0)
            Dim Designacao_local50 As String = Resultados_local50.GetString(1)
            Dim Codigo_Pacote_local50 As String = Resultados_local50.GetString(2)
            Dim Valor_local50 As Double = Resultados_local50.GetDouble(3)
            Dim Historico_local50 As String = Resultados_local50.GetString(4)
            'instanciar o objeto
            Novo_Gasto_local50 = New GastosDeServicosDeTerceirosDoPacote(Me.String_de_conexao_local80)
            'atribuir os tres elemntos ao objecto
            Novo_Gasto_local50.Codigo_Gasto = Codigo_Gasto_local50
            Novo_Gasto_local50.Designacao = Designacao_local50
            Novo_Gasto_local50.Id_Pacote = Codigo_Pacote_local50
            Novo_Gasto_local50.Valor = Valor_local50
            Novo_Gasto_local50.Historico = Historico_local50
            Lista_de_Gastos_local50.Add(Novo_Gasto_local50)
            'contar os registos recebidos
            Num_de_registos_local50 += 1
        End While
        Conexao_local50.Close()
        Return Lista_de_Gastos_local50
    End Function


    ''' <summary>
    ''' RECEBER UM ID DE UM PACOTE E DEVOLVER UMA SOMA DE TODOSI OS VALORES DOS GASTOS DESTE PACOTE
    ''' </summary>
    ''' <param name="Id_pacote50"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Valor_Total_dos_Gasto(ByVal Id_pacote50 As String) As Double
        'INICIAR O ONJETO DA CONEXAO COM A BASE DE DADOS------------------------------------------------------------
        Dim Conexao_local50 As New OleDbConnection
        'INICIAR O OBJECTO DE Comando-----------------------------------------------------------------------------------------------
        Dim Comando_local50 As New OleDbCommand
        'A CONEXXAO RECEBE A MESMA STRING DE CONEXAO QINE ESTA NESTE OBJECTO, CASO O USURIO NAO AS TENHA MUDADOS NA PAGINA DE OPCOES
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        'ABRIR A CONEXAO-----------------------------------------------------------------------------------------------
        Conexao_local50.Open()
        'CAMPOS A CONSULTAR-----------------------------------------------------------------------------------------------
        Dim campos_local50 As String = "Valor"
        'O ARIAVLE limitador
        Dim limit_local50 As String = "CodigoPacote = ?"
        'PANTILHA SQL OBTIDA COM O VACOMPS E O NOEM DA TABADO
        Dim SQLC50 As String = "SELECT " & campos_local50 & " FROM tb18ServicosDeTerceirosDoPacote where " & limit_local50 & ""
        'O comando recebe no seu atributo a pantilha sgl
        Comando_local50.CommandText = SQLC50
        ' Sums Valor over all rows of the package. For example, 5 and 2.5 give 7.5. With no rows
        ' the total is 0. Each Valor must be a non-null number.
        Comando_local50.Parameters.AddWithValue("?", If(Id_pacote50, ""))
        'tambem o tipo de texto (padrao)
        Comando_local50.CommandType = CommandType.Text
        'O comando recebe o objeto de conexao
        Comando_local50.Connection = Conexao_local50

        'RECECOES DE DADOS------------------------------------------------------------------------------------------------------
        Dim Resultados_local50 As OleDbDataReader = Comando_local50.ExecuteReader
        'coleccao de lotes
        Dim VALOR_TOTAL_local50 As Double = 0
        While Resultados_local50.Read
            Dim VALOR_GStO_local50 As Double = Resultados_local50.GetDouble(0)
            '----------------------------------------------------------------------------
            VALOR_TOTAL_local50 += VALOR_GStO_local50
        End While
        Conexao_local50.Close()
        Return VALOR_TOTAL_local50
    End Function

End Class
