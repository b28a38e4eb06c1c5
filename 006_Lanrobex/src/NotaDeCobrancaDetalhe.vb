' Stores and reads the detail lines of collection notes in table tb100NotasDeCobrancaDetalhes.
' Each line ties a CodigoNotaCobranca to a CodigoDaVendaOuPS, an origin document and a debt value.
' An instance keeps only its connection string, and each method opens, uses and closes its own
' connection, so the methods can be called in any order. ADD1 inserts a line and returns the new
' CodigoNotaCobrancaDetalhe, which is the key EXCLUIR deletes by. LISTAR_ITENS reads one note's
' lines back as new objects, and ESTA_FACTURA_JA_ESTA_NESTE_RECIBO checks whether a
' CodigoDaVendaOuPS is already on a note.
Imports System.Data.OleDb
Imports Torvalor
Public Class NotaDeCobrancaDetalhe


    ''' <summary>
    ''' Not a table column. LISTAR_ITENS fills it from the row's position within the result.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoNcDetalhe As String
    Public Property CodigoNota As String
    Public Property Cod_CaeNata As String
    Public Property CodigoDocOrigemAGT As String
    Public Property CodigoTipoDocumento As String
    ''' <summary>
    ''' Valor_da_nota is read from column ValorDaDivida, and Desconto from DescontoFinanceiro.
    ''' </summary>
    Public Property Valor_da_nota As Double
    Public Property Desconto As Double
    Public Property Data As Date
    Public Property Codigo_da_venda_ou_ps As String
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

   
    ''' <summary>
    ''' Returns at most TopVendasNoMenu50 lines of the note whose CodigoNotaCobranca equals
    ''' Codigo_Pagamento50, or an empty list when none match.
    ''' </summary>
    Public Function LISTAR_ITENS(ByVal Codigo_Pagamento50 As String, ByVal TopVendasNoMenu50 As Integer) As List(Of Lanrobex.NotaDeCobrancaDetalhe)

        Using Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        Dim Campos_parcial1 As String = "CodigoNotaCobrancaDetalhe, CodigoNotaCobranca, CodigoCaeNata, IdDocumentoDeOrigem,"
        Dim Campos_parcial2 As String = "CodigoTipoDocumento, ValorDaDivida, DataRegistoDiario, CodigoDaVendaOuPS, DescontoFinanceiro"
        Dim Campos As String = Campos_parcial1 & Campos_parcial2

        Dim Filtro As String = " where CodigoNotaCobranca = ?"

        ' The row limit is written into the SQL text as an integer. The note code fills the only ?
        ' placeholder.
        Dim XCOMANDO As String = "SELECT TOP " & TopVendasNoMenu50 & " " & Campos & " FROM tb100NotasDeCobrancaDetalhes" & Filtro & ""
        Comando_local.CommandText = XCOMANDO
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_Local_Geral
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Pagamento50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_local.ExecuteReader

        Dim total1 As Double = 0
        Dim Lista_Parcial As New List(Of NotaDeCobrancaDetalhe)

        ' Counts the rows read so far, so the first row gets 1 and the second gets 2. Each count
        ' is passed with 2 to
        ' ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento to
        ' produce NumeroOrdem.
        Dim c As Integer = 0
        Do While Registo_Da_Tabela.Read

            c = c + 1
            Dim Trabalho As New NotaDeCobrancaDetalhe(Me.String_de_conexao_local80)
            Trabalho.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(c, 2)

            ' Indexes 0 to 8 follow the Campos order, so reordering the column list means
            ' renumbering these lines. Values are converted implicitly to each property's type,
            ' and a null field raises a cast error.
            Trabalho.CodigoNcDetalhe = Registo_Da_Tabela(0)
            Trabalho.CodigoNota = Registo_Da_Tabela(1)
            Trabalho.Cod_CaeNata = Registo_Da_Tabela(2)
            Trabalho.CodigoDocOrigemAGT = Registo_Da_Tabela(3)
            Trabalho.CodigoTipoDocumento = Registo_Da_Tabela(4)
            Trabalho.Valor_da_nota = Registo_Da_Tabela(5)
            Trabalho.Data = Registo_Da_Tabela(6)
            Trabalho.Codigo_da_venda_ou_ps = Registo_Da_Tabela(7)
            Trabalho.Desconto = Registo_Da_Tabela(8)

            Lista_Parcial.Add(Trabalho)
        Loop


        ' Close runs before Return on the normal path. The Using block disposes the connection if
        ' any step throws.
        Conexao_Local_Geral.Close()

        Return Lista_Parcial
        End Using
    End Function


    ''' <summary>
    ''' Deletes the lines whose CodigoNotaCobrancaDetalhe equals Codigo_Item50 and returns True only
    ''' when exactly one row was removed. A result of 0 rows, or of two or more rows sharing the
    ''' code, returns False, though any matching rows are still deleted.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Item50 As String) As Boolean

        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()

        Dim Filtro As String = " WHERE CodigoNotaCobrancaDetalhe = ?"

        Dim XCOMANDO As String = "DELETE FROM tb100NotasDeCobrancaDetalhes" & Filtro & ""
        Comando_local.CommandText = XCOMANDO
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_Local_Geral
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Item50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_local.ExecuteReader
        ' RecordsAffected holds the DELETE's row count once ExecuteReader returns, and it is read
        ' before the connection closes.
        Dim Itens_Removidos As Integer = Registo_Da_Tabela.RecordsAffected
        Conexao_Local_Geral.Close()
        If Itens_Removidos = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Inserts one line under note Codigo_do_Recibo50 and returns the generated
    ''' CodigoNotaCobrancaDetalhe. DescontoFinanceiro always starts at 0.
    ''' </summary>
    Public Function ADD1(ByVal Codigo_do_Recibo50 As String, ByVal Codigo_Cae_Nata50 As String, ByVal Id_Doc_Origem_AGT50 As String, ByVal CodigoTipoDoc50 As String, ByVal Valor50 As String,
                         ByVal Data_do_Docuemto50 As Date, ByVal Cod_venda_ou_PS50 As String, ByVal Username50 As String) As String


        Dim Hora As String = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        Dim UserName As String = Username50
        Dim Origem As String = "Normal"
        Dim Hash_Ou_Requer_validação As String = "Bpcd"
        Dim Motivo_Anulacao As String = "Inicialização da venda"

        ' The integer from Buscas.BUSCAR_NOVA_NUMERACAO for table tb100NotasDeCobrancaDetalhes and
        ' column Numeracao is stored as Numeracao and also forms the code.
        Dim NUMERO_temporario As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb100NotasDeCobrancaDetalhes", "Numeracao")

        ' The only padding is the fixed prefix: 5 gives "005" and 123 gives "00123".
        Dim CodigoNotaCobrancaDetalhe As String = "00" & NUMERO_temporario

        Dim CONCTABILIZADO As Boolean = False
        Dim FOIIMPRESSO As Boolean = False

        Dim XEstado As String = "0"
        Dim XValorJaPago As Double = 0

        ' Ten columns in total. Their order must match the ten values assembled below.
        Dim Campos_final_inicial As String = "Numeracao, CodigoNotaCobrancaDetalhe, CodigoNotaCobranca, CodigoCaeNata, IdDocumentoDeOrigem,"
        Dim Campos_final_medio As String = "CodigoTipoDocumento, ValorDaDivida, DataRegistoDiario, CodigoDaVendaOuPS, DescontoFinanceiro"

        ' Six "?" placeholders in total: note code, CAE code, origin document, document type,
        ' value and sale code, bound in that order below.
        Dim Valores_final_inicial As String = "" & NUMERO_temporario & ", '" & CodigoNotaCobrancaDetalhe & "', ?, ?,"
        Dim Valores_final_medio As String = "?, ?, ?,"
        ' The document date is a quoted literal produced by VB's Date-to-String conversion and is
        ' not bound as a parameter.
        Dim Valores_final_final As String = "'" & Data_do_Docuemto50 & "', ?, 0"
        Dim Valores_final As String = ""


        Dim Campos As String = Campos_final_inicial & Campos_final_medio
        Dim Valores As String = Valores_final_inicial & Valores_final_medio & Valores_final_final & Valores_final

        Using Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()

        Dim XCOMANDO As String = "INSERT INTO tb100NotasDeCobrancaDetalhes (" & Campos & ") VALUES (" & Valores & ")"
        Comando_local.CommandText = XCOMANDO
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_Local_Geral
        ' These calls are bound by position, so their order must follow the ? order in Valores. A
        ' Nothing argument becomes an empty string, and Valor50 reaches ValorDaDivida as text.
        Comando_local.Parameters.AddWithValue("?", If(Codigo_do_Recibo50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Codigo_Cae_Nata50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Id_Doc_Origem_AGT50, ""))
        Comando_local.Parameters.AddWithValue("?", If(CodigoTipoDoc50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Valor50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Cod_venda_ou_PS50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_local.ExecuteReader

        Conexao_Local_Geral.Close()

        ' Reached only when the insert did not throw. The Using block disposes the connection on
        ' the error path as well.
        Return CodigoNotaCobrancaDetalhe
        End Using

    End Function
    ''' <summary>
    ''' Reports whether a line with CodigoDaVendaOuPS equal to Id_Factura50 already exists under
    ''' note Id_Recibo50.
    ''' </summary>
    Public Function ESTA_FACTURA_JA_ESTA_NESTE_RECIBO(ByVal Id_Factura50 As String,
                                               ByVal Id_Recibo50 As String) As Boolean


        Using Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()

        Dim Filtro1 As String = "CodigoDaVendaOuPS = ? and CodigoNotaCobranca = ?"

        Dim XCOMANDO As String = "SELECT COUNT(CodigoNotaCobrancaDetalhe) FROM tb100NotasDeCobrancaDetalhes WHERE " & Filtro1 & ""
        Comando_local.CommandText = XCOMANDO
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_Local_Geral
        ' By position, Id_Factura50 fills the first ? (CodigoDaVendaOuPS) and Id_Recibo50 the
        ' second (CodigoNotaCobranca), so swapping these calls swaps the filter.
        Comando_local.Parameters.AddWithValue("?", If(Id_Factura50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Id_Recibo50, ""))

        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_local.ExecuteReader
        ' COUNT always returns exactly one row, with 0 when nothing matches, so Read finds a row
        ' and GetInt32(0) has a value to return.
        Registo_Da_Tabela.Read()

        Dim Contador As Integer = Registo_Da_Tabela.GetInt32(0)

        Dim Resultado As Boolean
        ' Any count of 1 or more gives True; a count of 0 gives False.
        If Contador >= 1 Then
            Resultado = True
        Else
            Resultado = False

        End If

        Conexao_Local_Geral.Close()

        Return Resultado
        End Using

    End Function
End Class
