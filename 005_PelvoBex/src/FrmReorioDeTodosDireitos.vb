Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Public Class FrmReorioDeTodosDireitos
    Public Sub LISTAR_VENDAS_POR_CLIENTES()

        Dim coleccao As New List(Of TodosDireitoRELATORIO01)
        ' The empty list created above is discarded, since listar returns its own new list.
        coleccao = TodosDireitoRELATORIO01.listar

        ' Clearing first means reloading does not leave a second source with the same dataset
        ' name.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        ' Needed because FotoDados holds a file path to a logo outside the report, not an embedded
        ' image.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioTodosDireitos01.rdlc"

        ' The name must match the dataset name declared inside the RDLC, or the report finds no
        ' data.
        Dim dataSource As New ReportDataSource("DsTodosDireitos01", coleccao)
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(dataSource)
        dataSource.Value = coleccao
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrmReorioDeTodosDireitos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The report is queried and rebuilt each time the form loads.
        Call LISTAR_VENDAS_POR_CLIENTES()

    End Sub

End Class

''' <summary>
''' One flat row per right; company and header values are repeated on every row because the report
''' binds a single dataset.
''' </summary>
Public Class TodosDireitoRELATORIO01

    Public Property CodigoDireito As String
    Public Property NomeDoDireito As String
    Public Property DetalhesDoDireito As String
    Public Property NumeroOrdem As String
    Public Property CodigoModulo As String
    Public Property NomeModulo As String
    Public Property ApelidoModulo As String
    Public Property CorDoDireito As String
    Public Property DadosDocabecalho As String
    Public Property DataDeHoje As String
    Public Property Username As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoOperador As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property NifDaEmpresa As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Shared Function listar() As List(Of TodosDireitoRELATORIO01)

        '######################################################################################################################
        '                                    DECLARACOES 
        '######################################################################################################################

        Dim ProdutoCombo As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Conexao As New System.Data.OleDb.OleDbConnection()
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Opened before the Try, so if Open throws there is nothing for Finally to close.
        Conexao.Open()
        Try
        '######################################################################################################################
        '                                   CONSTRUCAO DO COMANDO DO CAMPO COM INNER JOIN
        '######################################################################################################################

        'gerar o comando

        Dim Campos1 As String = "D.CodigoDireito, D.Designacao, D.Observacao, D.CodigoModulo, M.Designacao,"
        Dim Campos2 As String = "M.Apelido"
        Dim Campos As String = Campos1 + Campos2
        ' Comma-listed tables filtered in WHERE behave as an inner join, so rights whose module
        ' code has no match in Tb00Modulos are omitted.
        Dim Juncao As String = " WHERE D.CodigoModulo = M.CodigoModulo"

        Dim ordedBy As String = " ORDER BY D.Designacao"
        ' Campos1 ends with a comma, so the text reads SELECT D.CodigoDireito, D.Designacao,
        ' D.Observacao, D.CodigoModulo, M.Designacao,M.Apelido FROM Tb00Direitos as D, Tb00Modulos
        ' as M WHERE ... ORDER BY D.Designacao.
        Dim ComandoGeral = "SELECT " & Campos & " FROM " & "Tb00Direitos as D, Tb00Modulos as M" & "" & Juncao & "" & ordedBy & ""
        Comando.CommandText = ComandoGeral
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Using DataReader As OleDbDataReader = Comando.ExecuteReader()
        Dim lista As New List(Of TodosDireitoRELATORIO01)
        Dim i As Integer = 0

        '####################################################################################
        'NOTA : PODE-SE DEFINIR AQUI OS CONCEITOS AS FUNDAMENTOS DAS COLUNAS A EXPORTAR
        '####################################################################################
        While DataReader.Read
            Dim obj As New TodosDireitoRELATORIO01
            'TITULO 
            obj.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            ' Columns are read by position, so reordering the SELECT list shifts values into the
            ' wrong properties; item 1 is the right's Designacao and item 4 the module's.
            obj.CodigoDireito = DataReader.Item(0)
            obj.NomeDoDireito = DataReader.Item(1)
            obj.DetalhesDoDireito = DataReader.Item(2)
            obj.CodigoModulo = DataReader.Item(3)
            obj.NomeModulo = DataReader.Item(4)
            obj.ApelidoModulo = DataReader.Item(5)
            obj.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            obj.NomeDoOperador = obj.NomeDoResponsavel
            obj.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            obj.TituloDoRelatorio = "DESCRIÇÃO DOS PRIVILÉGIOS DOS UTILIZADORES"
            obj.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
            obj.NifDaEmpresa = "xxxxxxxxxxxxx"
            obj.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            obj.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            obj.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            Dim LinhaNIF As String = "NIF: " & obj.NifDaEmpresa & vbCrLf
            Dim LinhaEndereco As String = "ENDEREÇO: " & obj.ENDERECO & vbCrLf
            Dim LinhaEmail As String = "EMAIL: " & obj.EMAIL & vbCrLf
            Dim LinhaTelefone As String = "TELEFONE: " & obj.TELEFONE
            ' Four labelled lines joined by CRLF, with no break after the telephone line.
            obj.DadosDocabecalho = LinhaNIF & LinhaEndereco & LinhaEmail & LinhaTelefone
            'variavoeis da data
            Dim diaSTR As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NumeroMes As Integer = Now.Month
            Dim MesSTR As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(NumeroMes)
            ' Gives text such as PROVINCE, AOS 05 DE MONTHNAME DE 2024, with the province
            ' upper-cased; Now is read again for each row.
            obj.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & diaSTR & " DE " & MesSTR & " DE " & Now.Year
            lista.Add(obj)
            i = i + 1
        End While
        ' Returning inside Using disposes the reader before Finally closes the connection.
        Return lista
        End Using
        Finally
            ' Runs whether the query succeeds or throws.
            Conexao.Close()
        End Try
    End Function

End Class
