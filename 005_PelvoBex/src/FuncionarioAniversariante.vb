Imports System.Data.OleDb

''' <summary>
''' One employee row from tb02Funcionarios plus birthday parts split from DataNascimento and the
''' days left until the birthday.
''' </summary>
Public Class FuncionarioAniversariante

    Public Property NumeroOrdem As String
    Public Property CodigoFuncionario As String

    Public Property NomeFuncionario As String
    Public Property DataNascimento As Date
    Public Property DiaNascimento As Integer
    Public Property MesNascimento As Integer
    Public Property AnoNascimento As Integer

    Public Property TelefoneFuncionario As String
    Public Property Naturalidade As String
    Public Property Municipio As String
    Public Property Provincia As String
    Public Property Genero As String
    Public Property EstadoCivil As String
    Public Property DataIngreso As Date
    Public Property DiasRestantes As Integer

    Public Property EmailFuncionario As String

    ''' <summary>
    ''' Lista todos aniversariantes de respectivo mes e (/ou) dos dias 5 dias ulteriores a data actual do computador!
    ''' </summary>
    Public Shared Function LISTAR_TODOS_ANIVERSARIANTES(ByVal MostrarTodos50 As Boolean) As List(Of FuncionarioAniversariante)

        ' Returns a new list, so the caller can add or remove items without touching the list
        ' built by the query.
        Dim ListaParaRetornar As New List(Of FuncionarioAniversariante)
        Dim LISTA As New List(Of FuncionarioAniversariante)
        LISTA = LISTAR_ANIVERSARIANTES(MostrarTodos50)

        For Each Funcionario As FuncionarioAniversariante In LISTA

            ListaParaRetornar.Add(Funcionario)
        Next

        Return ListaParaRetornar
    End Function

    ''' <summary>
    ''' Lista todos aniversariants de respectivo mes e (/ou) dos dias 5 dias ulteriores a data actual do computador!
    ''' </summary>
    Private Shared Function LISTAR_ANIVERSARIANTES(ByVal MostrarTodos50 As Boolean) As List(Of FuncionarioAniversariante)

        ' Month and day come from the machine clock, so the window follows the computer's local
        ' date.
        Dim MesDoNiver As Integer = Now.Month
        Dim DiaDoNiver As Integer = Now.Day
        Dim DataActual As Date = Now.Date
        Dim CS As New OleDbConnection
        Dim CM As New OleDbCommand
        CS.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CS.Open()
        Try

        Dim String_do_Mes As String
        Dim String_do_Dia As String
        ''VARIAVEL QUE ABRIGARA O COMANDO PRINCIPAL
        Dim String_do_Comando_Principal As String
        ' Starts with " WHERE" so it can be appended straight after the table name; the count
        ' query below builds its own WHERE instead.
        String_do_Mes = " WHERE MONTH(DataNascimento) = " & MesDoNiver & "" ''VAI SELECIONAR EM RELA??O AO MES PRESENTE NA DATA ACTUAL DO SISTEMA
        ' Keeps birthdays from today up to five days ahead within the current month. Today = 10
        ' matches days 10 to 15; both bounds use the day only, so the window never reaches into
        ' the next month.
        String_do_Dia = " AND (DAY(DataNascimento)-5 <= " & DiaDoNiver & " AND " & _
                        "DAY(DataNascimento) >= " & DiaDoNiver & ")"  ''DESTA FORMA JA ESTA CONTROLADO

        String_do_Comando_Principal = String_do_Mes & String_do_Dia '' JUNTA '' e isto aqui que torna em SELETIVO

        If MostrarTodos50 = True Then
            ' An empty filter drops the WHERE clause and every employee is returned, whatever the
            ' month.
            String_do_Comando_Principal = "" ''anula tudo... assim TODOS sao mostrados >Para Backup<
        End If

        Dim Campos_de_F00EmpresaProv As String = "CodigoFuncionario, Nome, Genero, " & _
                                          "EstadoCivil,"
        Dim Campos_de_tb05Provincias As String = "DataNascimento, Naturalidade, Municipio, " & _
                                                   "Provincia, DataIngresso,"
        Dim Campos_de_tb06Municipios As String = "Telefone, Email"
        ' Each group ends with a comma so the joined text is one valid column list. This column
        ' order fixes the reader indexes 0 to 10 used below, so change both together.
        Dim CAMPOS As String = Campos_de_F00EmpresaProv & Campos_de_tb05Provincias & Campos_de_tb06Municipios

        Dim STRING_DE_COMANDO As String = "SELECT " & CAMPOS & " FROM tb02Funcionarios" & _
            String_do_Comando_Principal & ""
        CM.CommandText = STRING_DE_COMANDO
        CM.CommandType = CommandType.Text
        CM.Connection = CS
        Dim AdaptadorDados As OleDbDataReader
        AdaptadorDados = CM.ExecuteReader()

        Dim Lista_do_Fundo_FTC As New List(Of FuncionarioAniversariante)

        Dim VariavelContadora As Integer
        VariavelContadora = 0
        Do While AdaptadorDados.Read = True

            ' Starts at 1 for the first row read.
            VariavelContadora = VariavelContadora + 1 ''Para Controlar Nome Ordem

            Dim FuncionarioNiver As New FuncionarioAniversariante

            FuncionarioNiver.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(VariavelContadora, 3)
            ' Indexes are positional against CAMPOS. A NULL in any of these columns throws when it
            ' is assigned to a String or Date property.
            FuncionarioNiver.CodigoFuncionario = AdaptadorDados(0)
            FuncionarioNiver.NomeFuncionario = AdaptadorDados(1)
            FuncionarioNiver.Genero = AdaptadorDados(2)
            FuncionarioNiver.EstadoCivil = AdaptadorDados(3)
            FuncionarioNiver.DataNascimento = AdaptadorDados(4)
            FuncionarioNiver.Naturalidade = AdaptadorDados(5)
            FuncionarioNiver.Municipio = AdaptadorDados(6)
            FuncionarioNiver.Provincia = AdaptadorDados(7)
            FuncionarioNiver.DataIngreso = AdaptadorDados(8)
            FuncionarioNiver.TelefoneFuncionario = AdaptadorDados(9)
            FuncionarioNiver.EmailFuncionario = AdaptadorDados(10)

            FuncionarioNiver.DiaNascimento = FuncionarioNiver.DataNascimento.Day
            FuncionarioNiver.MesNascimento = FuncionarioNiver.DataNascimento.Month
            FuncionarioNiver.AnoNascimento = FuncionarioNiver.DataNascimento.Year

            ''CALCULAGEM DOS DIAS RESTANTES
            Dim ProximoNiver As Date = FuncionarioNiver.DataNascimento.Date.AddYears(DataActual.Year - FuncionarioNiver.AnoNascimento)
            If ProximoNiver < DataActual Then ProximoNiver = FuncionarioNiver.DataNascimento.Date.AddYears(DataActual.Year + 1 - FuncionarioNiver.AnoNascimento)
            FuncionarioNiver.DiasRestantes = (ProximoNiver - DataActual).Days
            ''Agora Adicinamos na lista
            Lista_do_Fundo_FTC.Add(FuncionarioNiver)
        Loop

        AdaptadorDados.Close()

        ''DEvolvemos ao comando
        Return Lista_do_Fundo_FTC
        Finally
        ''Fechamos a CONECTOR com a Base de Dados
        CS.Close()
        End Try

    End Function


    ''' <summary>
    ''' Esta funcao sera utilizada nas notificacoes...
    ''' No sentido de informar quando temos novos aniversatiantes para processar
    ''' -Retorna um numero inteiro correspondente a quantidade em causa mencionada-
    ''' </summary>
    Public Shared Function QUANTOS_ANIVERSARIANTES_TEMOS() As Integer

        Dim MesDoNiver As Integer = Now.Month
        Dim DiaDoNiver As Integer = Now.Day
        Dim CS As New OleDbConnection
        Dim CM As New OleDbCommand
        Dim DataActual As Date = Now.Date
        CS.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CS.Open()

        Dim String_do_Mes As String
        Dim String_do_Dia As String

        String_do_Mes = "MONTH(DataNascimento) = " & MesDoNiver & "" ''VAI SELECIONAR EM RELA??O AO MES PRESENTE NA DATA ACTUAL DO SISTEMA
        String_do_Dia = " AND (DAY(DataNascimento)-5 <= " & DiaDoNiver & " AND " & _
                        "DAY(DataNascimento) >= " & DiaDoNiver & ")"  ''DESTA FORMA JA ESTA CONTROLADO

        Dim STRING_DE_COMANDO As String
        Dim STRING_DE_COMANDO_SQL(0) As String
        STRING_DE_COMANDO_SQL(0) = "SELECT COUNT(CodigoFuncionario)" & " FROM tb02Funcionarios" & _
            " WHERE " & String_do_Mes & "" & String_do_Dia & ""
        ' Concat of a one-element array gives that single string back.
        STRING_DE_COMANDO = String.Concat(STRING_DE_COMANDO_SQL)
        CM.CommandText = STRING_DE_COMANDO
        CM.CommandType = CommandType.Text
        CM.Connection = CS
        Dim AdaptadorDados As OleDbDataReader
        AdaptadorDados = CM.ExecuteReader()

        ' COUNT always returns exactly one row, so a single Read is enough.
        AdaptadorDados.Read()
        Dim TotalNiver As Integer = AdaptadorDados.GetInt32(0)

        ''Fechamos a conexao com a Base de Dados..
        CS.Close()

        ''E Devolvemso depois
        Return TotalNiver

    End Function


End Class
