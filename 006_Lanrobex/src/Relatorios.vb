' Builds cash-flow report rows for one day's movements and reads and writes guest categories in
' tb04CategoriaHospedes through OleDb. Each class takes a connection string in its constructor and
' keeps it privately. Every data method opens its own connection from that string. The report
' method asks Movimento for the day's movement codes. For each code it then fetches debit, credit
' and history and stamps the shared header fields onto the row. The category class inserts
' numbered rows, updates them by code, fetches one by code or by designation, and lists all of
' them.
Imports Torvalor.Converter
Imports Torvalor.Soldevan
Imports Torvalor.Buscas

''' <summary>
''' Each instance is one report row for one movement code, carrying its own amounts together with
''' the header fields repeated on every row. An instance built with a connection string also
''' produces the whole row list through RESUMO_MENSAL_POR_DIAS.
''' </summary>
Public Class FluxoCaixaResumoDiarioPoOperacaoRELATORIO01
    Public Property Numero As String
    Public Property Dia As String

    Public Property ValorCredito As Double
    Public Property ValorDebito As Double
    Public Property ValorSaldo As Double

    ''' <summary>
    ''' The colour name follows the sign of ValorSaldo: "Green" when positive, "Red" when negative,
    ''' "Black" at exactly zero.
    ''' </summary>
    Public Property CorSaldo As String

    Public Property Historico As String
    Public Property CodigoMovimento As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DA_EMPRESA As String
    Public Property NOME_DO_GERENTE As String
    Public Property DATA_ASSINATURA As String
    Public Property USERNAME As String
    Public Property CaminhoLogo1 As String

#Region "CONSTRUCTOR"

    ''' <summary>
    ''' This string is passed to Movimento and also handed to every row the report creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region


    ''' <summary>
    ''' Returns one row per code in the order Movimento lists them, and an empty list when there are
    ''' none. Month or day values outside the calendar make New Date throw before any query runs.
    ''' </summary>
    Function RESUMO_MENSAL_POR_DIAS(ByVal Ano50 As Integer, ByVal Mes50 As Integer, ByVal Dia50 As Integer,
                                    ByVal Username50 As String, ByVal Nome_Empresa50 As String,
                                    ByVal NomeGerente50 As String,
                                    ByVal NossaProvincia50 As String) As List(Of FluxoCaixaResumoDiarioPoOperacaoRELATORIO01)
        Dim objMovimento As New Movimento(String_de_conexao_local80)

        ' Builds the date directly from year, month and day, independent of the current culture.
        Dim Data_do_Dia As Date = New Date(Ano50, Mes50, Dia50)

        Dim lista_de_fluxos As New List(Of FluxoCaixaResumoDiarioPoOperacaoRELATORIO01)
        Dim lista_movimentos As New List(Of String)
        lista_movimentos = objMovimento.LISTAR_TODOS_CODIGOS_DE_MOVIMENTOS_DE_HOJE(Data_do_Dia)

        ' This counter gives the 1-based position of each code and feeds the Numero field.
        Dim numero As Integer = 0

        For Each fluxoOperacao As String In lista_movimentos
            numero += 1

            Dim fluxou As New FluxoCaixaResumoDiarioPoOperacaoRELATORIO01(String_de_conexao_local80)
            ' For the third code, numero is 3 and it is converted with a length of 3. The day is
            ' converted with a length of 2.
            fluxou.Numero = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numero, 3)
            fluxou.Dia = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Data_do_Dia.Day, 2)
            fluxou.CodigoMovimento = fluxoOperacao


            Dim resumoFluxo As New FluxoRESUMO01
            resumoFluxo = objMovimento.QUANTO_DEBITOU_CREDITOU_ESTE_MOVIMENTO(fluxoOperacao)
            fluxou.ValorDebito = resumoFluxo.Debito
            fluxou.ValorCredito = resumoFluxo.Credito

            ' The balance is debit minus credit. For example, debit 5000 and credit 1200 give
            ' 3800, which is shown as "Green". Debit 0 and credit 300 give -300, which is shown as
            ' "Red".
            fluxou.ValorSaldo = fluxou.ValorDebito - fluxou.ValorCredito

            If fluxou.ValorSaldo > 0 Then
                fluxou.CorSaldo = "Green"
            ElseIf fluxou.ValorSaldo < 0 Then
                fluxou.CorSaldo = "Red"
            Else
                fluxou.CorSaldo = "Black"
            End If


            ' The month name is looked up once from Mes50 and reused for the report title.
            Dim nome_mes_50 As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50)
            fluxou.TITULO_DO_RELATORIO = "FLUXO DE CAIXA - " & nome_mes_50 & " DE " & Ano50

            fluxou.Historico = objMovimento.BUSCAR_HISTORICO_DE_UM_MOVIMENTO_POR_CODIGO(fluxoOperacao)

            fluxou.NOME_DA_EMPRESA = Nome_Empresa50
            fluxou.NOME_DO_GERENTE = NomeGerente50
            fluxou.USERNAME = Username50

            ' The signature line uses the clock at generation time (Now), not Data_do_Dia. A
            ' report run for an earlier day therefore carries today's date.
            fluxou.DATA_ASSINATURA = NossaProvincia50 & ", AOS " &
                Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2) & " DE " &
                              BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            ' This is the title the row ends up with: the converted day, the month name from
            ' Mes50, and Ano50.
            fluxou.TITULO_DO_RELATORIO = "LANÇAMENTOS - " & fluxou.Dia & " DE " & nome_mes_50 & " DE " & Ano50

            ' Every row receives the same logo path read from paranad.Caminhooooo.
            fluxou.CaminhoLogo1 = paranad.Caminhooooo

            lista_de_fluxos.Add(fluxou)

        Next

        Return lista_de_fluxos

    End Function

End Class

''' <summary>
''' Holds one guest category (Numero, code, designation, comment) and also exposes the data methods
''' for tb04CategoriaHospedes. Each method opens its own OleDb connection from the stored string.
''' </summary>
Public Class Hospedaria_CategoriaCliente
    Public Property Numero As String
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Comentario As String

#Region "CONSTRUCTORS"
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
#End Region


    ''' <summary>
    ''' Inserts a new category and derives both its number and its code, then shows a success
    ''' message box.
    ''' </summary>
    Sub ADICIONAR(ByVal Designacao50 As String,
                      ByVal Comentario50 As String)

        ' The new number comes from BUSCAR_NOVA_NUMERACAO over the Numeracao column of the same
        ' table. That number also forms the code.
        Dim NumeracaoNova As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb04CategoriaHospedes", "Numeracao")


        ' The code is "Cli0" followed by the number with no padding. For example, 7 gives "Cli07"
        ' and 12 gives "Cli012".
        Dim CodigoCategoria_CLiente As String = "Cli0" & NumeracaoNova

        ' VB treats Nothing as equal to "" here, so both a missing and an empty comment are stored
        ' as "Sem comentário".
        If Comentario50 = "" Then
            Comentario50 = "Sem comentário"
        End If



        Dim strSQL As String

        Dim campos As String
        Dim Valores_Do_Campo As String
        Dim Concatenados_Comum As String
        Dim textos_Concatenados As String
        Dim Todos_Campos_Concatenados As String


        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()

        campos = "Numeracao, CodigoCategoriaHospede, Designacao, Comentario"

        ' The number and the code are written into the SQL as literals. Designation and comment
        ' are bound to the two ? placeholders.
        Concatenados_Comum = "" & NumeracaoNova & ", '" & CodigoCategoria_CLiente & "', ?,"
        textos_Concatenados = "?"

        Todos_Campos_Concatenados = Concatenados_Comum & textos_Concatenados
        strSQL = _
            "INSERT INTO tb04CategoriaHospedes (" & campos & _
            ") VALUES (" & Todos_Campos_Concatenados & ")"

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        ' OleDb binds ? placeholders by position, not by parameter name. The AddWithValue calls
        ' must therefore stay in the same order as the placeholders. A Nothing designation is sent
        ' as an empty string.
        Cmd.Parameters.AddWithValue("@Designacao", If(Designacao50, String.Empty))
        Cmd.Parameters.AddWithValue("@Comentario", Comentario50)

        Try
            ' The INSERT runs through ExecuteReader. The message appears only if no exception was
            ' raised, and Finally closes the connection either way.
            RS = Cmd.ExecuteReader()

            MessageBox.Show("ADICIONADA COM SUCESSO")
        Finally
            Con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the designation and comment of the row whose CodigoCategoriaHospede matches. An
    ''' empty comment gets the same default as in ADICIONAR, and the success message is shown
    ''' whether or not any row matched.
    ''' </summary>
    Sub ACTUALIZAR(ByVal CodigoCategoria_Cliente50 As String,
                      ByVal Designacao50 As String,
                      ByVal Comentario50 As String)

        If Comentario50 = "" Then
            Comentario50 = "Sem comentário"
        End If

        Dim strSQL As String

        Dim Campos_Com_Valores_em_Coluna As String
        Dim Campo_Com_Valores As String
        Dim Campo_Com_Valores_String As String
        Dim Todos_Campos_Concatenados As String


        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()


        Campos_Com_Valores_em_Coluna = ""

        Campo_Com_Valores = "Designacao = ?,"

        Campo_Com_Valores_String = "Comentario = ?"

        Todos_Campos_Concatenados = _
            Campos_Com_Valores_em_Coluna & _
            Campo_Com_Valores & _
            Campo_Com_Valores_String

        strSQL = _
            "UPDATE tb04CategoriaHospedes SET " & Todos_Campos_Concatenados & " WHERE " & _
            "CodigoCategoriaHospede = ?"

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@Designacao", If(Designacao50, String.Empty))
        Cmd.Parameters.AddWithValue("@Comentario", Comentario50)
        ' The code parameter is added last because its placeholder is in the WHERE clause, after
        ' the two SET placeholders.
        Cmd.Parameters.AddWithValue("@CodigoCategoriaHospede", If(CodigoCategoria_Cliente50, String.Empty))

        RS = Cmd.ExecuteReader()

        MessageBox.Show("ACTUALIZADO COM SUCESSO")

        Con.Close()

    End Sub


    ''' <summary>
    ''' Reads the first row matching the code and returns it with Numero set to "0", since it is not
    ''' part of a numbered list.
    ''' </summary>
    Function BUSCAR_UM_TIMPO_DE_CLIENTE(ByVal Codigo_Categoria_Cliente50 As String) As Hospedaria_CategoriaCliente

        Dim strSQL As String

        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()

        strSQL = "SELECT CodigoCategoriaHospede, Designacao, Comentario FROM tb04CategoriaHospedes WHERE " & "CodigoCategoriaHospede = ?"

        strSQL = strSQL

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@CodigoCategoriaHospede", If(Codigo_Categoria_Cliente50, String.Empty))

        Try
            RS = Cmd.ExecuteReader()

            ' When no row matches, Read returns False and the GetString calls below raise an
            ' exception. The same happens on a DBNull column. The Finally still closes the
            ' connection.
            RS.Read()

            Dim objetoHospedaria_CategoriaCliente As New Hospedaria_CategoriaCliente(String_de_conexao_local80)

            objetoHospedaria_CategoriaCliente.Numero = CStr(0)

            objetoHospedaria_CategoriaCliente.Codigo_Categoria = RS.GetString(0)
            objetoHospedaria_CategoriaCliente.Designacao = RS.GetString(1)
            objetoHospedaria_CategoriaCliente.Comentario = RS.GetString(2)

            Return objetoHospedaria_CategoriaCliente
        Finally
            Con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the code of the first row whose Designacao equals the argument. With no ORDER BY,
    ''' duplicate designations yield whichever row the provider returns first, and no match makes
    ''' GetString throw.
    ''' </summary>
    Function BUSCAR_Codigo_DE_UMA_CATEGORIA(ByVal Designacao50 As String) As String

        Dim strSQL As String

        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()

        strSQL = "SELECT CodigoCategoriaHospede FROM tb04CategoriaHospedes WHERE " & "Designacao = ?"

        strSQL = strSQL

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        Cmd.Parameters.AddWithValue("@Designacao", If(Designacao50, String.Empty))

        Try
            RS = Cmd.ExecuteReader()

            RS.Read()

            Dim CodigoCategoria_CLiente As String = RS.GetString(0)

            Return CodigoCategoria_CLiente
        Finally
            Con.Close()
        End Try

    End Function

    ''' <summary>
    ''' Lists every category sorted by Designacao. Numero is the 1-based position in that order, so
    ''' the third row gets "3". An empty table returns an empty list.
    ''' </summary>
    Function LISTAR_CATEGORIAS_DE_HOSPEDES() As List(Of Hospedaria_CategoriaCliente)

        Dim strSQL As String
        Dim Campos_a_listar As String

        Dim Todos_Campos_Concatenados As String
        Dim Concatenador_de_Texto As String

        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()

        Campos_a_listar = "CodigoCategoriaHospede, Designacao, Comentario"

        Concatenador_de_Texto = ""

        Todos_Campos_Concatenados = Campos_a_listar & Concatenador_de_Texto

        strSQL = "SELECT " & Todos_Campos_Concatenados & " FROM tb04CategoriaHospedes ORDER BY Designacao"

        strSQL = strSQL

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con

        RS = Cmd.ExecuteReader()

        Dim lista As New List(Of Hospedaria_CategoriaCliente)
        Dim Numerador As Integer = 0

        While RS.Read()

            Numerador += 1

            Dim objetoHospedaria_CategoriaCliente As New Hospedaria_CategoriaCliente(String_de_conexao_local80)

            objetoHospedaria_CategoriaCliente.Numero = CStr(Numerador)

            objetoHospedaria_CategoriaCliente.Codigo_Categoria = RS.GetString(0)
            objetoHospedaria_CategoriaCliente.Designacao = RS.GetString(1)
            objetoHospedaria_CategoriaCliente.Comentario = RS.GetString(2)

            lista.Add(objetoHospedaria_CategoriaCliente)

        End While

        Con.Close()

        Return lista

    End Function

    ''' <summary>
    ''' Returns only the designations, with no ORDER BY, so they come in the order the provider
    ''' returns them.
    ''' </summary>
    Function LISTARNOMES_DE_CATEGORIAS() As List(Of String)

        Dim strSQL As String
        Dim Campos_a_listar As String

        Dim Todos_Campos_Concatenados As String
        Dim Concatenador_de_Texto As String

        Dim Con As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Dim RS As OleDb.OleDbDataReader

        Con.ConnectionString = String_de_conexao_local80
        Con.Open()

        Campos_a_listar = "Designacao"

        Concatenador_de_Texto = ""

        Todos_Campos_Concatenados = Campos_a_listar & Concatenador_de_Texto

        strSQL = "SELECT " & Todos_Campos_Concatenados & " FROM tb04CategoriaHospedes"

        strSQL = strSQL

        Cmd.CommandText = strSQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con

        RS = Cmd.ExecuteReader()

        Dim lista As New List(Of String)
        Dim Numerador As Integer = 0

        While RS.Read()

            Numerador += 1

            Dim categoria As String = RS.GetString(0)

            lista.Add(categoria)

        End While

        Con.Close()

        Return lista

    End Function

End Class

Public Class Hospedaria_Cliente

End Class
