' Records and maintains per-page signatures in tb02AssinaturaFuncionarios through OleDb.
' ADICIONAR_TODAS_ASSINATURAS_INCIALIZANDO_AS fills a page with one row per active employee from
' Funcionario. Each row starts as "Presente", or as "De férias" when FeriasFuncionario reports
' leave on that date. ACTUALIZAR_TODAS_ASSINATURAS later rewrites the signature of every active
' employee not on leave, and JUSTIFICAR_DESJUSTIFICAR_UMA_FALTA sets one row's justification. The
' update methods find rows by the pair CodigoFuncionario and CodigoPaginaLivro, so they only reach
' rows the insert step created first.
Imports System.Data
Imports System.Data.OleDb

Public Class AssinaturaDoLivroDePontosAUX
    ''' <summary>
    ''' Given to the constructor and passed on to every helper this class creates:
    ''' FeriasFuncionario, Funcionario, the numbering lookup and new instances of this class.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        '
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns True whenever it returns at all. Any failure surfaces as an exception rather than as
    ''' False.
    ''' </summary>
    Public Function ADICIONAR_ASSINATURA(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_do_Livro50 As String, ByVal DataRegisto50 As Date, ByVal Username50 As String) As Boolean
        '
        Dim Assinatura80 As String = "Presente"
        Dim Ferias As New FeriasFuncionario(String_de_conexao_local80)
        ' Leave is checked for DataRegisto50, the date being recorded, not for the current clock.
        Dim EstaDeFeria As Boolean = Ferias.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, DataRegisto50)
        '
        If EstaDeFeria Then
            Assinatura80 = "De férias"
        End If
        '
        Dim NovaNumeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02AssinaturaFuncionarios", "Numeracao")
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim Campos1 As String = "Numeracao, CodigoPaginaLivro, "
        Dim Campos2 As String = "CodigoFuncionario, Assinatura, DataRegisto, Username"
        Dim Campos As String = Campos1 & Campos2
        '
        Dim Valores1 As String = "?, ?, "
        Dim Valores2 As String = "?, ?, ?, ?"
        ' The six ? placeholders are bound by position. The AddWithValue calls below follow the
        ' order of Campos1 then Campos2.
        Dim Valores As String = Valores1 & Valores2
        '
        Dim Consulta As String
        Consulta = "INSERT INTO tb02AssinaturaFuncionarios (" & Campos & ") VALUES (" & Valores & ")"
        '
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Numeracao", NovaNumeracao)
        Comando.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_do_Livro50, ""))
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        Comando.Parameters.AddWithValue("@Assinatura", Assinatura80)
        ' DataRegisto is written as text via CStr, which uses the current culture's date format.
        ' LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA turns it back into a date with CDATE, so
        ' writing and reading need matching date settings.
        Comando.Parameters.AddWithValue("@DataRegisto", CStr(DataRegisto50))
        Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
        Leitor = Comando.ExecuteReader()
        Conexao.Close()
        '
        Return True
        '
    End Function
    ''' <summary>
    ''' Inserts one row per code in the active list, without checking for existing rows. Calling it
    ''' twice for the same page gives each employee two rows. The update methods would then affect 2
    ''' rows and show their failure message.
    ''' </summary>
    Public Sub ADICIONAR_TODAS_ASSINATURAS_INCIALIZANDO_AS(ByVal Codigo_da_Pagina_do_Livro50 As String, ByVal Data_Actual50 As DateTime, ByVal Username50 As String)
        '
        Dim Assinatura_DO_Livro_de_Pontos1 As New AssinaturaDoLivroDePontosAUX(String_de_conexao_local80)
        Dim Funcionario1 As New Funcionario(String_de_conexao_local80)
        Dim ListaDeCodigoDeFucnionarios80 As New List(Of String)
        '
        ListaDeCodigoDeFucnionarios80 = Funcionario1.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1()
        '
        For Each Codigo_de_funcionario1 In ListaDeCodigoDeFucnionarios80
            ' An exception from one insert stops the loop, and the employees handled before it
            ' keep their rows.
            Assinatura_DO_Livro_de_Pontos1.ADICIONAR_ASSINATURA(Codigo_de_funcionario1, Codigo_da_Pagina_do_Livro50, Data_Actual50, Username50)
        Next
        '
    End Sub
    '
    Public Sub ACTUALIZAR_ASSINATURA(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Assinatura50 As String, ByVal Data_Actulizacao50 As Date) 'o objectivo aqui, é caso o funcionario esteja de ferias, a sua assinatura na pagina continuará a mesma, nao será actualizada
        ' Leave is checked for Data_Actulizacao50. When leave is reported, no connection is opened
        ' and no message is shown.
        Dim Ferias As New FeriasFuncionario(String_de_conexao_local80)
        If Ferias.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Data_Actulizacao50) = False Then
            '
            Dim Conexao As OleDbConnection = New OleDbConnection
            Dim Comando As OleDbCommand = New OleDbCommand
            Dim Consulta As String
            Dim Leitor As OleDbDataReader
            '
            Conexao.ConnectionString = String_de_conexao_local80
            Conexao.Open()
            '
            Dim Condicao80 As String = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
            Dim CampoXValor As String = "Assinatura = ?"
            Dim Campos_e_valores80 As String = ""
            ' Campos_e_valores80 is empty, so the WHERE clause is just Condicao80.
            Dim Condicao_e_Valores As String = Condicao80 & Campos_e_valores80 & ""
            '
            Consulta = "UPDATE tb02AssinaturaFuncionarios SET " & CampoXValor & " WHERE " & Condicao_e_Valores & ""
            Comando.CommandText = Consulta
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            ' The SET placeholder comes first in the SQL, so Assinatura is added before the two
            ' WHERE values. Those follow Condicao80's order: CodigoFuncionario, then
            ' CodigoPaginaLivro.
            Comando.Parameters.AddWithValue("@Assinatura", If(Assinatura50, ""))
            Comando.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
            Comando.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
            Leitor = Comando.ExecuteReader()
            '
            Dim NumeroDeRegistoAfectadosOuActualizados As Integer = Leitor.RecordsAffected
            '
            If NumeroDeRegistoAfectadosOuActualizados = 1 Then
            Else
                ' Any count other than one shows this message. The count is 0 when the employee
                ' has no row on that page and 2 or more when the pair is duplicated. Success shows
                ' nothing.
                MessageBox.Show("Falha ao tentar Actualizar!")
            End If
            '
            Conexao.Close()
        End If
        '
    End Sub
    ''' <summary>
    ''' Sets FaltaJustificada and ComentarioJustificacao on one employee's row for the page. Unlike
    ''' ACTUALIZAR_ASSINATURA it does not check leave. Passing False with a comment clears the flag
    ''' but still stores that comment.
    ''' </summary>
    Public Sub JUSTIFICAR_DESJUSTIFICAR_UMA_FALTA(ByVal CodigoFuncionario50 As String, ByVal Codigo_Pagina_Assinatura50 As String, ByVal Justificacao50 As Boolean, ByVal Comentario_Justificacao50 As String)
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim Condicao80 As String = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
        Dim CampoXValor As String = "FaltaJustificada = ?, ComentarioJustificacao = ?"
        Dim Campos_e_valores80 As String = ""
        Dim Condicao_e_Valores As String = Condicao80 & Campos_e_valores80 & ""
        '
        Consulta = "UPDATE tb02AssinaturaFuncionarios SET " & CampoXValor & " WHERE " & Condicao_e_Valores & ""
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameters follow the SQL order: the two SET values first, then the two WHERE values.
        Comando.Parameters.AddWithValue("@FaltaJustificada", Justificacao50)
        Comando.Parameters.AddWithValue("@ComentarioJustificacao", If(Comentario_Justificacao50, ""))
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        Comando.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Assinatura50, ""))
        Leitor = Comando.ExecuteReader()
        '
        Dim NumeroDeRegistoAfectadosOuActualizados As Integer = Leitor.RecordsAffected
        '
        If NumeroDeRegistoAfectadosOuActualizados = 1 Then
            ' The message follows the requested flag, not the value the row held before.
            If Justificacao50 Then
                MessageBox.Show("A falta foi justicada com sucesso!")
            Else
                MessageBox.Show("A justicação da falta foi anulada!")
            End If
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        '
        Conexao.Close()
        '
    End Sub
    ''' <summary>
    ''' Calls ACTUALIZAR_ASSINATURA for each active employee. An employee on leave keeps their
    ''' signature. Each active employee without a row on this page raises a separate failure message
    ''' box.
    ''' </summary>
    Public Sub ACTUALIZAR_TODAS_ASSINATURAS(ByVal Codigo_da_Pagina_do_Livro50 As String, ByVal Assinatura_Presente_ou_Faltoso50 As String, ByVal Data_Actualizacao50 As DateTime)
        '
        Dim Funcionario1 As New Funcionario(String_de_conexao_local80)
        Dim Assinatura_DO_Livro_de_Pontos1 As New AssinaturaDoLivroDePontosAUX(String_de_conexao_local80)
        Dim ListaDeCodigoDeFucnionarios80 As New List(Of String)
        '
        ListaDeCodigoDeFucnionarios80 = Funcionario1.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1()
        '
        For Each Codigo_de_funcionario1 In ListaDeCodigoDeFucnionarios80
            '
            Assinatura_DO_Livro_de_Pontos1.ACTUALIZAR_ASSINATURA(Codigo_de_funcionario1, Codigo_da_Pagina_do_Livro50, Assinatura_Presente_ou_Faltoso50, Data_Actualizacao50)
        Next
        '
    End Sub
    '
    Public Function LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA(ByVal Codigo_Pagina_Livro50 As String) As List(Of FuncionarioAssinante)
        '
        Dim ListaDeFuncionariosAssinate01 As New List(Of FuncionarioAssinante)
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        '
        Dim Condicao80 As String = "F.CodigoFuncionario = A.CodigoFuncionario AND CodigoPaginaLivro = ?"
        Dim Campos_e_valores80 As String = Condicao80
        ' CDATE turns the stored text back into a date so column 2 can be read with GetDateTime.
        ' There is no ORDER BY, so rows come in whatever order the engine returns.
        Dim Consulta As String = "SELECT A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), F.Nome FROM tb02AssinaturaFuncionarios as A, tb02Funcionarios as F WHERE " & Campos_e_valores80 & ""
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoPaginaLivro", If(Codigo_Pagina_Livro50, ""))
        Leitor = Comando.ExecuteReader()
        '
        Dim Contador As Integer = 0
        Do While Leitor.Read
            Dim NovoFuncionarioAssinate69 As New FuncionarioAssinante(String_de_conexao_local80)
            '
            NovoFuncionarioAssinate69.CodigoFuncionario = Leitor.GetString(0)
            NovoFuncionarioAssinate69.Assinatura = Leitor.GetString(1)
            NovoFuncionarioAssinate69.DataRegisto = Leitor.GetDateTime(2)
            NovoFuncionarioAssinate69.NomeDoFuncionario = Leitor.GetString(3)
            '
            ListaDeFuncionariosAssinate01.Add(NovoFuncionarioAssinate69)
            Contador = Contador + 1 'nao precisa mas agrada ver o contador
        Loop
        '
        Finally
            ' Closes the connection even when a read throws. In that case the exception propagates
            ' and the partly built list is not returned.
            Conexao.Close()
        End Try
        '
        Return ListaDeFuncionariosAssinate01
        '
    End Function
End Class
