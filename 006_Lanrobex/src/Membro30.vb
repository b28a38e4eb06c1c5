''' <summary>
''' Records and reads employee attendance signatures in tb02AssinaturaFuncionarios, where a row is
''' matched by employee code and book page code. Every database call opens a fresh OleDb connection
''' from the string given to the constructor, runs one statement with positional "?" parameters and
''' closes it, so no connection or reader is shared between calls. The three signing updates first
''' ask FeriasFuncionario whether the employee is on holiday and change nothing when the answer is
''' yes. The bulk routines get active employee codes from Funcionario and call the single-employee
''' methods once per code. The reads join each signature to tb02Funcionarios to get the employee's
''' name.
''' </summary>
Public Class Membro30

    ''' <summary>
    ''' Connection string captured once by the constructor; each method builds its own
    ''' OleDbConnection from it rather than keeping one open.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADICIONAR_ASSINATURA(Data50 As String, _
                                     Ano50 As Integer, _
                                     Mes50 As Integer, _
                                     Username50 As String, _
                                     UsuarioMesmo50 As String) As Boolean

    End Function

    Public Function ADICIONAR_TODAS_ASSINATURAS_INCIALIZANDO_AS(ByVal IdPagLivro50 As String, _
                                      ByVal Data_Actual50 As DateTime, _
                                      ByVal HoraSaidaEp50 As Integer, _
                                      ByVal MinutoSaidaEp50 As Integer, _
                                      ByVal Username50 As String, _
                                      ByVal UsuarioMesmo50 As String) As Integer

    End Function

    Public Function ADICIONAR_TODAS_ASSINATURAS_QUE_NAO_TINHAM_ENTRADO(Codigo_da_Pagina_do_Livro50 As String, _
                                                                   Data_Actual50 As DateTime, _
                                                                   HoraSaidaEp50 As Integer, _
                                                                   MinutoSaidaEp50 As Integer, _
                                                                   Username50 As String, _
                                                                   UsuarioMesmo50 As String) As Integer


    End Function

    Public Function ACTUALIZAR_ASSINATURA_PADRAO_ENTRADA_E_SAIDA(ByVal CodigoFuncionario50 As String, _
                                                                ByVal Codigo_Pagina_Assinatura50 As String, _
                                                                ByVal Assinatura50 As String, _
                                                                ByVal Data_Actulizacao50 As DateTime, _
                                                                ByVal Hora_Entrada50 As Integer, _
                                                                ByVal Hora_Saida50 As Integer, _
                                                                ByVal Minuto_Entrada50 As Integer, _
                                                                ByVal Minuto_Saida50 As Integer) As Boolean

        ' The holiday check runs against the date passed in, not today's date, so a caller can
        ' back-fill a past page and still skip anyone who was on holiday that day.
        Dim ObjFerias3 As New FeriasFuncionario(String_de_conexao_local80)
       
        If ObjFerias3.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, Data_Actulizacao50) = False Then

            Dim actualizacao_campo1, actualizacao_campo2, actualizacao_campo3, actualizacao_com_campos_e_valores As String
            Dim objLigacao As New OleDb.OleDbConnection
            Dim objcomando As New OleDb.OleDbCommand
            Dim condicao_de_actuallizacao1, condicao_de_actuallizacao2, condicao_de_actuallizacao3, condicao_de_actuallizacao_total As String

            objLigacao.ConnectionString = Me.String_de_conexao_local80
            objLigacao.Open()

            ' Marks both entry and exit as signed in one statement; the trailing comma lets the
            ' next fragment be appended directly.
            actualizacao_campo1 = "Assinatura = ?, AssinouNaEntrada = True, AssinouNaSaida = True,"

            ' Hours and minutes are written as quoted literals inside the SQL text, e.g.
            ' Hora_Entrada50 = 8 and Minuto_Entrada50 = 30 give "HoraEntrada = '8', MinutoEntrada
            ' = '30',".
            actualizacao_campo2 = "HoraEntrada = '" & CStr(Hora_Entrada50) & "', MinutoEntrada = '" & CStr(Minuto_Entrada50) & "',"
            actualizacao_campo3 = "HoraSaida = '" & CStr(Hora_Saida50) & "', MinutoSaida = '" & CStr(Minuto_Saida50) & "'"


            actualizacao_com_campos_e_valores = actualizacao_campo1 & actualizacao_campo2 & actualizacao_campo3


            ' The empty second and third condition parts add nothing; the WHERE clause is just the
            ' employee and page match.
            condicao_de_actuallizacao1 = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
            condicao_de_actuallizacao2 = ""
            condicao_de_actuallizacao3 = ""
            condicao_de_actuallizacao_total = condicao_de_actuallizacao1 & condicao_de_actuallizacao2 & condicao_de_actuallizacao3

            Dim texto_de_comando(0) As String
            texto_de_comando(0) = "UPDATE tb02AssinaturaFuncionarios SET " & actualizacao_com_campos_e_valores & " WHERE " & condicao_de_actuallizacao_total & ""

            objcomando.CommandText = texto_de_comando(0)
            objcomando.CommandType = Data.CommandType.Text
            objcomando.Connection = objLigacao
            ' OleDb binds "?" by position, not by name, so the parameters must be added in the
            ' order the placeholders appear: the Assinatura value in SET first, then employee
            ' code, then page code. Nothing becomes an empty string rather than a null parameter.
            objcomando.Parameters.AddWithValue("?", If(Assinatura50, ""))
            objcomando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
            objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Assinatura50, ""))
            ' For an UPDATE the reader returns no rows; RecordsAffected carries the number of rows
            ' the statement changed.
            Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()
            Dim record_accecionadas As Integer
            record_accecionadas = objReader.RecordsAffected

            objLigacao.Close()

            ' Success means exactly one row changed: 0 (no signature row for this employee on this
            ' page) and 2 or more (duplicate rows) both give False, even though the duplicates
            ' were still updated.
            If record_accecionadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            ' An employee on holiday gets False without any connection being opened, so a False
            ' result does not tell the caller which case happened.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Records the exit signature for one employee on one page; the entry fields are left as they
    ''' are.
    ''' </summary>
    Public Function ASSINAR_saida(ByVal CodigoFuncionario50 As String, _
                                  ByVal Codigo_Pagina_Assinatura50 As String, _
                                  ByVal Hora_Saida50 As Integer, _
                                  ByVal Minuto_Saida50 As Integer, _
                                  ByVal Username_do_assinante50 As String) As Boolean

      
        Dim ObjFerias3 As New FeriasFuncionario(String_de_conexao_local80)

        Dim DataHoje50 As Date
        ' Unlike the standard update, the holiday check here always uses the machine's current
        ' date, whatever page is being signed.
        DataHoje50 = Now.Date.Date

        If ObjFerias3.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, DataHoje50) = False Then
            Dim actualizacao_campo1, actualizacao_campo2, actualizacao_com_campos_e_valores As String
            Dim objLigacao As New OleDb.OleDbConnection
            Dim objcomando As New OleDb.OleDbCommand
            Dim condicao_de_actuallizacao1, condicao_de_actuallizacao2, condicao_de_actuallizacao3, condicao_de_actuallizacao_total As String

            objLigacao.ConnectionString = Me.String_de_conexao_local80
            objLigacao.Open()

            actualizacao_campo1 = "Assinatura = 'Presente',"
            ' Exit hour and minute go in as unquoted numbers, e.g. 17 and 5 give "HoraSaida = 17,
            ' MinutoSaida = 5"; the signer's username is the only value sent as a parameter.
            actualizacao_campo2 = "HoraSaida = " & CStr(Hora_Saida50) & ", MinutoSaida = " & CStr(Minuto_Saida50) & ", UsernameDoAssinante = ?, AssinouNaSaida = True"


            actualizacao_com_campos_e_valores = actualizacao_campo1 & actualizacao_campo2


            condicao_de_actuallizacao1 = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
            condicao_de_actuallizacao2 = ""
            condicao_de_actuallizacao3 = ""


            condicao_de_actuallizacao_total = condicao_de_actuallizacao1 & condicao_de_actuallizacao2 & condicao_de_actuallizacao3

            Dim texto_de_comando(0) As String
            texto_de_comando(0) = "UPDATE tb02AssinaturaFuncionarios SET " & actualizacao_com_campos_e_valores & " WHERE " & condicao_de_actuallizacao_total & ""


            objcomando.CommandText = texto_de_comando(0)
            objcomando.CommandType = Data.CommandType.Text
            objcomando.Connection = objLigacao
            ' Parameter order mirrors the placeholders: username in SET first, then employee code
            ' and page code in WHERE.
            objcomando.Parameters.AddWithValue("?", If(Username_do_assinante50, ""))
            objcomando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
            objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Assinatura50, ""))
            Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()
            Dim record_accecionadas As Integer
            record_accecionadas = objReader.RecordsAffected

            objLigacao.Close()

            ' As in the standard update, True only when exactly one row was changed.
            If record_accecionadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Entry counterpart of ASSINAR_saida: sets the signature to 'Presente', the entry time, the
    ''' signer and the entry flag, leaving the exit fields untouched.
    ''' </summary>
    Public Function ASSINAR_entrada1(ByVal CodigoFuncionario50 As String, _
                                     ByVal Codigo_Pagina_Assinatura50 As String, _
                                     ByVal Hora_Entrada50 As Integer, _
                                     ByVal Minuto_Entrada50 As Integer, _
                                     ByVal Username_do_assinante50 As String) As Boolean

        Dim ObjFerias3 As New FeriasFuncionario(String_de_conexao_local80)

        Dim DataHoje50 As Date
        DataHoje50 = Now.Date.Date

        ' Today's date again decides the holiday check, so an entry signed for another day's page
        ' is still judged against today.
        If ObjFerias3.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(CodigoFuncionario50, DataHoje50) = False Then
            Dim actualizacao_campo1, actualizacao_campo2, actualizacao_com_campos_e_valores As String
            Dim objLigacao As New OleDb.OleDbConnection
            Dim objcomando As New OleDb.OleDbCommand
            Dim condicao_de_actuallizacao1, condicao_de_actuallizacao2, condicao_de_actuallizacao3, condicao_de_actuallizacao_total As String

            objLigacao.ConnectionString = Me.String_de_conexao_local80
            objLigacao.Open()

            actualizacao_campo1 = "Assinatura = 'Presente', HoraEntrada = " & CStr(Hora_Entrada50) & ", MinutoEntrada = " & CStr(Minuto_Entrada50) & ","
            actualizacao_campo2 = "UsernameDoAssinante = ?, AssinouNaEntrada = True"

            actualizacao_com_campos_e_valores = actualizacao_campo1 & actualizacao_campo2


            condicao_de_actuallizacao1 = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
            condicao_de_actuallizacao2 = ""
            condicao_de_actuallizacao3 = ""

            condicao_de_actuallizacao_total = condicao_de_actuallizacao1 & condicao_de_actuallizacao2 & condicao_de_actuallizacao3

            Dim texto_de_comando(0) As String
            texto_de_comando(0) = "UPDATE tb02AssinaturaFuncionarios SET " & actualizacao_com_campos_e_valores & " WHERE " & condicao_de_actuallizacao_total & ""

            objcomando.CommandText = texto_de_comando(0)
            objcomando.CommandType = Data.CommandType.Text
            objcomando.Connection = objLigacao
            ' Username fills the SET placeholder and must stay first; swapping it with the code
            ' parameters would match the wrong rows or none.
            objcomando.Parameters.AddWithValue("?", If(Username_do_assinante50, ""))
            objcomando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
            objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Assinatura50, ""))
            Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()
            Dim record_accecionadas As Integer
            record_accecionadas = objReader.RecordsAffected

            objLigacao.Close()

            If record_accecionadas = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets or clears the justified-absence flag and its comment for one employee on one page, then
    ''' reports the outcome to the user with a message box instead of a return value. No holiday
    ''' check is made here.
    ''' </summary>
    Public Sub JUSTIFICAR_DESJUSTIFICAR_UMA_FALTA(ByVal CodigoFuncionario50 As String, _
                                                 ByVal Codigo_Pagina_Assinatura50 As String, _
                                                 ByVal Justificacao50 As Boolean, _
                                                 ByVal Comentario_Justificacao50 As String)


        Dim actualizacao_campo1, actualizacao_com_campos_e_valores As String
        Dim objLigacao As New OleDb.OleDbConnection
        Dim objcomando As New OleDb.OleDbCommand
        Dim condicao_de_actuallizacao1, condicao_de_actuallizacao2, condicao_de_actuallizacao3, condicao_de_actuallizacao_total As String

        objLigacao.ConnectionString = Me.String_de_conexao_local80
        objLigacao.Open()

        ' CStr of a Boolean gives "True" or "False", so the SQL reads "FaltaJustificada = True" or
        ' "FaltaJustificada = False"; only the comment goes in as a parameter.
        actualizacao_campo1 = "FaltaJustificada = " & CStr(Justificacao50) & ", ComentarioJustificacao = ?"

        actualizacao_com_campos_e_valores = actualizacao_campo1

        condicao_de_actuallizacao1 = "CodigoFuncionario = ? AND CodigoPaginaLivro = ?"
        condicao_de_actuallizacao2 = ""
        condicao_de_actuallizacao3 = ""

        condicao_de_actuallizacao_total = condicao_de_actuallizacao1 & condicao_de_actuallizacao2 & condicao_de_actuallizacao3

        Dim texto_de_comando(0) As String
        texto_de_comando(0) = "UPDATE tb02AssinaturaFuncionarios SET " & actualizacao_com_campos_e_valores & " WHERE " & condicao_de_actuallizacao_total & ""

        objcomando.CommandText = texto_de_comando(0)
        objcomando.CommandType = Data.CommandType.Text
        objcomando.Connection = objLigacao
        ' Comment first, then employee and page codes, matching the positional placeholders.
        objcomando.Parameters.AddWithValue("?", If(Comentario_Justificacao50, ""))
        objcomando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Assinatura50, ""))
        Dim record_accecionadas As Integer
        ' The Finally closes the connection even if ExecuteReader throws; the exception still
        ' propagates, so no message box appears in that case.
        Try
            Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()
            record_accecionadas = objReader.RecordsAffected
        Finally
            objLigacao.Close()
        End Try

        ' Exactly one changed row is reported as success; no matching row leaves the count at 0
        ' and shows the failure message. The wording of the success message follows
        ' Justificacao50.
        If record_accecionadas = 1 Then
            If Justificacao50 = True Then
                MessageBox.Show("A falta foi justicada com sucesso!")
            Else
                MessageBox.Show("A justicação da falta foi anulada!")
            End If
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        ' The connection is already closed before the message box is shown.

    End Sub

    ''' <summary>
    ''' Applies the same standard entry/exit signature to every active employee on one page.
    ''' </summary>
    Public Sub ACTUALIZAR_TODAS_ASSINATURAS(ByVal Codigo_da_Pagina_do_Livro50 As String, _
                                   ByVal Assinatura_Presente_ou_Faltoso50 As String, _
                                   ByVal Data_Actualizacao50 As DateTime, _
                                   ByVal Hora_Entrada50 As Integer, _
                                   ByVal Hora_Saida50 As Integer, _
                                   ByVal Minuto_Entrada50 As Integer, _
                                   ByVal Minuto_Saida50 As Integer)


        ' Each code triggers a separate holiday check, connection and UPDATE, so with 40 active
        ' employees this makes 40 round trips. The Boolean results are discarded: employees on
        ' holiday, or without a row on this page, are passed over silently.
        Dim ObjFunc5 As New Funcionario(String_de_conexao_local80)
        Dim Lista_de_Todos_Func5 As New List(Of String)
        Lista_de_Todos_Func5 = ObjFunc5.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1()

        For Each Codigo As String In Lista_de_Todos_Func5
            ACTUALIZAR_ASSINATURA_PADRAO_ENTRADA_E_SAIDA(Codigo, Codigo_da_Pagina_do_Livro50, _
                                                           Assinatura_Presente_ou_Faltoso50, _
                                                           Data_Actualizacao50, _
                                                           Hora_Entrada50, _
                                                           Hora_Saida50, _
                                                           Minuto_Entrada50, _
                                                           Minuto_Saida50)
        Next

    End Sub

    ''' <summary>
    ''' Returns the employees who have a signature row on the given page, sorted by name. Only the
    ''' code and name are filled in on each result; a page with no rows gives an empty list.
    ''' </summary>
    Public Function LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA(ByVal Codigo_Pagina_Livro50 As String) As List(Of FuncionarioProcessados30)

        Dim campos1, campos2, campos_todos As String
        Dim objLigacao As New OleDb.OleDbConnection
        Dim objcomando As New OleDb.OleDbCommand

        Dim tabelas As String
        Dim condicao_where, condicao_extra As String
        Dim condicao_de_busca As String


        objLigacao.ConnectionString = Me.String_de_conexao_local80
        objLigacao.Open()

        ' The join is written in the WHERE clause over the comma-separated tables; F.Excluido =
        ' False leaves out deleted employees even when they still have a signature row.
        condicao_where = "F.Excluido = fALSE and F.CodigoFuncionario = A.CodigoFuncionario AND A.CodigoPaginaLivro = ?"

        ' Eleven columns are selected; counting from zero, A.CodigoFuncionario is index 0 and
        ' F.Nome is index 10, which are the two the loop reads. Adding or reordering columns here
        ' shifts those indexes.
        campos1 = "A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), A.HoraEntrada, A.MinutoEntrada,"
        campos2 = "A.HoraSaida, A.MinutoSaida, A.UsernameDoAssinante, A.AssinouNaEntrada, A.AssinouNaSaida, F.Nome"
        campos_todos = campos1 & campos2

        condicao_extra = " ORDER BY F.Nome asc"
        tabelas = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"

        condicao_de_busca = "SELECT " & campos_todos & " FROM " & tabelas & " WHERE " & condicao_where & "" & condicao_extra & ""
        objcomando.CommandText = condicao_de_busca
        objcomando.CommandType = Data.CommandType.Text
        objcomando.Connection = objLigacao
        ' A single positional parameter, the page code.
        objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Livro50, ""))
        Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()
        Dim Lista_de_todos_Funcionarios5 As New List(Of FuncionarioProcessados30)

        Dim k As Integer = 0
        While objReader.Read()
            ' Each result object gets the same connection string, so it can reach the database on
            ' its own later.
            Dim objFI As New FuncionarioProcessados30(Me.String_de_conexao_local80)
            k = k + 1
            ' Of the signature's columns, the payroll member holds the employee's code and name.
            objFI.CodigoFuncionario = objReader(0)
            objFI.NomeFuncionario = objReader(10)
            Lista_de_todos_Funcionarios5.Add(objFI)
        End While
        ' The reader is read to the end before the connection is closed, so the list is complete
        ' when returned.
        objLigacao.Close()

        Return Lista_de_todos_Funcionarios5
    End Function

    ''' <summary>
    ''' Fetches the code and name of one employee's signature on one page. Unlike the list query,
    ''' there is no Excluido filter, so a deleted employee is still found.
    ''' </summary>
    Public Function BUSCAR_ASSINATURA_DE_UM_FUNCIONÁRIO(ByVal Codigo_Pagina_Livro50 As String, _
                                                       ByVal Codigo_Funcionario50 As String) As FuncionarioProcessados30

        Dim campos1, campos2, campos_todos As String
        Dim objLigacao As New OleDb.OleDbConnection
        Dim objcomando As New OleDb.OleDbCommand
        objLigacao.ConnectionString = Me.String_de_conexao_local80
        objLigacao.Open()

        Dim condicao_where As String
        ' The page code placeholder comes before the employee code, matching the order the
        ' parameters are added below.
        condicao_where = "F.CodigoFuncionario = A.CodigoFuncionario AND A.CodigoPaginaLivro = ? and A.CodigoFuncionario = ?"

        campos1 = "A.CodigoFuncionario, A.Assinatura, CDATE(A.DataRegisto), A.HoraEntrada, A.MinutoEntrada,"
        campos2 = "A.HoraSaida, A.MinutoSaida, A.UsernameDoAssinante, A.AssinouNaEntrada, A.AssinouNaSaida, F.Nome"
        campos_todos = campos1 & campos2

        Dim tabelas As String
        tabelas = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"

        Dim condicao_de_busca As String
        condicao_de_busca = "SELECT " & campos_todos & " FROM " & tabelas & " WHERE " & condicao_where & ""
        objcomando.CommandText = condicao_de_busca
        objcomando.CommandType = Data.CommandType.Text
        objcomando.Connection = objLigacao
        objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Livro50, ""))
        objcomando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()

        Dim k As Integer = 0
        ' The result of Read is not checked: the method expects the pair to match a row, and the
        ' column reads that follow depend on the reader being positioned on one. If several rows
        ' match, only the first is used.
        objReader.Read()
        Dim objFI As New FuncionarioProcessados30(Me.String_de_conexao_local80)
        k = k + 1
        ' Same column positions as the list query: index 0 is the employee code, index 10 is
        ' F.Nome.
        objFI.CodigoFuncionario = objReader(0)
        objFI.NomeFuncionario = objReader(10)

        objLigacao.Close()

        Return objFI

    End Function

    ''' <summary>
    ''' Reports whether at least one signature row exists for this employee on this page.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(ByVal Codigo_Pagina_Livro50 As String, _
                                                       ByVal Codigo_Funcionario50 As String) As Boolean
        Dim campos1, condicao_de_busca As String

        Dim objLigacao As New OleDb.OleDbConnection
        Dim objcomando As New OleDb.OleDbCommand
        objLigacao.ConnectionString = Me.String_de_conexao_local80
        objLigacao.Open()

        Dim condicao_WHERE As String
        condicao_WHERE = " WHERE CodigoPaginaLivro = ? and CodigoFuncionario = ?"

        ' COUNT always returns exactly one row, even when nothing matches, so the single Read
        ' below always lands on a value.
        campos1 = "COUNT(CodigoFuncionario)"

        Dim tabelas As String
        tabelas = "tb02AssinaturaFuncionarios"

        condicao_de_busca = "SELECT " & campos1 & " FROM " & tabelas & "" & condicao_WHERE & ""

        objcomando.CommandText = condicao_de_busca
        objcomando.CommandType = Data.CommandType.Text
        objcomando.Connection = objLigacao
        objcomando.Parameters.AddWithValue("?", If(Codigo_Pagina_Livro50, ""))
        objcomando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim objReader As OleDb.OleDbDataReader = objcomando.ExecuteReader()

        Dim numero_de_funcionarios_que_nao_tem_assinatura As Integer = 0
        objReader.Read()
        Dim valor As Integer = CInt(objReader(0))

        objLigacao.Close()

        ' Any count above zero is True, so duplicate rows (count 2) are treated the same as a
        ' single row.
        If valor > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts the active employees who have no signature row on the page, e.g. 25 active employees
    ''' with 22 rows present gives 3.
    ''' </summary>
    Public Function QUANTOS_FUNCIONARIOS_NAO_TAO_NA_RUBRICA(ByVal IdPagLivro50 As String) As Integer

        Dim ObjFunc50 As New Funcionario(Me.String_de_conexao_local80)
        Dim lista_de_Funcionarios As New List(Of String)
        ' The active list comes from Funcionario; this is the same source
        ' ACTUALIZAR_TODAS_ASSINATURAS loops over.
        lista_de_Funcionarios = ObjFunc50.LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS_ACTIVOS1

        Dim numero_de_funcionarios_que_nao_tem_assinatura As Integer = 0
        For Each Codigo As String In lista_de_Funcionarios

            ' One COUNT query per employee, each on its own connection; employees with duplicate
            ' rows still count as present.
            If ESTE_FUNCIONARIO_TEM_ASSINATURA_NESTA_PAGINA(IdPagLivro50, Codigo) = False Then
                numero_de_funcionarios_que_nao_tem_assinatura = numero_de_funcionarios_que_nao_tem_assinatura + 1
            End If

        Next
        ' With no active employees the loop never runs and 0 is returned.
        Return numero_de_funcionarios_que_nao_tem_assinatura

    End Function

End Class
