''' <summary>
''' Counts an employee's absences for one month and year as soon as it is constructed. It reads the
''' rows of tb02AssinaturaFuncionarios whose Assinatura is 'Faltoso' for the given code, month and
''' year, and splits them into justified and unjustified by the FaltaJustificada column. The three
''' counts are the only results and are set on the new object at the end of the constructor.
''' </summary>
Public Class FuncionarioPontual
    Public Property Faltas_Justificadas As Integer
    Public Property Faltas_Nao_justificadas As Integer
    Public Property Faltas_Totais As Integer

    Private Property String_de_conexao_local80 As String 'string de conexao bd local

    ''' <summary>
    ''' Creating the object runs the query; if anything throws, the connection is closed by the
    ''' Finally and no object is returned.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codig_Func50 As String, ByVal Mes_Inteiro50 As Integer, ByVal Ano_Economico50 As Integer)
        String_de_conexao_local80 = String_de_conexao_local50 'construtor

        Dim objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open()
        Try

        Dim Predicador_Faltoso_local50 As String
        Dim str_mes_local00 As String
        Dim str_dentro_e_fora_do_mes_local00 As String

        Predicador_Faltoso_local50 = " where Assinatura = 'Faltoso' and CodigoFuncionario = ?"
        ' Month and year are Integers written into the SQL text, e.g. month 3 adds
        ' MONTH(DataRegisto) = 3.
        str_mes_local00 = " and MONTH(DataRegisto) = " & Mes_Inteiro50 & " and YEAR(DataRegisto) = " & Ano_Economico50 & ""
        str_dentro_e_fora_do_mes_local00 = Predicador_Faltoso_local50 & str_mes_local00

        Dim str_data1 As String
        Dim str_todas_as_colunas_local80 As String

        str_data1 = "Assinatura, FaltaJustificada"

        str_todas_as_colunas_local80 = str_data1

        Dim str_query_local70 As String


        str_query_local70 = "SELECT " & str_todas_as_colunas_local80 & " FROM tb02AssinaturaFuncionarios" & str_dentro_e_fora_do_mes_local00 & ""

        objecto_de_comando_local70.CommandText = str_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        ' The only bound parameter is the employee code for the single ? in the WHERE clause.
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Codig_Func50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()
        Dim numero_total_de_registos = 0
        Dim numero_de_registos_justificados = 0
        Dim numero_de_registos_nao_justificados = 0

        While objecto_data_reader_local70.Read
            Dim String_local00 As String
            String_local00 = UCase(objecto_data_reader_local70(0))
            Dim falta_justificada_local00 As String

            falta_justificada_local00 = objecto_data_reader_local70(1)
            numero_total_de_registos += 1

            ' The FaltaJustificada value, held as a String, is converted to Boolean here, so a
            ' stored True counts as justified and False as unjustified; each row adds to exactly
            ' one of the two totals, so Faltas_Totais equals their sum.
            If falta_justificada_local00 Then
                numero_de_registos_justificados += 1
            Else
                numero_de_registos_nao_justificados += 1
            End If

        End While

        ' Closing here and again in the Finally does no harm, as Close on an already closed
        ' OleDbConnection does nothing.
        objecto_de_conexao_local70.Close()

        Faltas_Totais = numero_total_de_registos
        Faltas_Justificadas = numero_de_registos_justificados
        Faltas_Nao_justificadas = numero_de_registos_nao_justificados
        Finally
            objecto_de_conexao_local70.Close()
        End Try
    End Sub
End Class
