''' <summary>
''' Holds one debit-note row from tb100NotaDeDebito, and uses the OleDb connection string given to
''' the constructor to read and insert such rows. LISTAR_VENDAS opens its own connection and selects
''' up to a given count of notes whose DataRegistoDiario falls in a day range. It maps each row into
''' a new NotaDeDebito that carries the same connection string. ADICIONAR_VENDA_INICIALIZADA asks
''' Torvalor.Buscas for the next Numeracao, inserts a note typed "ND" and returns its generated
''' code. The two methods share only the connection string, and each closes its connection before
''' returning or throwing.
''' </summary>
Public Class NotaDeDebito


    ''' <summary>
    ''' Position of the row within the list LISTAR_VENDAS returns, 1 for the first row read; it is
    ''' not read from any column.
    ''' </summary>
    Public Property Nº As String
    ''' <summary>
    ''' Filled from the CodigoNotaDebito column, whatever the property name suggests.
    ''' </summary>
    Public Property CodigoRecibo As String
    Public Property Codigo_Cae_nata As String
    Public Property CodigoDocOrigem As String
    Public Property CodigoTipoDocumento As String
    Public Property Valor As Double
    Public Property Data As Date
    Public Property Username As String
    ''' <summary>
    ''' Set only by the constructor and used as the connection string by both methods; each row
    ''' built by LISTAR_VENDAS receives the same value.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns notes registered from Data_Inicio50 through the end of Data_Fim50, at most
    ''' TopVendasNoMenu50 of them; the limit is written straight into the SQL text rather than bound
    ''' as a parameter.
    ''' </summary>
    Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal TopVendasNoMenu50 As Integer) As List(Of NotaDeDebito)


        ' Moves the end bound to 23:59 of the end day: a Data_Fim50 at midnight becomes 23:59:00
        ' of that day, so notes registered during that day fall inside the range; a Data_Fim50
        ' that already has a time is shifted by the same 23 hours 59 minutes.
        Dim Data_Fim_local80 As Date = Data_Fim50.AddHours(23)
        Dim Data_Fim_local90 As Date = Data_Fim_local80.AddMinutes(59)


        Dim NotaDeDebito_Ligacao80 As New System.Data.OleDb.OleDbConnection
        Dim NotaDeDebito_Comando80 As New System.Data.OleDb.OleDbCommand


        NotaDeDebito_Ligacao80.ConnectionString = String_de_conexao_local80
        NotaDeDebito_Ligacao80.Open()
        Try

        Dim Campos80 As String
        Dim Valores80 As String
        Dim Valores_para_o_Comando80 As String
        Dim Condicao_where80 As String
        ' The order of this select list fixes the reader ordinals used in the loop, from 0 for
        ' CodigoNotaDebito to 6 for Username.
        Campos80 = "CodigoNotaDebito, CodigoCaeNata, IdDocumentoDeOrigem, CodigoTipoDocumento,"
        Valores80 = "ValorDaNota, DataRegistoDiario, Username"
        Valores_para_o_Comando80 = Campos80 & Valores80
        ' CDATE on both sides makes the comparison a date comparison even when the stored value or
        ' the parameters are text; the bounds are sent as CStr strings, so they are formatted by
        ' the current culture and must parse back as dates under it.
        Condicao_where80 = " where CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
        Dim Sql_ADO80 As String
        Sql_ADO80 = "SELECT TOP " & TopVendasNoMenu50 & " " & Valores_para_o_Comando80 & " FROM tb100NotaDeDebito" & Condicao_where80 + ""
        NotaDeDebito_Comando80.CommandText = Sql_ADO80
        NotaDeDebito_Comando80.CommandType = CommandType.Text
        NotaDeDebito_Comando80.Connection = NotaDeDebito_Ligacao80
        ' OleDb binds ? placeholders by position, not by name, so the start date must be added
        ' before the end date.
        NotaDeDebito_Comando80.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        NotaDeDebito_Comando80.Parameters.AddWithValue("@DataFim", CStr(Data_Fim_local90))


        Dim Leitor_de_linhas80 As System.Data.OleDb.OleDbDataReader
        Leitor_de_linhas80 = NotaDeDebito_Comando80.ExecuteReader()


        Dim VALOR_Da_NOTA80 As Double = 0
        Dim ListaNotadecredito_And_DocOrigem80 As New List(Of NotaDeDebito)

        Dim Contagem_de_registos80 As Integer = 0

        ' Each row creates a fresh NotaDeDebito; no matching rows gives an empty list, not
        ' Nothing.
        Do While Leitor_de_linhas80.Read()
            Contagem_de_registos80 = Contagem_de_registos80 + 1
            Dim ResultadoNotaDecredito = New Lanrobex.NotaDeDebito(String_de_conexao_local80)

            ResultadoNotaDecredito.Nº = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem_de_registos80, 2)
            ' CStr and CDbl throw on a DBNull value, and GetDateTime and GetString need column 5
            ' to be a date and column 6 a string, so one row with a null or mistyped field aborts
            ' the whole call.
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
            ' The connection is closed only after the reader has finished, or when reading fails.
            NotaDeDebito_Ligacao80.Close()
        End Try

    End Function
    ''' <summary>
    ''' Inserts one debit note and returns its code; Valor50 and Data_registo50 are stored through
    ''' their string forms, and Ano50 goes into AnoFiscal.
    ''' </summary>
    Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal Actividade_Origem50 As String, ByVal Cod_doc_origem50 As String, ByVal Valor50 As Double, ByVal Data_registo50 As Date, ByVal Ano50 As Integer, ByVal User50 As String) As String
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
        DataHora_da_Venda80 = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now().Date(), Now().Hour, Now().Minute, Now().Second)

        Estap80 = "Normal"

        Dim Nome_operador80 As String

        Nome_operador80 = "Inicialização da venda"

        ' The next number comes from Torvalor.Buscas for this table's Numeracao column, fetched
        ' before this method opens its own connection.
        Uid_seleccionado80 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb100NotaDeDebito", "Numeracao")
        ' The note code is that number with "00" in front, so 7 gives "007" and 123 gives "00123".
        Num_fact_org80 = "00" & Uid_seleccionado80
        ' Fixed document type written to CodigoTipoDocumento for every debit note.
        Numero_da_factura_final80 = "ND"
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
        Campos80 = "Numeracao, CodigoNotaDebito, CodigoCaixa, CodigoCaeNata, IdDocumentoDeOrigem,"
        Valores80 = "CodigoTipoDocumento, ValorDaNota, DataRegistoDiario, Username, AnoFiscal"
        ' Numeracao and AnoFiscal are integers concatenated into the SQL. The eight ? between them
        ' take, in order, the eight parameters added below, giving ten values for the ten listed
        ' columns.
        Valores_para_o_Comando80 = "" & Uid_seleccionado80 & ", ?, ?, ?," & "?, ?, ?," & "?, ?, " & Ano50 & ""
        Condicao_where80 = ""

        Dim Valores_para_o_Campos80 As String
        Valores_para_o_Campos80 = Campos80 & Valores80

        Dim Valores_para_o_Comando90 As String
        Valores_para_o_Comando90 = Valores_para_o_Comando80 & Condicao_where80

        Dim Sql_ADO80 As String
        Sql_ADO80 = "INSERT INTO tb100NotaDeDebito (" & Valores_para_o_Campos80 & ") VALUES (" & Valores_para_o_Comando90 & ")"
        MENATAcmd80.CommandText = Sql_ADO80
        MENATAcmd80.CommandType = CommandType.Text
        MENATAcmd80.Connection = MENATALigacao80
        MENATAcmd80.Parameters.AddWithValue("@CodigoNotaDebito", Num_fact_org80)
        ' A Nothing argument becomes an empty string, so each parameter has a value.
        MENATAcmd80.Parameters.AddWithValue("@CodigoCaixa", If(CodigoCaixa50, ""))
        MENATAcmd80.Parameters.AddWithValue("@CodigoCaeNata", If(Actividade_Origem50, ""))
        MENATAcmd80.Parameters.AddWithValue("@IdDocumentoDeOrigem", If(Cod_doc_origem50, ""))
        MENATAcmd80.Parameters.AddWithValue("@CodigoTipoDocumento", Numero_da_factura_final80)
        MENATAcmd80.Parameters.AddWithValue("@ValorDaNota", CStr(Valor50))
        MENATAcmd80.Parameters.AddWithValue("@DataRegistoDiario", CStr(Data_registo50))
        MENATAcmd80.Parameters.AddWithValue("@Username", If(User50, ""))
        ' Runs the INSERT; if it fails, the exception leaves after the Finally closes the
        ' connection, so the code is returned only when the insert ran.
        s80 = MENATAcmd80.ExecuteReader
        Finally
            MENATALigacao80.Close()
        End Try

        Return Num_fact_org80
    End Function


End Class
