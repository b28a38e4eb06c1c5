' Builds the rows of a fixed-asset listing report, one row for each record in tb06Imobilizados.
' Each row takes its code, name, price, purchase date and technical state from the query. It then
' adds the category name from a category lookup and the depreciation figures from a lookup of the
' same asset by code. Every row also repeats the same header and signature data: report title,
' company, manager, user, logo path and a signed-at line. The connection is opened before the Try,
' so the Finally closes it whether the loop finishes or throws.
Imports Lanrobex

Public Class ImobilizadoRELATORIOLISTA01

    Public Property NumeroOrdem As String

    Public Property CodigoImobilizado() As String
    Public Property NomeImobilizado() As String
    Public Property NomeCategoria() As String
    Public Property TempoDeVidaUtil() As String
    Public Property NomeCriterio() As String

    Public Property PrecoCompra() As Double
    Public Property ValorAmortizacao() As Double
    Public Property AmortizacaoAcumulada() As Double
    Public Property ValorResidual() As Double

    Public Property DataAquisicao() As String
    Public Property DataAmortizacao() As String
    Public Property EstadoTecnico As String
    Public Property EstadoDeAmotizacao As String

    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DA_EMPRESA As String
    Public Property NOME_DO_GERENTE As String
    Public Property DATA_ASSINATURA As String
    Public Property USERNAME As String
    Public Property NomeCompletoDoUsuario As String

    Public Property CaminhoLogo1 As String

    ''' <summary>
    ''' Each record read triggers two more lookups, so the cost grows with the number of assets.
    ''' With no ORDER BY, rows appear in the order the database returns them.
    ''' </summary>
    Public Shared Function LISTAR_IMOBILIZADOS_RESUMIDO() As List(Of ImobilizadoRELATORIOLISTA01)
        Dim Conn As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn.Open()
        Try
        ' The column order here fixes the ordinals 0 to 5 read below. GetString, GetDouble and
        ' GetDateTime throw on a DBNull, so a null in any of these columns aborts the whole list.
        Dim CAMPOS As String = "CodigoCategoriaImobilizado, " &
                               "CodigoImobilizado, " &
                               "Designacao, " &
                               "Preco, " &
                               "DataCompra, " &
                               "EstadoTecnico"

        Dim SQL As String = "SELECT " & CAMPOS & " FROM tb06Imobilizados"
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conn

        Dim Leitor As OleDb.OleDbDataReader
        Leitor = CMD.ExecuteReader
        Dim lista As New List(Of ImobilizadoRELATORIOLISTA01)
        ' Numbering starts at 0, so the first row's NumeroOrdem is built from 0 formatted to width
        ' 3 by the Lanrobex helper.
        Dim Numero As Integer = 0

        Dim ADM_CategoriaImobilizado As New CategoriaImobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ADM_Imobilizado As New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ADM_ImobilizadoCalculados As Imobilizado
        While Leitor.Read = True

            Dim item As New ImobilizadoRELATORIOLISTA01
            item.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero, 3)
            Dim CodigoCategoria As String = Leitor.GetString(0)
            item.CodigoImobilizado = Leitor.GetString(1)
            item.NomeImobilizado = Leitor.GetString(2)
            item.PrecoCompra = Leitor.GetDouble(3)
            ' DataAquisicao is a String, so the DateTime is converted implicitly using the current
            ' culture's date format.
            item.DataAquisicao = Leitor.GetDateTime(4)
            item.EstadoTecnico = Leitor.GetString(5)
            Dim ADM_CategoriaAuxiliar As CategoriaImobilizado
            ADM_CategoriaAuxiliar = New CategoriaImobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The instance created just above is replaced by the lookup result, and only its
            ' Designacao is kept for the row.
            ADM_CategoriaAuxiliar = ADM_CategoriaImobilizado.BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(CodigoCategoria)
            item.NomeCategoria = ADM_CategoriaAuxiliar.Designacao

            ADM_ImobilizadoCalculados = New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The depreciation state, accumulated amount, residual value, date and amount all come
            ' from the record returned for this asset code, not from the query above.
            ADM_ImobilizadoCalculados = ADM_Imobilizado.BUSCAR_UM_IMOBILIZADO(item.CodigoImobilizado)
            item.EstadoDeAmotizacao = ADM_ImobilizadoCalculados.Estado
            item.AmortizacaoAcumulada = ADM_ImobilizadoCalculados.AmortizacaoAcumulada
            item.ValorResidual = ADM_ImobilizadoCalculados.Valor_residual
            item.DataAmortizacao = ADM_ImobilizadoCalculados.Data_Amortizacao
            item.ValorAmortizacao = ADM_ImobilizadoCalculados.Amortizacao

            Dim ANO As Integer = Now.Year
            Dim MES As Integer = Now.Month
            Dim TextoMes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(MES)


            ' The same header values are written on every row, so each item carries everything the
            ' report needs without a separate header source.
            item.TITULO_DO_RELATORIO = "LISTAGEM DE IMOBILIZADOS"
            item.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao
            item.NOME_DO_GERENTE = NAVEGANDO.NÓS_SOMOS.Gerente
            Dim DiaDoMes As String
            Dim ProvinciaDaEMpresa As String

            item.USERNAME = EU2.USER_NAME
            item.NomeCompletoDoUsuario = EU2.NOME_COMPLETO

            ' Now is read again for each row, so a run that crosses midnight can give rows with
            ' different signature dates.
            DiaDoMes = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesEnxtsoos As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ProvinciaDaEMpresa = NAVEGANDO.NÓS_SOMOS.Provincia
            item.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            ' The signature line is province, then ", AOS ", the two-character day, " DE ", the
            ' month name, " DE " and the year.
            item.DATA_ASSINATURA =
                ProvinciaDaEMpresa & ", AOS " & DiaDoMes & " DE " & MesEnxtsoos & " DE " & Now.Year
            lista.Add(item)
            Numero += 1

        End While

        Return lista
        Finally
            ' This runs on a normal return and on an exception, so the connection opened before
            ' the Try never stays open.
            Conn.Close()
        End Try
    End Function

End Class
