''' <summary>
''' Checks the signature chain of sales documents over a date range. LISTAR_TODAS_VENDAS111 takes
''' each invoice from SaftInvoce.LISTAR_TODAS_VENDAS and looks up two things in table
''' tb100DocumentosSaft: the invoice's own number, and the signature of the document just before it
''' in the same type and series. It then rebuilds the signed text and checks the stored hash against
''' the given public key. Each lookup opens and closes its own OleDb connection from
''' VARIAVEIS_DE_CONEXAO.dalbenia, so calls share no connection state. The result holds one row per
''' invoice, with the outcome both as text and as a Boolean.
''' </summary>
Public Class SaftInvocereader
    Public Property CodigoAGT As String
    Public Property NumeroDeDocumento As String
    ''' <summary>
    ''' Amount as delivered by GrossTotalJaNoFormatoAGT; VERIFICAR_ASSINATURA strips its spaces and
    ''' turns commas into dots before building the signed text.
    ''' </summary>
    Public Property Valor As String
    Public Property DataRegistoSimples As String
    Public Property DataRegistoCompleta As String
    Public Property Nome_do_tipo_de_documento As String
    Public Property Codigo_do_Tipo_de_Documento As String
    Public Property Estado As String
    Public Property Assinatura As String
    Public Property AssinaturaAnterior As String
    ''' <summary>
    ''' Text twin of AssinaturaIsValid: "Correcto" when the check passed, "Errado" otherwise.
    ''' </summary>
    Public Property AssinaturaEhValida As String
    Public Property AssinaturaIsValid As Boolean

    ''' <summary>
    ''' Builds one reader per invoice, in the order SaftInvoce returns them. Each invoice costs four
    ''' queries: the number lookup here, then inside the previous-signature lookup another number
    ''' lookup, the existence count and the signature read.
    ''' </summary>
    Public Shared Function LISTAR_TODAS_VENDAS111(Data_Inicio50 As Date, Data_Fim50 As Date, Chave_publica50 As String) As List(Of SaftInvocereader)
        Dim Soma_Brutal_Decimal = 0.0
        Dim Lista_geral As New List(Of SaftInvocereader)
        Dim lista_original_de_Invocices As New List(Of SaftInvoce)
        lista_original_de_Invocices = SaftInvoce.LISTAR_TODAS_VENDAS(Data_Inicio50, Data_Fim50)

        For Each Inv In lista_original_de_Invocices
            Dim Inv_reader As New SaftInvocereader

            Inv_reader.CodigoAGT = Inv.InvoiceNo
            ' The number is the Numeracao column of the row whose CodigoDocumento equals the
            ' invoice number, with the same type and series.
            Inv_reader.NumeroDeDocumento = BUSCAR_NUMERACAO_DESTE_DOCUMENTO(Inv.InvoiceNo, Inv.InvoiceType, Inv.Serie_code_1)
            Inv_reader.Codigo_do_Tipo_de_Documento = Inv.InvoiceType
            Inv_reader.Nome_do_tipo_de_documento = Lanrobex.ConversaoPARAELIMINAR.DE_CODIGO_PARA_NOME_DO_TIPO_DE_DOCUMENTO(Inv.InvoiceType)
            Inv_reader.Valor = Inv.GrossTotalJaNoFormatoAGT
            Inv_reader.DataRegistoSimples = Inv.InvoiceDate
            Inv_reader.DataRegistoCompleta = Inv.SystemEntryDate
            Inv_reader.Estado = Inv.InvoiceStatus
            Inv_reader.Assinatura = Inv.Hash10
            ' Empty when no earlier document of the same type and series has a signature, as for
            ' the first document of a series.
            Inv_reader.AssinaturaAnterior = BUSCRA_ASSINATURA_DO_DOCUMENTO_ANTERIOE(Inv.InvoiceNo, Inv.InvoiceType, Inv.Serie_code_1)


            ' Argument order fixes the signed text as
            ' InvoiceDate;SystemEntryDate;InvoiceNo;amount;previous signature. Passing False
            ' suppresses the message boxes.
            Dim VerficandoChavePublica = VERIFICAR_ASSINATURA(Chave_publica50, Inv_reader.Assinatura, _
                                                                            Inv_reader.CodigoAGT, _
                                                                       Inv_reader.DataRegistoSimples, _
                                                                        Inv_reader.DataRegistoCompleta, _
                                                                        Inv_reader.Valor, _
                                                                        Inv_reader.AssinaturaAnterior, False)

            If VerficandoChavePublica = True Then
                Inv_reader.AssinaturaEhValida = "Correcto"
                Inv_reader.AssinaturaIsValid = True
            Else
                Inv_reader.AssinaturaEhValida = "Errado"
                Inv_reader.AssinaturaIsValid = False
            End If

            Lista_geral.Add(Inv_reader)
        Next

        Return Lista_geral
    End Function

    ''' <summary>
    ''' Returns the AssinaturaDigital of the closest lower-numbered document with the same type and
    ''' series, or an empty string when there is none. For document 7 with earlier documents 5 and
    ''' 6, rows come back as 6 then 5, and only the first, 6, is read.
    ''' </summary>
    Public Shared Function BUSCRA_ASSINATURA_DO_DOCUMENTO_ANTERIOE(CodigoAGT50 As String, TipoDOC50 As String, Serie50 As String) As String
        ' The String returned by the number lookup is converted implicitly to Integer here.
        Dim Numeracao As Integer = BUSCAR_NUMERACAO_DESTE_DOCUMENTO(CodigoAGT50, TipoDOC50, Serie50)
        BUSCRA_ASSINATURA_DO_DOCUMENTO_ANTERIOE = ""
        ' The query below runs only when this count is positive, so its single Read always finds a
        ' row.
        If (EXISTE_DOCUMENTOS_ANTES_DESTE(TipoDOC50, Numeracao, Serie50)) = True Then

            Dim CONEXAO As New OleDb.OleDbConnection
            Dim COMANDO As New OleDb.OleDbCommand

            Dim QUERY = ""
            CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            CONEXAO.Open()
            Try

            Dim nome_da_tabela As String = "tb100DocumentosSaft", condicao_where As String
            condicao_where = " WHERE CodigoTipoDocumento = ? and "
            Dim complento_where_condicao = "Numeracao < ? and CodigoSerie = ?"
            condicao_where = condicao_where & complento_where_condicao


            Dim ordenacao = " ORDER BY Numeracao DESC"
            QUERY = "SELECT AssinaturaDigital FROM " & nome_da_tabela & "" & condicao_where & "" & ordenacao & ""

            COMANDO.CommandText = QUERY
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = CONEXAO
            ' OleDb binds ? markers by position, not by name, so these three Add calls must stay
            ' in the order of the markers in the WHERE clause.
            COMANDO.Parameters.AddWithValue("@CodigoTipoDocumento", If(TipoDOC50, ""))
            COMANDO.Parameters.AddWithValue("@Numeracao", Numeracao)
            COMANDO.Parameters.AddWithValue("@CodigoSerie", If(Serie50, ""))
            Dim READER As OleDb.OleDbDataReader = COMANDO.ExecuteReader

            Dim x = 0.0
            Dim LISTA As New List(Of SaftInvoce)

            READER.Read()

            ' The first row can still be NULL when the immediately preceding document is unsigned
            ' while an older one is signed; that case yields an empty string.
            Dim X_READER As String = If(IsDBNull(READER(0)), "", CStr(READER(0)))

            BUSCRA_ASSINATURA_DO_DOCUMENTO_ANTERIOE = X_READER

            CONEXAO.Close()
            Finally
                CONEXAO.Close()
            End Try
        Else

        End If

    End Function

    ''' <summary>
    ''' Tells whether any document of the same type and series with a lower Numeracao has a non-null
    ''' signature, since COUNT on a column skips NULLs. With current number 5 and signed rows 3 and
    ''' 4, the count is 2 and the result is True. NumeracaoActual50 must convert to an integer or
    ''' CInt throws.
    ''' </summary>
    Public Shared Function EXISTE_DOCUMENTOS_ANTES_DESTE(IdTipo50 As String, NumeracaoActual50 As String, Serie50 As String) As Boolean
        Dim CONEXAO As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand

        Dim QUERY = ""
        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim condicao_where As String
        condicao_where = " WHERE CodigoTipoDocumento = ? and "
        Dim complento_where_condicao = "Numeracao < ? and CodigoSerie = ?"
        condicao_where = condicao_where & complento_where_condicao


        QUERY = "SELECT count(AssinaturaDigital) FROM tb100DocumentosSaft" & condicao_where & ""

        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@CodigoTipoDocumento", If(IdTipo50, ""))
        COMANDO.Parameters.AddWithValue("@Numeracao", CInt(NumeracaoActual50))
        COMANDO.Parameters.AddWithValue("@CodigoSerie", If(Serie50, ""))
        Dim READER As OleDb.OleDbDataReader = COMANDO.ExecuteReader

        READER.Read()

        Dim X_READER As String = CStr(READER(0))


        CONEXAO.Close()

        Return CDbl(X_READER) > 0
        Finally
            CONEXAO.Close()
        End Try
    End Function


    ''' <summary>
    ''' Looks up one document's Numeracao by code, type and series and returns it as a String. A
    ''' matching row is required: Read's result is not checked, so with no match reading column 0
    ''' throws, and a NULL Numeracao makes CInt throw. With several matches only the first row
    ''' returned is used.
    ''' </summary>
    Public Shared Function BUSCAR_NUMERACAO_DESTE_DOCUMENTO(CodigoAGT50 As String, TipoDocAGT50 As String, Serie50 As String) As String
        Dim CONEXAO As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand

        Dim QUERY = ""
        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CONEXAO.Open()
        Try

        Dim nome_da_tabela As String = "tb100DocumentosSaft", condicao_where As String
        condicao_where = " WHERE CodigoDocumento = ? and "
        Dim complento_where_condicao = "CodigoTipoDocumento = ?" & " and " & "CodigoSerie = ?"
        condicao_where = condicao_where & complento_where_condicao


        QUERY = "SELECT Numeracao FROM " & nome_da_tabela & "" & condicao_where & ""

        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@CodigoDocumento", If(CodigoAGT50, ""))
        COMANDO.Parameters.AddWithValue("@CodigoTipoDocumento", If(TipoDocAGT50, ""))
        COMANDO.Parameters.AddWithValue("@CodigoSerie", If(Serie50, ""))
        Dim READER As OleDb.OleDbDataReader = COMANDO.ExecuteReader

        Dim x = 0.0
        Dim LISTA As New List(Of SaftInvoce)

        READER.Read()

        Dim X_READER As Integer = CInt(READER(0))
        CONEXAO.Close()

        Return X_READER
        Finally
            CONEXAO.Close()
        End Try
    End Function


    ''' <summary>
    ''' Rebuilds the text that was signed and hands the cryptographic check to
    ''' Torvalor.AssinaturaDIgital.VERIFICAR_ASSINATURA, returning its result unchanged.
    ''' </summary>
    Public Shared Function VERIFICAR_ASSINATURA(Chave_Publica50 As String, _
                                                Hash50 As String, _
                                                NumFactAGT50 As String, _
                                                DataVenda50 As String, _
                                                DataAssinaturaAGT50 As String, _
                                                Valor_Total50 As String, _
                                                Hash_Anterio50 As String, _
                                                Mostrar_SMS50 As Boolean) As Boolean


        Dim Valor_Brutala = Valor_Total50
        Dim Valor_Brutaa_Formatada = Valor_Brutala.Replace(" ", "")
        ' For an amount of "1 234,56" these two replacements yield "1234.56".
        Dim Valor_brutalaa = Valor_Brutaa_Formatada.Replace(",", ".")


        Dim texto_original = DataVenda50 & ";" & DataAssinaturaAGT50 & ";" _
                                                              & NumFactAGT50 & ";" _
                                                              & Valor_brutalaa

        ' The previous signature closes the text and its separator is always added, so the first
        ' document of a series gives a text ending in a bare semicolon, such as
        ' "D1;D2;N;1234.56;".
        Dim texto_original_hash = ";" & Hash_Anterio50

        Dim TEXTO_ORIGINAL_COMPLET = texto_original & texto_original_hash

        ' Diagnostic output only; both message boxes block until dismissed when Mostrar_SMS50 is
        ' True.
        If Mostrar_SMS50 = True Then
            MessageBox.Show(TEXTO_ORIGINAL_COMPLET, "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        Dim TextoOriginal_I = "Texto Original: " & TEXTO_ORIGINAL_COMPLET
        Dim Hash_EndCripy = "Hash: " & Hash50 & ""
        Dim ChavePublica = "Chave Pública: " & Chave_Publica50

        Dim Text_to_plot = TextoOriginal_I & vbCrLf & vbCrLf & Hash_EndCripy & vbCrLf & vbCrLf & ChavePublica
        If Mostrar_SMS50 = True Then MessageBox.Show(Text_to_plot)

        Dim Verificacao = Torvalor.AssinaturaDIgital.VERIFICAR_ASSINATURA(TEXTO_ORIGINAL_COMPLET, Hash50, Chave_Publica50)

        If Verificacao = True Then
            Return True
        Else

            Return False
        End If

    End Function


End Class
