' Builds the row lists for two stock reports on expiring products: items already past their expiry
' date, and items expiring before a given number of days from today. Each public function opens
' its own OleDb connection, runs one parameterised SELECT on tb03Produtos, and turns every
' returned row into a new instance of this same class. Besides the product columns, each row
' carries the company header, signer, signature date, footer text and logo path, so every row
' holds the full page data for the report. Both functions raise NumeroOrdem on the instance they
' are called on, and nothing resets it.
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Lanrobex

Public Class MapaProdutosExpRELATORIO

    ''' <summary>
    ''' This has two roles. On the calling instance it is the running row counter. On each produced
    ''' row it holds that count passed through the converter with length 3. Because the counter is
    ''' not reset, a second call on the same instance continues from the last count.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoProduto As String
    Public Property CodigoProdutoManual As String
    Public Property NomeDoProduto As String
    Public Property CorDoProduto As String
    ''' <summary>
    ''' Holds a color name as text: "Red", "Green" or "Purple", or "Black" when the caller turns
    ''' color off.
    ''' </summary>
    Public Property CorDoEstado As String
    Public Property EstadoDoProduto As String
    ''' <summary>
    ''' Both functions copy this from EstadoDoProduto.
    ''' </summary>
    Public Property ObservacaDoEstado As String
    ''' <summary>
    ''' Read from column 6 of the query. DataExpiracaoTexto holds the same date formatted for
    ''' display.
    ''' </summary>
    Public Property DataExpiracao As Date
    Public Property DataExpiracaoTexto As String
    Public Property EstoqueExistente As Integer
    Public Property EstoqueExistenteTexto As String
    ''' <summary>
    ''' Whole days from today to DataExpiracao, set to 0 when that date is today or in the past.
    ''' </summary>
    Public Property Diasrestantes As Integer
    Public Property MetodoDeCusteio As String
    Public Property ApelidoDaMoeda As String
    ''' <summary>
    ''' Formatted into PrecoDeVendaTexto with the AOA currency code.
    ''' </summary>
    Public Property PrecoDeVenda As Double
    Public Property PrecoDeVendaTexto As String

    'DADOS DA EMPRESA 
    Public Property NifdaEmpresa As String
    ''' <summary>
    ''' Both functions fill these company and signer fields the same way in every row, from
    ''' NÓS_SOMOS, EU2 and ChefeAssinateRESUMO.
    ''' </summary>
    Public Property EnderecoEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EmailEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUtilizador As String
    Public Property TituloDoRelatorio As String
    Public Property AssinaturaDoResponsavel As String
    Public Property DataAssinatura As String
    ''' <summary>
    ''' Set to the company photo folder plus "/Logo.png".
    ''' </summary>
    Public Property FotoDados As String 'OPCIONAL
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Lists products that expire today or earlier, still have stock above zero and belong to a
    ''' category flagged to expire, sorted by Designacao. OMundoEhColorido50 only chooses between
    ''' red and black for every row.
    ''' </summary>
    Public Function LISTAR_PRODUTOS_EXPIRADOS(OMundoEhColorido50 As Boolean) As List(Of MapaProdutosExpRELATORIO)

        Dim OrdemPradrao As String = " ORDER BY Designacao ASC"

        Dim Conn As New OleDb.OleDbConnection()
        Dim comando As New OleDb.OleDbCommand
        ' The connection is opened before Try, so a failed Open leaves nothing to close. After
        ' that, the Finally block closes it on return or on any exception.
        Conn.ConnectionString = dalbenia.String_de_Conexao
        Conn.Open()
        Try

        ' The pieces must keep their trailing commas so the joined list is valid SQL. The reader
        ' below reads columns by position 0 to 6, so reordering these names means changing the
        ' Cursor.Item indexes too.
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_1 As String = "CodigoProduto, Designacao, PrecoDeVenda,"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_2 As String = "MetodoCusteio,"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_3 As String = "CodigoProdutoExterno, EstoqueActual, DataExpiracao"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_4 As String = ""
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda As String = Campos_A_Mostrar_Da_Direita_PARA_Esquerda_1 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_2 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_3 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_4


        ' The ? is an OleDb positional placeholder. The parameter name added below is not used for
        ' matching, only its order, so another ? needs another parameter added in the same order.
        Dim CriterioCategorias_ As String = " where cdate(DataExpiracao) <= ? and EstoqueActual > 0 AND EssaCategoriaExpira = True"

        Dim criterio As String = CriterioCategorias_ & OrdemPradrao

        Dim TextoFinal As String = "SELECT " & Campos_A_Mostrar_Da_Direita_PARA_Esquerda & " FROM tb03Produtos" & criterio & ""
        comando.CommandText = TextoFinal
        ' Today's date at midnight, so any expiry day up to and including today matches.
        comando.Parameters.AddWithValue("@DataLimite", Now.Date)
        comando.CommandType = CommandType.Text
        comando.Connection = Conn

        Dim Cursor As OleDb.OleDbDataReader
        Cursor = comando.ExecuteReader

        Dim C_Contador As Double = 0
        Dim ListaDeProduto As New List(Of MapaProdutosExpRELATORIO)
        Dim Conta As Integer = 0

        While Cursor.Read
            ' NumeroOrdem is text: VB converts it to a number, adds one and stores the result back
            ' as text.
            NumeroOrdem += 1
            Dim PRODUTO As New MapaProdutosExpRELATORIO
            PRODUTO.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            PRODUTO.CodigoProduto = Cursor.Item(0)
            PRODUTO.NomeDoProduto = Cursor.Item(1)
            PRODUTO.PrecoDeVenda = Cursor.Item(2)
            PRODUTO.MetodoDeCusteio = Cursor.Item(3)
            PRODUTO.CodigoProdutoManual = Cursor.Item(4)
            PRODUTO.EstoqueExistente = Cursor.Item(5)
            PRODUTO.DataExpiracao = Cursor.Item(6)
            PRODUTO.EstoqueExistenteTexto = PRODUTO.EstoqueExistente & " Un"
            PRODUTO.DataExpiracaoTexto = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(PRODUTO.DataExpiracao)

            ' DateDiff counts calendar days from today to expiry. For example, an expiry three
            ' days ago gives -3, and the branch below turns that into 0.
            Dim DateDiferente As Integer = DateDiff(DateInterval.Day, Now.Date, PRODUTO.DataExpiracao)
            If DateDiferente > 0 Then
                PRODUTO.Diasrestantes = DateDiferente
            Else
                PRODUTO.Diasrestantes = 0
            End If

            If OMundoEhColorido50 Then
                PRODUTO.CorDoEstado = "Red"
            Else
                PRODUTO.CorDoEstado = "Black"
            End If
            PRODUTO.EstadoDoProduto = "Expirado"
            PRODUTO.ObservacaDoEstado = PRODUTO.EstadoDoProduto

            ' The price goes to the shared formatter with the AOA currency code, False and 4.
            PRODUTO.PrecoDeVendaTexto = COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.PrecoDeVenda, False, "AOA", 4)

            PRODUTO.NifdaEmpresa = NÓS_SOMOS.Contribuinte
            PRODUTO.EmailEmpresa = NÓS_SOMOS.Email
            PRODUTO.TelefoneEmpresa = NÓS_SOMOS.Telefones
            PRODUTO.EnderecoEmpresa = NÓS_SOMOS.Sede

            ' The header lines are joined with vbNewLine. The phone line comes last, with no
            ' trailing break.
            Dim N As String = "NIF: " & PRODUTO.NifdaEmpresa & vbNewLine
            Dim E As String = "ENDEREÇO: " & PRODUTO.EnderecoEmpresa & vbNewLine
            Dim Em As String = "EMAIL: " & PRODUTO.EmailEmpresa & vbNewLine
            Dim T As String = "TELEFONE: " & PRODUTO.TelefoneEmpresa
            PRODUTO.CabecalhoDoRelatorio = N & E & Em & T

            PRODUTO.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            PRODUTO.NomeDeUsuario = EU2.USER_NAME
            ' This lookup runs once per row and is given the connection string and the code "GST".
            ' The same text also fills NomeDoUtilizador.
            PRODUTO.AssinaturaDoResponsavel = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "GST")
            PRODUTO.NomeDoUtilizador = PRODUTO.AssinaturaDoResponsavel
            PRODUTO.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            PRODUTO.TituloDoRelatorio = "LISTAGEM DE PRODUTOS"

            ' The signing date uses today's day passed with length 2 and the month name looked up
            ' from the month number. This gives text of the form province, "AOS", day, "DE",
            ' month, "DE", year.
            Dim DiaAAssinarBN As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesAAssinarBN As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            PRODUTO.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & DiaAAssinarBN & " DE " & MesAAssinarBN & " DE " & Now.Year

            PRODUTO.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            PRODUTO.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ListaDeProduto.Add(PRODUTO)

        End While

        ' Return runs the Finally block first, so the connection is closed before the caller gets
        ' the list.
        Return ListaDeProduto
        Finally
            Conn.Close()
        End Try

    End Function


    ''' <summary>
    ''' Lists stocked products in expiring categories whose expiry date falls before today plus
    ''' DisadePreVencimento50 days, already expired items included. Each row is marked either near
    ''' expiry or expired.
    ''' </summary>
    Public Function LISTAR_PRODUTOS_QUASE_A_EXPIRAR(DisadePreVencimento50 As Integer, OMundoEhColorido50 As Boolean) As List(Of MapaProdutosExpRELATORIO)

        ' With 30 days the limit is today+30 at midnight. The query uses a strict <, so the last
        ' expiry day included is today+29.
        Dim datetime1 As Date = Now.Date.AddDays(DisadePreVencimento50)


        Dim OrdemPradrao As String = " ORDER BY Designacao ASC"

        Dim Conn As New OleDb.OleDbConnection()
        Dim comando As New OleDb.OleDbCommand
        Conn.ConnectionString = dalbenia.String_de_Conexao
        Conn.Open()
        Try

        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_1 As String = "CodigoProduto, Designacao, PrecoDeVenda,"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_2 As String = "MetodoCusteio,"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_3 As String = "CodigoProdutoExterno, EstoqueActual, DataExpiracao"
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda_4 As String = ""
        Dim Campos_A_Mostrar_Da_Direita_PARA_Esquerda As String = Campos_A_Mostrar_Da_Direita_PARA_Esquerda_1 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_2 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_3 & Campos_A_Mostrar_Da_Direita_PARA_Esquerda_4


        ' Like the other query, this has no lower bound, so items that expired long ago also
        ' appear here, but the upper test is a strict <.
        Dim CriterioCategorias_ As String = " where (cdate(DataExpiracao) < ?) and (EstoqueActual > 0) AND EssaCategoriaExpira = True"

        Dim criterio As String = CriterioCategorias_ & OrdemPradrao

        Dim TextoFinal As String = "SELECT " & Campos_A_Mostrar_Da_Direita_PARA_Esquerda & " FROM tb03Produtos" & criterio & ""
        comando.CommandText = TextoFinal
        comando.Parameters.AddWithValue("@DataLimite", datetime1)
        comando.CommandType = CommandType.Text
        comando.Connection = Conn

        Dim Cursor As OleDb.OleDbDataReader
        Cursor = comando.ExecuteReader

        Dim C_Contador As Double = 0
        Dim ListaDeProduto As New List(Of MapaProdutosExpRELATORIO)
        Dim Conta As Integer = 0

        While Cursor.Read
            NumeroOrdem += 1
            Dim PRODUTO As New MapaProdutosExpRELATORIO
            PRODUTO.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            PRODUTO.CodigoProduto = Cursor.Item(0)
            PRODUTO.NomeDoProduto = Cursor.Item(1)
            PRODUTO.PrecoDeVenda = Cursor.Item(2)
            PRODUTO.MetodoDeCusteio = Cursor.Item(3)
            PRODUTO.CodigoProdutoManual = Cursor.Item(4)
            PRODUTO.EstoqueExistente = Cursor.Item(5)
            PRODUTO.DataExpiracao = Cursor.Item(6)
            PRODUTO.EstoqueExistenteTexto = PRODUTO.EstoqueExistente & " Un"
            PRODUTO.DataExpiracaoTexto = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(PRODUTO.DataExpiracao)

            ' A positive difference means the product is still valid: its state is "Quase" and its
            ' color depends on how close expiry is. Zero or negative means it expired today or
            ' earlier, so it is shown red with 0 days.
            Dim DateDiferente As Integer = DateDiff(DateInterval.Day, Now.Date, PRODUTO.DataExpiracao)
            If DateDiferente > 0 Then
                PRODUTO.Diasrestantes = DateDiferente
                PRODUTO.EstadoDoProduto = "Quase"

                ' The division gives a Double, so half of an odd window is fractional. With 7 days
                ' the cut is 3.5, so 4 days left is Green and 3 is Purple. With 30 days, 16 is
                ' Green and 15 is Purple.
                If DateDiferente > DisadePreVencimento50 / 2 Then
                    PRODUTO.CorDoEstado = "Green"
                Else
                    PRODUTO.CorDoEstado = "Purple"
                End If

            Else
                PRODUTO.Diasrestantes = 0
                PRODUTO.EstadoDoProduto = "Expirado"
                PRODUTO.CorDoEstado = "Red"
            End If


            ' This runs after the branch, so when color is off every row ends up Black, expired or
            ' not.
            If Not OMundoEhColorido50 Then
                PRODUTO.CorDoEstado = "Black"
            End If

            PRODUTO.ObservacaDoEstado = PRODUTO.EstadoDoProduto

            PRODUTO.PrecoDeVendaTexto = COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.PrecoDeVenda, False, "AOA", 4)

            PRODUTO.NifdaEmpresa = NÓS_SOMOS.Contribuinte
            PRODUTO.EmailEmpresa = NÓS_SOMOS.Email
            PRODUTO.TelefoneEmpresa = NÓS_SOMOS.Telefones
            PRODUTO.EnderecoEmpresa = NÓS_SOMOS.Sede

            Dim N As String = "NIF: " & PRODUTO.NifdaEmpresa & vbNewLine
            Dim E As String = "ENDEREÇO: " & PRODUTO.EnderecoEmpresa & vbNewLine
            Dim Em As String = "EMAIL: " & PRODUTO.EmailEmpresa & vbNewLine
            Dim T As String = "TELEFONE: " & PRODUTO.TelefoneEmpresa
            PRODUTO.CabecalhoDoRelatorio = N & E & Em & T

            PRODUTO.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            PRODUTO.NomeDeUsuario = EU2.USER_NAME
            PRODUTO.AssinaturaDoResponsavel = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "GST")
            PRODUTO.NomeDoUtilizador = PRODUTO.AssinaturaDoResponsavel
            PRODUTO.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            PRODUTO.TituloDoRelatorio = "LISTAGEM DE PRODUTOS"

            Dim DiaAAssinarBN As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesAAssinarBN As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            PRODUTO.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & DiaAAssinarBN & " DE " & MesAAssinarBN & " DE " & Now.Year

            ' The footer text comes from NÓS_GOSTAMOS.DE_PROGRAMADOR and is repeated in every row,
            ' as in the other function.
            PRODUTO.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            PRODUTO.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ListaDeProduto.Add(PRODUTO)

        End While

        Return ListaDeProduto
        Finally
            Conn.Close()
        End Try

    End Function
End Class
