' Builds the rows of an inventory-history report: the constructor keeps a connection string, and
' LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1 reads the records of tb03Inventarios into one
' object each. Each object carries the inventory figures from the database together with company,
' header, footer and signature fields taken from shared settings, so a report can bind to the list
' directly. The listing method opens and disposes its own connection and returns the list once the
' reader has no more rows.
Imports Torvalor

Public Class InventarioManualMapaRELATORIO

    Public Property Numeracao As String
    Public Property CodigoInventario As String
    Public Property TotalDeProdutos As Integer
    Public Property TotalSeleccionados As Integer
    Public Property TotalNaoSeleccionados As Integer
    Public Property TotalInventariados As Integer
    Public Property TotalNaoInventariado As Integer
    Public Property TotalDeErros As Integer
    Public Property DataRegisto As String
    Public Property NOmeDoAno As String
    Public Property NomeDoMes As String
    Public Property NomeDeUsuario As String
    Public Property FoiConfirmado As Boolean
    Public Property NomeDoUsuario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String
    Public Property NomeDoInventario As String
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property Historio As String
    Public Property TaxaDeExecussao As Double
    Public Property TaxaDeExecussaoTexto As String
    Public Property NomeDoAssinante As String

    ''' <summary>
    ''' Set only by the constructor; the listing method passes it on to each row object it creates,
    ''' but opens its own connection with the shared VARIAVEIS_DE_CONEXAO connection string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one report row per inventory record, in the order the reader yields them; an empty
    ''' table gives an empty list. There is no Catch, so any error, including a failed open, leaves
    ''' the method as an exception once the Finally block has disposed the command and connection.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(CodigoInventario50 As String) As List(Of InventarioManualMapaRELATORIO)
        Dim TorsaVan_de_conexao_local10 As New OleDb.OleDbConnection
        Dim TorsaVan_de_conexao_local20 As New OleDb.OleDbCommand
        TorsaVan_de_conexao_local10.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Try
        TorsaVan_de_conexao_local10.Open()
        Dim TorsaVan_de_conexao_local30 As String = ""
        Dim TorsaVan_de_conexao_local40 As String = "CodigoInventario, Descricao, DataRegisto, Username, AnoFiscal,"
        Dim TorsaVan_de_conexao_local50 As String = "CodigoMes, Historico, TotalDeProdutos, TotalDeErros, Confirmado, TaxaDeExecussao"
        ' The first part ends with a comma, so joining the two parts gives a list of eleven
        ' columns; the reader indexes 0 to 10 used below depend on this exact order.
        Dim TorsaVan_de_conexao_local60 As String = TorsaVan_de_conexao_local40 & TorsaVan_de_conexao_local50
        ' The statement has no WHERE clause, so every record of tb03Inventarios is read.
        Dim TorsaVan_de_conexao_local70 As String = "SELECT " & TorsaVan_de_conexao_local60 & " FROM tb03Inventarios" & TorsaVan_de_conexao_local30 & ""
        TorsaVan_de_conexao_local20.CommandText = TorsaVan_de_conexao_local70
        TorsaVan_de_conexao_local20.CommandType = CommandType.Text
        TorsaVan_de_conexao_local20.Connection = TorsaVan_de_conexao_local10
        Dim TorsaVan_de_conexao_local80 As OleDb.OleDbDataReader = TorsaVan_de_conexao_local20.ExecuteReader
        Dim TorsaVan_de_conexao_local120 As Double = 0
        Dim TorsaVan_de_conexao_local150 As Double = 0
        Dim TorsaVan_de_conexao_local160 As Double = 0
        Dim TorsaVan_de_conexao_local90 As New List(Of InventarioManualMapaRELATORIO)
        Dim TorsaVan_de_conexao_local100 As Integer = 0
        Do While TorsaVan_de_conexao_local80.Read 'para cada inventario registado
            ' The counter becomes 1 on the first row and feeds Numeracao, so the numbering
            ' restarts on every call.
            TorsaVan_de_conexao_local100 += 1 'contagem por cada item
            Dim TorsaVan_de_conexao_local190 As InventarioManualMapaRELATORIO

            TorsaVan_de_conexao_local190 = New InventarioManualMapaRELATORIO(String_de_conexao_local80)
            With TorsaVan_de_conexao_local190
                .Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TorsaVan_de_conexao_local100, 3)
                ' The reader's values are converted implicitly to each property's type, and a NULL
                ' in any of these columns makes the conversion throw and ends the whole listing.
                ' For example, index 7 goes to TotalDeProdutos and index 10 to TaxaDeExecussao.
                .CodigoInventario = TorsaVan_de_conexao_local80(0)
                .NomeDoInventario = TorsaVan_de_conexao_local80(1)
                .DataRegisto = TorsaVan_de_conexao_local80(2)
                .NomeDeUsuario = TorsaVan_de_conexao_local80(3)
                .NOmeDoAno = TorsaVan_de_conexao_local80(4)
                .NomeDoMes = TorsaVan_de_conexao_local80(5)
                .Historio = TorsaVan_de_conexao_local80(6)
                .TotalDeProdutos = TorsaVan_de_conexao_local80(7)
                .TotalDeErros = TorsaVan_de_conexao_local80(8)
                .FoiConfirmado = TorsaVan_de_conexao_local80(9)
                .TaxaDeExecussao = TorsaVan_de_conexao_local80(10)
                ' Formats the value just read at index 10, so this line must stay after that
                ' assignment.
                .TaxaDeExecussaoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(.TaxaDeExecussao, True, "%", 4)
                .CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
                .Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                'CABECALHO DE RELATORIO
                Dim TorsaVan_linha_em_relatorio As String = "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
                Dim TorsaVan_linha_em_relatorio1 As String = "ENDEREÇO: " & NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine
                Dim TorsaVan_linha_em_relatorio2 As String = "EMAIL: " & NAVEGANDO.NÓS_SOMOS.Email & vbNewLine
                Dim TorsaVan_linha_em_relatorio3 As String = "TELEFONE: " & NAVEGANDO.NÓS_SOMOS.Telefones
                ' The header, company and signature fields set from here on come from shared
                ' settings, not from the current record, so every object in the list gets the same
                ' values.
                .CabecalhoDoRelatorio = TorsaVan_linha_em_relatorio & TorsaVan_linha_em_relatorio1 & TorsaVan_linha_em_relatorio2 & TorsaVan_linha_em_relatorio3
                .RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
                .NomeDoUsuario = EU2.NOME_COMPLETO
                .NomeDoResponsavel = UCase(NAVEGANDO.NÓS_SOMOS.Gerente)
                .NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                .NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                .TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
                ' Runs a separate lookup with the code DCO for every record read.
                .NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
                .TituloDoRelatorio = "ISTÓRICO DE REALIZAÇÃO DE INVENTÁRIOS"
                .ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
                Dim TorsaVan_linha_em_relatorio4 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim TorsaVan_linha_em_relatorio5 As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
                ' Produces text shaped like CITY, AOS dd DE month-name DE year. It reads the
                ' current clock for each row, so rows built on either side of midnight can carry
                ' different dates.
                .DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & TorsaVan_linha_em_relatorio4 & " DE " & TorsaVan_linha_em_relatorio5 & " DE " & Now.Year
            End With
            TorsaVan_de_conexao_local90.Add(TorsaVan_de_conexao_local190)
        Loop
        ' This Close is reached only when every row has been read; the Dispose calls in Finally
        ' release the connection whether or not an error occurred.
        TorsaVan_de_conexao_local10.Close()

        Return TorsaVan_de_conexao_local90
        Finally
            TorsaVan_de_conexao_local20.Dispose()
            TorsaVan_de_conexao_local10.Dispose()
        End Try
    End Function
End Class
