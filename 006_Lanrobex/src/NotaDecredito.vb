''' <summary>
''' Holds one credit-note row from tb100NotaDeCredito, and uses the OleDb connection string passed
''' to the constructor to list and add such rows. LISTAR_VENDAS selects up to a caller-given number
''' of notes in a day range and turns each row into a new NotaDecredito carrying that connection
''' string. ADICIONAR_VENDA_INICIALIZADA takes the next Numeracao from Torvalor.Buscas, inserts a
''' note of type "NC" and returns the code it built. Each method opens and closes its own
''' connection; they share no other state.
''' </summary>
Public Class NotaDecredito


    ''' <summary>
    ''' The 1-based place of the row in the returned list, computed while reading rather than
    ''' stored.
    ''' </summary>
    Public Property Nº As String
    ''' <summary>
    ''' Receives the CodigoNotaCredito column, despite the property's name.
    ''' </summary>
    Public Property CodigoRecibo As String
    Public Property Codigo_Cae_nata As String
    Public Property CodigoDocOrigem As String
    Public Property CodigoTipoDocumento As String
    Public Property Valor As Double
    Public Property Data As Date
    Public Property Username As String
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Lists credit notes from Data_Inicio50 to the end of Data_Fim50, capped at TopVendasNoMenu50
    ''' rows by a TOP clause built into the SQL text.
    ''' </summary>
    Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal TopVendasNoMenu50 As Integer) As List(Of NotaDecredito)


        ' Extends the upper bound to 23:59 on the end day, so a midnight Data_Fim50 covers that
        ' whole day up to 23:59:00; a time already present in Data_Fim50 is pushed forward by 23
        ' hours 59 minutes.
        Dim Data_Fim_local80 As Date = Data_Fim50.AddHours(23)
        Dim Data_Fim_local90 As Date = Data_Fim_local80.AddMinutes(59)


        Dim NotaDecredito_Ligacao80 As New System.Data.OleDb.OleDbConnection
        Dim NotaDecredito_Comando80 As New System.Data.OleDb.OleDbCommand


        NotaDecredito_Ligacao80.ConnectionString = String_de_conexao_local80
        NotaDecredito_Ligacao80.Open()
        Try

        Dim Campos80 As String
        Dim Valores80 As String
        Dim Valores_para_o_Comando80 As String
        Dim Condicao_where80 As String
        ' The reader ordinals in the loop follow this column order: 0 is CodigoNotaCredito and 6
        ' is Username.
        Campos80 = "CodigoNotaCredito, CodigoCaeNata, IdDocumentoDeOrigem, CodigoTipoDocumento,"
        Valores80 = "ValorDaNota, DataRegistoDiario, Username"
        Valores_para_o_Comando80 = Campos80 & Valores80
        ' Both sides go through CDATE so text values are compared as dates; the bounds arrive as
        ' culture-formatted CStr strings and must parse back under the same culture.
        Condicao_where80 = " where CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
        Dim Sql_ADO80 As String
        Sql_ADO80 = "SELECT TOP " & TopVendasNoMenu50 & " " & Valores_para_o_Comando80 & " FROM tb100NotaDeCredito" & Condicao_where80 + ""
        NotaDecredito_Comando80.CommandText = Sql_ADO80
        NotaDecredito_Comando80.CommandType = CommandType.Text
        NotaDecredito_Comando80.Connection = NotaDecredito_Ligacao80
        ' The ? markers are filled by position under OleDb, so this start date must stay ahead of
        ' the end date.
        NotaDecredito_Comando80.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        NotaDecredito_Comando80.Parameters.AddWithValue("@DataFim", CStr(Data_Fim_local90))


        Dim Leitor_de_linhas80 As System.Data.OleDb.OleDbDataReader
        Leitor_de_linhas80 = NotaDecredito_Comando80.ExecuteReader()


        Dim VALOR_Da_NOTA80 As Double = 0
        Dim ListaNotadecredito_And_DocOrigem80 As New List(Of NotaDecredito)

        Dim Contagem_de_registos80 As Integer = 0

        ' A new NotaDecredito is built per row; with no rows the method returns an empty list.
        Do While Leitor_de_linhas80.Read()
            Contagem_de_registos80 = Contagem_de_registos80 + 1
            Dim ResultadoNotaDecredito = New Lanrobex.NotaDecredito(String_de_conexao_local80)

            ' The row counter, starting at 1, is passed with length 2 to Torvalor.Converter for
            ' display.
            ResultadoNotaDecredito.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem_de_registos80, 2)
            ' A DBNull in any of the seven columns makes CStr, CDbl, GetDateTime or GetString
            ' throw, ending the call without a partial list.
            ResultadoNotaDecredito.CodigoRecibo = CStr(Leitor_de_linhas80(0))
            ResultadoNotaDecredito.Codigo_Cae_nata = CStr(Leitor_de_linhas80(1))
            ResultadoNotaDecredito.CodigoDocOrigem = CStr(Leitor_de_linhas80(2))
            ResultadoNotaDecredito.CodigoTipoDocumento = CStr(Leitor_de_linhas80(3))
            ResultadoNotaDecredito.Valor = CDbl(Leitor_de_linhas80(4))
            ResultadoNotaDecredito.Data = Leitor_de_linhas80.GetDateTime(5)
            ResultadoNotaDecredito.Username = Leitor_de_linhas80.GetString(6)

            ListaNotadecredito_And_DocOrigem80.Add(ResultadoNotaDecredito)
        Loop


        Return ListaNotadecredito_And_DocOrigem80
        Finally
            NotaDecredito_Ligacao80.Close()
        End Try

    End Function
    ''' <summary>
    ''' Adds one credit note and returns its code; Valor50 and Data_registo50 are written as
    ''' strings, and Ano50 is written to AnoFiscal.
    ''' </summary>
    Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal Actividade_Origem50 As String, ByVal Cod_doc_origem50 As String, ByVal Valor50 As Double, ByVal Data_registo50 As Date, ByVal Ano50 As Integer, ByVal Username50 As String) As String
        Dim DataHora_da_Venda80 As String
        Dim VendaFechada80, Criada_pelo_menata80 As Boolean
        Criada_pelo_menata80 = False

        VendaFechada80 = False
        Dim Nomenclatura_da_propiedade80 As String
        Dim Num_fact_org80 As String
        Dim Numero_da_factura_final80 As String

        Dim s80 As System.Data.OleDb.OleDbDataReader
        Dim Uid_seleccionado80 As Integer

        Dim Estap80 As String
        Nomenclatura_da_propiedade80 = "Bpcd"
        DataHora_da_Venda80 = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now().Date(), Now().Hour, Now().Minute, Now().Second)

        Estap80 = "Normal"

        Dim Nome_operador80 As String

        Nome_operador80 = "Inicialização da venda"

        ' Gets the next Numeracao for tb100NotaDeCredito through Torvalor.Buscas, before this
        ' method's connection is opened.
        Uid_seleccionado80 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100NotaDeCredito", "Numeracao")
        ' Builds the code by prefixing "00": 7 becomes "007", 45 becomes "0045".
        Num_fact_org80 = "00" & Uid_seleccionado80
        ' Document type stored for every credit note.
        Numero_da_factura_final80 = "NC"
        Dim MENATALigacao80 As New System.Data.OleDb.OleDbConnection
        Dim MENATAcmd80 As New System.Data.OleDb.OleDbCommand
        MENATALigacao80.ConnectionString = String_de_conexao_local80
        MENATALigacao80.Open()
        Try
        Dim Peso_form80 As String
        Peso_form80 = "0"
        Dim Total_lable_formatada80 As Double
        Total_lable_formatada80 = 0
        Dim Campos80, Valores80 As String
        Dim Valores_para_o_Comando80 As String = ""
        Dim Condicao_where80 As String = ""
        Campos80 = "Numeracao, CodigoNotaCredito, CodigoCaixa, CodigoCaeNata, IdDocumentoDeOrigem,"
        Valores80 = "CodigoTipoDocumento, ValorDaNota, DataRegistoDiario, Username, AnoFiscal"
        ' The two integers are inlined around eight ? markers, and those markers take the
        ' parameters below in order, giving ten values for the ten columns.
        Valores_para_o_Comando80 = "" & Uid_seleccionado80 & ", ?, ?, ?," & "?, ?, ?," & "?, ?, " & Ano50 & ""
        Condicao_where80 = ""

        Dim Valores_para_o_Campos80 As String
        Valores_para_o_Campos80 = Campos80 & Valores80

        Dim Valores_para_o_Comando90 As String
        Valores_para_o_Comando90 = Valores_para_o_Comando80 & Condicao_where80

        Dim Sql_ADO80 As String
        Sql_ADO80 = "INSERT INTO tb100NotaDeCredito (" & Valores_para_o_Campos80 & ") VALUES (" & Valores_para_o_Comando90 & ")"
        MENATAcmd80.CommandText = Sql_ADO80
        MENATAcmd80.CommandType = CommandType.Text
        MENATAcmd80.Connection = MENATALigacao80
        MENATAcmd80.Parameters.AddWithValue("@CodigoNotaCredito", Num_fact_org80)
        ' Nothing is replaced by an empty string before binding.
        MENATAcmd80.Parameters.AddWithValue("@CodigoCaixa", If(CodigoCaixa50, ""))
        MENATAcmd80.Parameters.AddWithValue("@CodigoCaeNata", If(Actividade_Origem50, ""))
        MENATAcmd80.Parameters.AddWithValue("@IdDocumentoDeOrigem", If(Cod_doc_origem50, ""))
        MENATAcmd80.Parameters.AddWithValue("@CodigoTipoDocumento", Numero_da_factura_final80)
        MENATAcmd80.Parameters.AddWithValue("@ValorDaNota", CStr(Valor50))
        MENATAcmd80.Parameters.AddWithValue("@DataRegistoDiario", CStr(Data_registo50))
        MENATAcmd80.Parameters.AddWithValue("@Username", If(Username50, ""))
        ' Executes the INSERT; on failure the connection is still closed by Finally, and the
        ' exception propagates instead of returning a code.
        s80 = MENATAcmd80.ExecuteReader
        Finally
            MENATALigacao80.Close()
        End Try

        Return Num_fact_org80
    End Function
End Class
