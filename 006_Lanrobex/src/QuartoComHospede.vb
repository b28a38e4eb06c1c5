''' <summary>
''' Loads one room from an OleDb database, looked up by its code, joining the room table with its
''' category table. The constructor builds a parameterised SELECT and reads the first returned row
''' into the properties by column position. It then decides who is in the room and which background
''' colour to show. For an occupied room the guest comes from the room's latest occupation, looked
''' up through OcupacaoDoQuarto with the same connection string. Otherwise placeholder guest values
''' are set and the colour depends on the state text. Properties the constructor does not assign
''' keep their defaults.
''' </summary>
Public Class QuartoComHospede
    Public Property Numeracao As Int32
    Public Property CodigoQuarto As String
    Public Property CodigoCategoriaQuarto As String
    Public Property NomeQuarto As String
    Public Property NomeCategoriaQuarto As String
    Public Property DataHoraEntrada As String
    Public Property DataHoraSaida As String
    Public Property DataHoraLivreBD As String
    Public Property TempoRestante As String
    Public Property DataHoraEntradaPT As String
    Public Property DataHoraSaidaPT As String
    Public Property CodigoDeBarras As String
    Public Property NumeroCamas As String
    Public Property CComentario As String
    Public Property DescricaoResumoLegenda As String
    Public Property DadosDeOcupacaoFormatados As String
    Public Property CorDoFundoApresentacao As Color
    Public Property CorDotextoApresentacao As Color
    Public Property CodigoCliente As String
    Public Property NomeHospede As String
    Public Property CodigoOcupacao As String
    Public Property EstadoOcupado As Boolean
    Public Property Excluido As Boolean
    Public Property EstadoPT As String
    Public Property NomeClienteLegenda As String
    ''' <summary>
    ''' Kept so the occupation lookup can reach the same database through its own OcupacaoDoQuarto
    ''' instance.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal CodigoQuarto50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

        Dim valor1 As String
        Dim valor2 As String
        Dim valor3 As String
        Dim valor4 As String
        Dim valor5 As String
        Dim valor6 As String
        Dim valor7 As String
        Dim valor8 As String
        Dim valor9 As String

        ' Only used when the room turns out to be occupied.
        Dim manipular_ocupacao_quarto As New OcupacaoDoQuarto(Me.String_de_conexao_local80)

        Dim LigacaoA_BaseDados As New OleDb.OleDbConnection
        Dim TheCommand As New OleDb.OleDbCommand
        LigacaoA_BaseDados.ConnectionString = Me.String_de_conexao_local80
        LigacaoA_BaseDados.Open()
        Dim TheReader As OleDb.OleDbDataReader = Nothing
        Try

        '#####################################################################################################################
        '============================ quartos ============================================================================================
        'tb17Quartos: CodigoCategoriaQuarto; CodigoQuarto; CodigoDeBarras; Designacao; NumeroDeCamas; EstaOcupado; EstadoDoQuartoPT; DataHoraLivre;
        valor1 = "Q.CodigoCategoriaQuarto, Q.CodigoQuarto, Q.CodigoDeBarras,"
        valor2 = "Q.Designacao, Q.NumeroDeCamas, Q.EstaOcupado,"
        valor3 = "Q.EstadoDoQuartoPT, Q.DataHoraLivre, Q.CodigoCliente,"
        valor4 = "Q.Comentario, Q.Excluido,"

        '#####################################################################################################################
        '============================ Categorias dos quartos ==============================================================
        valor5 = ""
        valor6 = "C.Designacao, C.DescricaoParaLegenda"
        'tb17CategoriaQuartos: CodigoCategoriaQuarto; Designacao; Comentario; Excluido; DescricaoParaLegenda;

        valor7 = ""
        '#####################################################################################################################

        Dim CriteriosParaPesquisaDosQuartos, CriteriosParaPesquisaDosQuartos1, CriteriosParaPesquisaDosQuartos2, CriteriosParaPesquisaDosQuartos3 As String
        CriteriosParaPesquisaDosQuartos1 = " WHERE Q.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto"
        CriteriosParaPesquisaDosQuartos2 = " AND Q.CodigoQuarto = ?"
        CriteriosParaPesquisaDosQuartos3 = ""

        CriteriosParaPesquisaDosQuartos = CriteriosParaPesquisaDosQuartos1 & CriteriosParaPesquisaDosQuartos2 & CriteriosParaPesquisaDosQuartos3

        ' This column order fixes the reader indices used below: 0–10 come from the room table
        ' (valor1 to valor4), and 11–12 are the category's Designacao and DescricaoParaLegenda.
        ' valor5 and valor7 are empty, so valor4's trailing comma runs straight into valor6.
        ' Inserting or reordering a column shifts every index after it.
        valor8 = valor1 & valor2 & valor3 & valor4 & valor5 & valor6 & valor7
        Dim CamposParaAPesquisa7 As String
        CamposParaAPesquisa7 = "tb17Quartos as Q," & " tb17CategoriaQuartos as C" & ""

        valor9 = "SELECT " & valor8 & " FROM " & CamposParaAPesquisa7 & "" & CriteriosParaPesquisaDosQuartos & ""
        TheCommand.CommandText = valor9
        ' OleDb binds parameters by position, not by name, so this value fills the single "?" in
        ' the WHERE clause. Adding another "?" needs another parameter added in the same order.
        TheCommand.Parameters.AddWithValue("?", CodigoQuarto50)


        TheCommand.CommandType = CommandType.Text
        TheCommand.Connection = LigacaoA_BaseDados
        TheReader = TheCommand.ExecuteReader()

        TheReader.Read()

        Me.CodigoCategoriaQuarto = TheReader.Item(0)
        Me.CodigoQuarto = TheReader.Item(1)
        Me.CodigoDeBarras = TheReader.Item(2)
        Me.NomeQuarto = TheReader.Item(3)
        Me.NumeroCamas = TheReader.Item(4)
        Me.EstadoOcupado = TheReader.Item(5)
        Me.EstadoPT = TheReader.Item(6)
        Me.DataHoraLivreBD = TheReader.Item(7)
        ' ToString turns a database null into an empty string, here and for the comment column,
        ' while the other columns are converted directly into their properties.
        Me.CodigoCliente = TheReader.Item(8).ToString()
        Me.CComentario = TheReader.Item(9).ToString()
        Me.Excluido = TheReader.Item(10)
        Me.NomeCategoriaQuarto = TheReader.Item(11)
        Me.DescricaoResumoLegenda = TheReader.Item(12)

        'A cor de fundo do quarto vai ser definida em funcao de estar livre, reservado ou ocupado
        If Me.EstadoOcupado Then
            'o estado do quarto é "ocupado"
            Dim OcupacaoQuarto7 As New OcupacaoDoQuarto(Me.String_de_conexao_local80)
            OcupacaoQuarto7 = manipular_ocupacao_quarto.BUSCAR_ULTIMA_OCUPACAO_DESTE_QUARTO(Me.CodigoQuarto)
            Me.CodigoOcupacao = OcupacaoQuarto7.CodigoOcupacao
            ' Replaces the client code read from the room table with the client of the latest
            ' occupation.
            Me.CodigoCliente = OcupacaoQuarto7.CodigoCliente
            Me.NomeHospede = OcupacaoQuarto7.NomeCliente

            ' The legend shows the guest's name for an occupied room and a state word for any
            ' other room.
            Me.NomeClienteLegenda = Me.NomeHospede
            Me.CorDoFundoApresentacao = Color.DarkOrange
        Else
            'o quarto não está ocupado
            'Vamos preencher: codigo de ocupação, codigo cliente e nome do cliente com um texto generico "--"
            Me.CodigoOcupacao = "0"
            Me.CodigoCliente = "----"
            Me.NomeHospede = "----"
            'vamos definir a cor de fundo do quarto como verde se o quarto estiver livre
            'ou vamos defini-la como azul claro se o quarto estiver reservado 
            If UCase(Me.EstadoPT) = "LIVRE" Then
                Me.NomeClienteLegenda = "Livre"
                Me.CorDoFundoApresentacao = Color.DarkSeaGreen
            Else
                Me.NomeClienteLegenda = "Reservado"
                Me.CorDoFundoApresentacao = Color.SkyBlue
            End If
        End If


        Finally
            ' TheReader stays Nothing if the command fails before ExecuteReader returns, hence the
            ' check. The reader is closed before its connection, and both close even when a read
            ' or the occupation lookup throws.
            If TheReader IsNot Nothing Then TheReader.Close()
            LigacaoA_BaseDados.Close()
        End Try


    End Sub
End Class
