' Builds the rows for a report on one grouped expense entry. It reads the detail lines of the
' group from tb08DetalhesGrupoGasto and numbers them in read order. It completes each line with a
' lookup through GrupoDeGastoAJUDA.BUSCAR_DADOS_DO_GRUPO. It then stamps the company header, user
' names, signature, signing date and logo path onto every row, so the report can take those values
' from any item. A call also changes the NumeroOrdem of the instance it runs on.
Imports System.Data.OleDb

''' <summary>
''' Each instance is one report row. Most values are strings already formatted for display, but
''' ValorDocumento keeps the raw amount that is later turned into ValorDocumentoTexto.
''' </summary>
Public Class GrupoDeGastoRELATORIO
    Public Property NumeroOrdem As String
    Public Property CodigoGrupo As String
    Public Property CodigoDocumento As String
    Public Property CodigoDocumentoAGT As String
    Public Property DataDoDocumento As String
    Public Property TipoDeDocumento As String
    Public Property ValorDocumento As String
    Public Property ValorDocumentoTexto As String
    Public Property NomeDoCliente As String
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorCliente As Double

    Public Property NifdaEmpresa As String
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
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Returns one row per detail line of the group, or an empty list when the group has none. A
    ''' Nothing code is bound as an empty string in the query, but it is passed as it stands to the
    ''' per-row lookup.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal CodigoGrupo50 As String) As List(Of GrupoDeGastoRELATORIO)
        ' The currency name is read once and used to format every row's amount.
        Dim M_MOEDA As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        Using cn As New OleDbConnection
        Dim vm As New OleDbCommand
        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cn.Open()

        ' The readers below take columns by position 0 to 6, so this column order must stay as it
        ' is. The trailing comma joins the two halves into one valid column list.
        Dim Dados01 As String = "CodigoGrupoDeGasto, NumeroFactura, IdActividade, ValorCaixa, ValorBanco,"
        Dim Dados02 As String = "ValorCliente, ValorDaVenda"
        Dim Query As String = Dados01 & Dados02

        Dim Filtro As String = ""
        ' OleDb binds "?" placeholders by position, so the single parameter added below fills this
        ' one.
        Dim Condicao As String = " WHERE CodigoGrupoDeGasto = ?"

        Dim SQL As String = "SELECT " & Query & " FROM tb08DetalhesGrupoGasto" & Condicao & Filtro

        With vm
            .CommandText = SQL
            .CommandType = CommandType.Text
            .Connection = cn
            .Parameters.AddWithValue("?", If(CodigoGrupo50, ""))
            Using dr As OleDbDataReader = .ExecuteReader
            Dim Ct As Double = 0
            Dim Lista As New List(Of GrupoDeGastoRELATORIO)
            Dim c As Integer = 0
            ' This counter is the NumeroOrdem of the calling instance, restarted on every call so
            ' that a second call on the same instance numbers from one again.
            NumeroOrdem = 0
            While dr.Read
                ' NumeroOrdem is a String, so this adds 1 to its numeric value and stores the text
                ' again, giving "1", "2", "3" and so on.
                NumeroOrdem += 1

                Dim GrupoDeGasto01 As New GrupoDeGastoRELATORIO
                ' The counter is passed with a length of 2, so the third row gets its order number
                ' from 3.
                GrupoDeGasto01.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CInt(NumeroOrdem), 2)
                ' These implicit conversions throw if a column holds DBNull, which ends the whole
                ' call.
                GrupoDeGasto01.CodigoGrupo = (dr.Item(0))
                GrupoDeGasto01.CodigoDocumento = (dr.Item(1))
                Dim Codigo As String = (dr.Item(2))
                GrupoDeGasto01.ValorCaixa = (dr.Item(3))
                GrupoDeGasto01.ValorBanco = (dr.Item(4))
                GrupoDeGasto01.ValorCliente = (dr.Item(5))
                GrupoDeGasto01.ValorDocumento = (dr.Item(6))

                'Fim da Populacao de Campos trazidos do GrupoDeGasto mOrigem
                Dim GrupoDeGasto As New GrupoDeGastoAJUDA
                Dim GrupoDeGasto3 As New GrupoDeGastoAJUDA
                ' Every row makes one more lookup, keyed by the group code and this row's document
                ' number.
                GrupoDeGasto = GrupoDeGasto3.BUSCAR_DADOS_DO_GRUPO(CodigoGrupo50, GrupoDeGasto01.CodigoDocumento)
                GrupoDeGasto01.CodigoDocumentoAGT = GrupoDeGasto.CodigoDocumentoAGT
                GrupoDeGasto01.NomeDoCliente = GrupoDeGasto.NomeCliente
                GrupoDeGasto01.TipoDeDocumento = GrupoDeGasto.NomeActividade
                GrupoDeGasto01.DataDoDocumento = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(GrupoDeGasto.DataRegisto)
                ' CDbl parses the raw amount back from ValorDocumento before it is formatted with
                ' the currency name.
                GrupoDeGasto01.ValorDocumentoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(GrupoDeGasto01.ValorDocumento), False, M_MOEDA, 4)

                GrupoDeGasto01.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                GrupoDeGasto01.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                GrupoDeGasto01.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
                GrupoDeGasto01.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

                ' The header lines end in vbCrLf, except the telephone line, which comes last with
                ' no trailing break.
                Dim CXN As String = "NIF: " & GrupoDeGasto01.NifdaEmpresa & vbCrLf
                Dim ENDR = "ENDEREÇO: " & GrupoDeGasto01.EnderecoEmpresa & vbCrLf
                Dim MLVL = "EMAIL: " & GrupoDeGasto01.EmailEmpresa & vbCrLf
                Dim TLFN = "TELEFONE: " & GrupoDeGasto01.TelefoneEmpresa

                GrupoDeGasto01.CabecalhoDoRelatorio = CXN & ENDR & MLVL & TLFN

                GrupoDeGasto01.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
                GrupoDeGasto01.NomeDeUsuario = EU2.USER_NAME
                ' The signature is looked up again for each row with the key "GST".
                ' NomeDoUtilizador then repeats it.
                GrupoDeGasto01.AssinaturaDoResponsavel = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "GST")
                GrupoDeGasto01.NomeDoUtilizador = GrupoDeGasto01.AssinaturaDoResponsavel
                GrupoDeGasto01.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                ' For group code G7 the title reads "DETALHES DO LANÇAMENTO AGRUPADO [G7]".
                GrupoDeGasto01.TituloDoRelatorio = "DETALHES DO LANÇAMENTO AGRUPADO [" & CodigoGrupo50 & "]"

                ' The signing date comes from the current clock, not from the document, and takes
                ' the form "<PROVINCIA>, AOS <DD> DE <MES> DE <ANO>".
                Dim DIA As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
                GrupoDeGasto01.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DIA & " DE " & MES & " DE " & Now.Year

                GrupoDeGasto01.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                ' The logo path is the company photo folder followed by "/Logo.png".
                GrupoDeGasto01.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo" & ".png"

                Lista.Add(GrupoDeGasto01)
            End While
            ' The connection closes after every row has been read, or when reading fails.
            cn.Close()
            ' Returning inside the Using blocks still disposes the reader and the connection.
            Return Lista
            End Using
        End With
        End Using
    End Function


End Class
