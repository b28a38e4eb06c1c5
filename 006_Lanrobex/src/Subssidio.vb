' Reads and prices employee allowances stored in tb02Subssidios through OleDb. Each method opens
' its own connection from the string given to the constructor, runs a positional-parameter query
' and closes it. BUSCAR_SUBSSIDIOS_DINAMICOS prices the HorasExtras and Deslocacoes allowances by
' multiplying the rate by a count. BUSCAR_VALOR_DE_TODOS_SUBSSIDIO_ESTATICO prices every other
' category by its time unit, using the Paranada1 figures. Both split each amount into deductible
' and non-deductible parts using the CategoriaSubssidio rules Descontavel and Valor_Minimo. They
' return the sums in a new Subssidio.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class Subssidio
    ''' <summary>
    ''' These are result holders only: the two summary methods fill them on a fresh Subssidio, and
    ''' in both SUBSSIDIO_TOTAL equals SUBSSIDIO_DESCONTAVEL plus SUBSSIDIO_NAO_DESCONTAVEL.
    ''' </summary>
    Public Property SUBSSIDIO_TOTAL As Double
    Public Property SUBSSIDIO_DESCONTAVEL As Double
    Public Property SUBSSIDIO_NAO_DESCONTAVEL As Double
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Counts the employee's rows in the HorasExtras category. The Boolean test is returned as
    ''' Integer, so a match gives -1 and none gives 0; callers compare the result with True, which
    ''' also converts to -1.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_TEM_SUBSSIDIO_DE_H_EXTRAS(ByVal CodigoFuncionario50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        Dim ParametrosComando_P2 As String = " AND CodigoCategoriaSubssidio = 'HorasExtras'"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Comando.CommandText = "SELECT Count(CodigoCategoriaSubssidio) FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds '?' placeholders by position, not by name, so parameters must be added in
        ' the order their placeholders appear. A Nothing code is sent as an empty string.
        Comando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        ' COUNT returns exactly one row even when nothing matches, so the single Read lands on a
        ' row holding 0.
        Leitor.Read()
        Dim RESULTADO As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return RESULTADO > 0
    End Function
    Public Sub EXCLUIR(ByVal Codigo_Funcionario50 As String, ByVal Codigo_do_Subssidio50 As String)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim SqlQueryExcluir As String = "DELETE FROM tb02Subssidios WHERE CodigoFuncionario = ? and CodigoSubssidio = ?"
        Comando.CommandText = SqlQueryExcluir
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Subssidio50, ""))
        ' The DELETE runs through ExecuteReader, whose RecordsAffected gives the number of rows
        ' removed.
        Dim DataReader As OleDbDataReader = Comando.ExecuteReader()
        Dim numeroDeCamposAfetados As Integer = DataReader.RecordsAffected
        ' Only exactly one removed row counts as success; zero rows, or several rows matching the
        ' pair, both show the failure message.
        If numeroDeCamposAfetados = 1 Then
            MessageBox.Show("Excluído!")
        Else
            MessageBox.Show("Falha ao tentar Excluir!")
        End If
        Conexao.Close()
    End Sub
    ''' <summary>
    ''' Same count and the same -1/0 result as the overtime check, here for the travel category.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_TEM_SUBSSIDIO_DE_DESLOCACOES(ByVal CodigoFuncionario50 As String) As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        ' Only the category code 'Deslocacoes' counts as a travel allowance.
        Dim ParametrosComando_P2 As String = " AND (CodigoCategoriaSubssidio = 'Deslocacoes')"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Comando.CommandText = "SELECT Count(CodigoCategoriaSubssidio) FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Leitor.Read()
        Dim RESULTADO As Integer = Leitor.GetInt32(0)
        Conexao.Close()
        Return RESULTADO > 0
    End Function
    ''' <summary>
    ''' The single parameter is matched against CodigoSubssidio. The subquery yields the allowance's
    ''' category code, and the outer query returns that same code only if the category exists in
    ''' tb02CategoriasDeSubssidio.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CATEGORIA_DE_UM_SUBSSIDIO_por_codigo_subssidio(ByVal Desiganacao50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim Campo As String = "CodigoCategoriaSubssidio"
        Dim C, C1, C2 As String
        C1 = "SELECT "
        C2 = " FROM tb02CategoriasDeSubssidio WHERE CodigoCategoriaSubssidio = (select CodigoCategoriaSubssidio from tb02Subssidios where CodigoSubssidio = ?)"
        C = C1 & Campo & C2
        Comando.CommandText = C
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Desiganacao50, ""))
        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            Dim RESULTADO As String
            ' With no matching row, Read returns False and GetString throws; the Finally block
            ' still closes the connection.
            Leitor.Read()
            RESULTADO = Leitor.GetString(0)
            Return RESULTADO
        Finally
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the Valor of the employee's row in the given category. With several such rows only
    ''' the first one read is used, and with none GetDouble throws. Both summary methods call this
    ''' for each amount they scale.
    ''' </summary>
    Public Function BUSCAR_VALOR_DE_UM_SUBSSIDIO_DE_UM_FUNCIONARIO(ByVal Codigo_Funcionario50 As String, ByVal Codigo_Categoria_Subssidio50 As String) As Double
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        Dim ParametrosComando_P2 As String = " AND CodigoCategoriaSubssidio = ?"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Comando.CommandText = "SELECT Valor FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Categoria_Subssidio50, ""))
        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            Leitor.Read()
            Dim RESULTADO As String = Leitor.GetDouble(0)
            Return RESULTADO
        Finally
            Conexao.Close()
        End Try
    End Function
    Public Function Buscar_Id_de_um_Subssidio_por_if_Funcionario_Designacao_do_subssidio(ByVal Id_Func50 As String, ByVal Nome_do_Sibssidio50 As String) As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        ' The subquery turns the designation into a category code, so the result is the allowance
        ' code the employee holds in the named category.
        Dim ParametrosComando_P2 As String = " AND CodigoCategoriaSubssidio = (Select CodigoCategoriaSubssidio From tb02CategoriasDeSubssidio where Designacao = ?)"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Dim C As String = "SELECT CodigoSubssidio FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandText = C
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Id_Func50, ""))
        Comando.Parameters.AddWithValue("?", If(Nome_do_Sibssidio50, ""))
        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            Dim estado = 0
            Dim RESULTADO As String
            Leitor.Read()
            RESULTADO = Leitor.GetString(0)
            Return RESULTADO
        Finally
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' The second argument is compared with CodigoSubssidio, so it must be an allowance code. Only
    ''' the first matching row is read, so Nº is always 1. The designation comes from
    ''' CategoriaSubssidio, looked up with the row's category code.
    ''' </summary>
    Public Function BUSCAR_UM_SUBSSIDIO_RESUMIDO(ByVal iDfUNC50 As String, ByVal Codigo_da_Categoria50 As String) As SubssidioResumido
        Dim uencont As New CategoriaSubssidio(Me.String_de_conexao_local80)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        Dim ParametrosComando_P2 As String = " AND CodigoSubssidio = ?"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Comando.CommandText = "SELECT CodigoCategoriaSubssidio, Valor FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(iDfUNC50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_da_Categoria50, ""))
        Try
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            Dim identificador As Integer = 0
            identificador = 0
            Leitor.Read()
            identificador = identificador + 1
            Dim SubssidioResumido_objecto As New SubssidioResumido
            SubssidioResumido_objecto.Nº = identificador
            SubssidioResumido_objecto.IdCategoria = Leitor.GetString(0)
            SubssidioResumido_objecto.Valor = Leitor.GetDouble(1)
            SubssidioResumido_objecto.Designação = uencont.BUSCAR_NOME_DE_UM_SUBSSIDIO(SubssidioResumido_objecto.IdCategoria)

            Return SubssidioResumido_objecto
        Finally
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Lists all the employee's allowances, numbering Nº from 1 in the order the reader returns the
    ''' rows. Each designation is looked up per row through CategoriaSubssidio, and an employee with
    ''' none gets an empty list.
    ''' </summary>
    Public Function LISTAR_SUBSSIDIOS_RESUMIDOS_DE_UM_FUNCIONARIO(ByVal Codigo_Funcionario50 As String) As Generic.List(Of SubssidioResumido)
        Dim uencont As New CategoriaSubssidio(Me.String_de_conexao_local80)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim ParametrosComando As String = "CodigoFuncionario = ?"
        Comando.CommandText = "SELECT CodigoCategoriaSubssidio, Valor FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Subssidios As New List(Of SubssidioResumido)
        Dim identificador As Integer = 0
        identificador = 0
        While Leitor.Read = True
            identificador = identificador + 1
            Dim SubssidioResumido_objecto As New SubssidioResumido
            SubssidioResumido_objecto.Nº = identificador
            SubssidioResumido_objecto.IdCategoria = Leitor.GetString(0)
            SubssidioResumido_objecto.Valor = Leitor.GetDouble(1)
            SubssidioResumido_objecto.Designação = uencont.BUSCAR_NOME_DE_UM_SUBSSIDIO(SubssidioResumido_objecto.IdCategoria)
            Subssidios.Add(SubssidioResumido_objecto)
        End While
        Conexao.Close()
        Return Subssidios
    End Function
    ''' <summary>
    ''' Prices the count-based allowances: the employee's travel rate times Deslocacoes50 and the
    ''' overtime rate times Horas_Extras50, each split by its category rule. Example: overtime at
    ''' 500 per hour for 10 hours gives 5000; if HorasExtras is Descontavel with Valor_Minimo 2000,
    ''' then 3000 is deductible and 2000 is not. Amounts not above the minimum, or in a
    ''' non-deductible category, go wholly to the non-deductible part.
    ''' </summary>
    Public Function BUSCAR_SUBSSIDIOS_DINAMICOS(ByVal CodigoFuncionario50 As String, ByVal Horas_Extras50 As Integer, ByVal Deslocacoes50 As Integer) As Subssidio

        Dim K As Double = 0
        Dim color As Double = 0
        Dim D As Double = 0
        Dim G As Double = 0
        Dim G1 As Double = 0
        Dim H As Double = 0

        Dim ID_Sub_HEX As Double
        Dim ID_Sub_DES As Double
        Dim subsidio_des As Double = 0
        Dim Subsidio_hex As Double = 0

        Dim Categoria_Subssidio As New CategoriaSubssidio(Me.String_de_conexao_local80)

        Dim ID_Sub As New Subssidio(Me.String_de_conexao_local80)

        ' The existence check must come before the value lookup, which reads one row without
        ' checking and would throw for an employee without this allowance. Without the allowance,
        ' all three travel figures stay 0.
        If ESTE_FUNCIONARIO_TEM_SUBSSIDIO_DE_DESLOCACOES(CodigoFuncionario50) = True Then
            ' COLOCA O VALOR DE UM SUBSSIDIO DE DESLOCACOES
            ID_Sub_DES = ID_Sub.BUSCAR_VALOR_DE_UM_SUBSSIDIO_DE_UM_FUNCIONARIO(CodigoFuncionario50, "Deslocacoes")
            subsidio_des = ID_Sub_DES * Deslocacoes50
            Dim SubssidioC_deslocacao As New CategoriaSubssidio(Me.String_de_conexao_local80)
            SubssidioC_deslocacao = Categoria_Subssidio.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO("Deslocacoes")
            ' K holds the deductible excess over the minimum, color the non-deductible share and D
            ' the full travel amount; in both branches K plus color equals D.
            If SubssidioC_deslocacao.Descontavel = True And subsidio_des > SubssidioC_deslocacao.Valor_Minimo Then
                K = subsidio_des - SubssidioC_deslocacao.Valor_Minimo
                color = SubssidioC_deslocacao.Valor_Minimo
                D = subsidio_des
            Else
                K = 0
                color = subsidio_des
                D = subsidio_des
            End If
        Else
            K = 0
            color = 0
            D = 0
        End If

        If ESTE_FUNCIONARIO_TEM_SUBSSIDIO_DE_H_EXTRAS(CodigoFuncionario50) = True Then
            ' COLOCA O VALOR DE UM SUBSSIDIO DE H EXTRAS
            ID_Sub_HEX = ID_Sub.BUSCAR_VALOR_DE_UM_SUBSSIDIO_DE_UM_FUNCIONARIO(CodigoFuncionario50, "HorasExtras")
            Subsidio_hex = ID_Sub_HEX * Horas_Extras50
            Dim SubssidioC_horas_extras As New CategoriaSubssidio(Me.String_de_conexao_local80)
            SubssidioC_horas_extras = Categoria_Subssidio.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO("HorasExtras")
            ' Same split for overtime, into G, G1 and H.
            If SubssidioC_horas_extras.Descontavel = True And Subsidio_hex > SubssidioC_horas_extras.Valor_Minimo Then
                G = Subsidio_hex - SubssidioC_horas_extras.Valor_Minimo
                G1 = SubssidioC_horas_extras.Valor_Minimo
                H = Subsidio_hex
            Else
                G = 0
                G1 = Subsidio_hex
                H = Subsidio_hex
            End If
        Else
            G = 0
            G1 = 0
            H = 0
        End If

        ' Only the three totals matter on the returned object. Adding up the branches,
        ' SUBSSIDIO_TOTAL equals the sum of the other two.
        Dim Subssidio_Correspondente_objeto As New Subssidio(Me.String_de_conexao_local80)
        Subssidio_Correspondente_objeto.SUBSSIDIO_DESCONTAVEL = (K + G)
        Subssidio_Correspondente_objeto.SUBSSIDIO_NAO_DESCONTAVEL = (color + G1)
        Subssidio_Correspondente_objeto.SUBSSIDIO_TOTAL = D + H

        Return Subssidio_Correspondente_objeto

    End Function
    ''' <summary>
    ''' Prices every allowance other than HorasExtras and Deslocacoes as a monthly amount from its
    ''' category's time unit. It then splits each amount with the same Descontavel and Valor_Minimo
    ''' rule and sums the three figures over all rows.
    ''' </summary>
    Public Function BUSCAR_VALOR_DE_TODOS_SUBSSIDIO_ESTATICO(ByVal CodigoFuncionario50 As String, ByVal Horas_Extras50 As Integer, ByVal NumeroDeslocacoesMensais50 As Integer) As Subssidio
        Dim VALOR_APURADO As Double
        Dim SubssidioC As New CategoriaSubssidio(Me.String_de_conexao_local80)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Numero_de_Dias_de_Trabalho_Por_Mes_por50 As Integer
        Dim VALOR_DO_SUBSSIDIO As Double
        Dim RESULTADO As Double
        Dim UNIDADE_TEMPO_DO_SUBSSIDIO As String
        Dim Numero_de_Horas_Por_Dia As Integer
        Dim Numero_de_Horas_por_mes As Integer
        Dim ID_SUBSSIDIO As String
        Dim Subssidio_correspodente As New Subssidio(Me.String_de_conexao_local80)
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim CAMPOS_SELECIONAR As String = "CodigoCategoriaSubssidio, Valor"
        Dim ParametrosComando_P1 As String = "CodigoFuncionario = ?"
        ' Leaves out the two count-based categories, which BUSCAR_SUBSSIDIOS_DINAMICOS handles.
        Dim ParametrosComando_P2 As String = " AND (CodigoCategoriaSubssidio <>  'HorasExtras' and CodigoCategoriaSubssidio <>  'Deslocacoes')"
        Dim ParametrosComando As String = ParametrosComando_P1 & ParametrosComando_P2
        Comando.CommandText = "SELECT " & CAMPOS_SELECIONAR & " FROM tb02Subssidios WHERE " & ParametrosComando & ""
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim Leithor As OleDbDataReader = Comando.ExecuteReader()
        Dim cm As Double = 0
        Dim A2 As Double = 0
        Dim Remuneracao_Mesal As Double = 0
        ' The three Paranada1 values are read once, before the loop, and used for every row.
        Numero_de_Horas_Por_Dia = Paranada1.Horas_de_Trabalho_Por_Dia
        Numero_de_Dias_de_Trabalho_Por_Mes_por50 = Paranada1.Dias_de_Trabalho_por_Mes
        Numero_de_Horas_por_mes = Paranada1.Horas_de_Trabalho_por_mes
        While Leithor.Read = True
            ID_SUBSSIDIO = Leithor.GetString(0)
            VALOR_DO_SUBSSIDIO = Leithor.GetDouble(1)
            Dim Subssidio_Correspondente_Objecto As New CategoriaSubssidio(Me.String_de_conexao_local80)
            Subssidio_Correspondente_Objecto = SubssidioC.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO(ID_SUBSSIDIO)
            ' The amount is re-read by employee and category on a separate connection while this
            ' reader stays open. When the employee has the same category twice, each row gets the
            ' first row's value.
            RESULTADO = Subssidio_correspodente.BUSCAR_VALOR_DE_UM_SUBSSIDIO_DE_UM_FUNCIONARIO(CodigoFuncionario50, ID_SUBSSIDIO)
            ' Scaling with 22 days per month and 8 hours per day: 'Dia' 50 gives 1100, 'Mes' or
            ' 'Mês' 30000 stays 30000, and 'Hora' 100 gives 17600. Any other unit, including a
            ' different spelling, counts as 0.
            If Subssidio_Correspondente_Objecto.Unidade_Tempo = "Dia" Then
                VALOR_APURADO = RESULTADO * Numero_de_Dias_de_Trabalho_Por_Mes_por50

            ElseIf Subssidio_Correspondente_Objecto.Unidade_Tempo = "Mes" Or Subssidio_Correspondente_Objecto.Unidade_Tempo = "Mês" Then
                VALOR_APURADO = RESULTADO
            ElseIf Subssidio_Correspondente_Objecto.Unidade_Tempo = "Hora" Then
                VALOR_APURADO = RESULTADO * Numero_de_Dias_de_Trabalho_Por_Mes_por50 * Numero_de_Horas_Por_Dia
            Else
                VALOR_APURADO = 0
            End If
            ' For each row, when the category is Descontavel and the amount exceeds Valor_Minimo,
            ' the excess goes to cm and the minimum to A2. Otherwise the whole amount goes to A2.
            ' Remuneracao_Mesal always gets the full amount.
            If Subssidio_Correspondente_Objecto.Descontavel = True And VALOR_APURADO > Subssidio_Correspondente_Objecto.Valor_Minimo Then
                cm = cm + (VALOR_APURADO - Subssidio_Correspondente_Objecto.Valor_Minimo)
                A2 = A2 + Subssidio_Correspondente_Objecto.Valor_Minimo
                Remuneracao_Mesal = Remuneracao_Mesal + VALOR_APURADO
            Else
                cm = cm + (0)
                A2 = A2 + (VALOR_APURADO)
                Remuneracao_Mesal = Remuneracao_Mesal + VALOR_APURADO
            End If
        End While
        ' A fresh object carries the sums; an employee with no such allowances gets three zeros.
        Dim Subssidio_Correspondente_objeto_1 As New Subssidio(Me.String_de_conexao_local80)
        Subssidio_Correspondente_objeto_1.SUBSSIDIO_DESCONTAVEL = cm
        Subssidio_Correspondente_objeto_1.SUBSSIDIO_NAO_DESCONTAVEL = A2
        Subssidio_Correspondente_objeto_1.SUBSSIDIO_TOTAL = Remuneracao_Mesal
        Conexao.Close()
        Return Subssidio_Correspondente_objeto_1
    End Function
End Class
