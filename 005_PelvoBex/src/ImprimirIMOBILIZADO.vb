' Builds a printable list of fixed-asset records from the tb06Imobilizados table for a report.
' ImprimirIMOBILIZADO is both the row type and the builder. LISTAR_PRODUTOS opens an OleDb
' connection and runs one SELECT, filtered on the Excluido flag and ordered by Designacao, then
' turns each row it reads into a new ImprimirIMOBILIZADO. Every row also gets the same company
' header, report title, user names, signature date, footer and logo path, so a report bound to the
' list can take these from any row. During the call, the calling instance's NumeroOrdem serves as
' the running counter, and the reader and connection are closed in a Finally block.
Imports Torvalor

''' <summary>
''' A plain property bag with no validation in any accessor, so whatever is assigned, including
''' Nothing, is returned unchanged.
''' </summary>
Public Class ImprimirIMOBILIZADO

    ''' <summary>
    ''' Holds the row's sequence number as text. LISTAR_PRODUTOS also uses this property on the
    ''' calling instance as a numeric counter, which relies on VB's implicit conversion between
    ''' String and numbers.
    ''' </summary>
    Dim _NumeroOrdem As String
    Public Property NumeroOrdem() As String
        Get
            Return Me._NumeroOrdem
        End Get
        Set(ByVal Value As String)
            Me._NumeroOrdem = Value
        End Set
    End Property


    Dim _CodigoImobilizado As String
    Public Property CodigoImobilizado() As String
        Get
            Return Me._CodigoImobilizado
        End Get
        Set(ByVal Value As String)
            Me._CodigoImobilizado = Value
        End Set
    End Property


    Dim _CodigoImobilizadoManual As String
    Public Property CodigoImobilizadoManual() As String
        Get
            Return Me._CodigoImobilizadoManual
        End Get
        Set(ByVal Value As String)
            Me._CodigoImobilizadoManual = Value
        End Set
    End Property


    Dim _NomeImobilizado As String
    Public Property NomeImobilizado() As String
        Get
            Return Me._NomeImobilizado
        End Get
        Set(ByVal Value As String)
            Me._NomeImobilizado = Value
        End Set
    End Property


    ''' <summary>
    ''' True when the report prints in colour. LISTAR_PRODUTOS copies its OMundoEhColorido50
    ''' argument here for every row.
    ''' </summary>
    Dim _MundoEhColorido As Boolean
    Public Property MundoEhColorido() As Boolean
        Get
            Return Me._MundoEhColorido
        End Get
        Set(ByVal Value As Boolean)
            Me._MundoEhColorido = Value
        End Set
    End Property

    Dim _CorDoImobilizado As String
    Public Property CorDoImobilizado() As String
        Get
            Return Me._CorDoImobilizado
        End Get
        Set(ByVal Value As String)
            Me._CorDoImobilizado = Value
        End Set
    End Property

    ''' <summary>
    ''' Colour name for the condition text. LISTAR_PRODUTOS sets it to "Red", "green" or "Black".
    ''' </summary>
    Dim _CorDoEstado As String
    Public Property CorDoEstado() As String
        Get
            Return Me._CorDoEstado
        End Get
        Set(ByVal Value As String)
            Me._CorDoEstado = Value
        End Set
    End Property

    Dim _EstadoImobobilizado As String
    Public Property EstadoImobobilizado() As String
        Get
            Return Me._EstadoImobobilizado
        End Get
        Set(ByVal Value As String)
            Me._EstadoImobobilizado = Value
        End Set
    End Property

    Dim _DataCompra As Date
    Public Property DataCompra() As Date
        Get
            Return Me._DataCompra
        End Get
        Set(ByVal Value As Date)
            Me._DataCompra = Value
        End Set
    End Property

    Dim _DataCompraTexto As String
    Public Property DataCompraTexto() As String
        Get
            Return Me._DataCompraTexto
        End Get
        Set(ByVal Value As String)
            Me._DataCompraTexto = Value
        End Set
    End Property

    Dim _EstoqueActual As Integer
    Public Property EstoqueActual() As Integer
        Get
            Return Me._EstoqueActual
        End Get
        Set(ByVal Value As Integer)
            Me._EstoqueActual = Value
        End Set
    End Property

    ''' <summary>
    ''' Stock count followed by " UN", so a stock of 5 becomes "5 UN".
    ''' </summary>
    Dim _EstoqueActualTexto As String
    Public Property EstoqueActualTexto() As String
        Get
            Return Me._EstoqueActualTexto
        End Get
        Set(ByVal Value As String)
            Me._EstoqueActualTexto = Value
        End Set
    End Property

    Dim _PrecoCompra As Double
    Public Property PrecoCompra() As Double
        Get
            Return Me._PrecoCompra
        End Get
        Set(ByVal Value As Double)
            Me._PrecoCompra = Value
        End Set
    End Property

    Dim _PrecoCompraTexto As String
    Public Property PrecoCompraTexto() As String
        Get
            Return Me._PrecoCompraTexto
        End Get
        Set(ByVal Value As String)
            Me._PrecoCompraTexto = Value
        End Set
    End Property

    Dim _ValorResidual As Double
    Public Property ValorResidual() As Double
        Get
            Return Me._ValorResidual
        End Get
        Set(ByVal Value As Double)
            Me._ValorResidual = Value
        End Set
    End Property

    Dim _ValorResidualTexto As String
    Public Property ValorResidualTexto() As String
        Get
            Return Me._ValorResidualTexto
        End Get
        Set(ByVal Value As String)
            Me._ValorResidualTexto = Value
        End Set
    End Property


    Dim _NifdaEmpresa As String
    Public Property NifdaEmpresa() As String
        Get
            Return Me._NifdaEmpresa
        End Get
        Set(ByVal Value As String)
            Me._NifdaEmpresa = Value
        End Set
    End Property


    Dim _EnderecoEmpresa As String
    Public Property EnderecoEmpresa() As String
        Get
            Return Me._EnderecoEmpresa
        End Get
        Set(ByVal Value As String)
            Me._EnderecoEmpresa = Value
        End Set
    End Property


    Dim _TelefoneEmpresa As String
    Public Property TelefoneEmpresa() As String
        Get
            Return Me._TelefoneEmpresa
        End Get
        Set(ByVal Value As String)
            Me._TelefoneEmpresa = Value
        End Set
    End Property

    Dim _EmailEmpresa As String
    Public Property EmailEmpresa() As String
        Get
            Return Me._EmailEmpresa
        End Get
        Set(ByVal Value As String)
            Me._EmailEmpresa = Value
        End Set
    End Property

    ''' <summary>
    ''' Four lines (NIF, address, email, telephone) joined by carriage return plus line feed. The
    ''' last line has no trailing break.
    ''' </summary>
    Dim _CabecalhoDoRelatorio As String
    Public Property CabecalhoDoRelatorio() As String
        Get
            Return Me._CabecalhoDoRelatorio
        End Get
        Set(ByVal Value As String)
            Me._CabecalhoDoRelatorio = Value
        End Set
    End Property

    Dim _NomeDoSenhorUtilizador As String
    Public Property NomeDoSenhorUtilizador() As String
        Get
            Return Me._NomeDoSenhorUtilizador
        End Get
        Set(ByVal Value As String)
            Me._NomeDoSenhorUtilizador = Value
        End Set
    End Property

    Dim _NomeDoGerente As String
    Public Property NomeDoGerente() As String
        Get
            Return Me._NomeDoGerente
        End Get
        Set(ByVal Value As String)
            Me._NomeDoGerente = Value
        End Set
    End Property

    Dim _NomeDeUsuario As String
    Public Property NomeDeUsuario() As String
        Get
            Return Me._NomeDeUsuario
        End Get
        Set(ByVal Value As String)
            Me._NomeDeUsuario = Value
        End Set
    End Property

    Dim _NomeEmpresa As String
    Public Property NomeEmpresa() As String
        Get
            Return Me._NomeEmpresa
        End Get
        Set(ByVal Value As String)
            Me._NomeEmpresa = Value
        End Set
    End Property


    Dim _NomeDoUtilizador As String
    Public Property NomeDoUtilizador() As String
        Get
            Return Me._NomeDoUtilizador
        End Get
        Set(ByVal Value As String)
            Me._NomeDoUtilizador = Value
        End Set
    End Property

    Dim _TituloDoRelatorio As String
    Public Property TituloDoRelatorio() As String
        Get
            Return Me._TituloDoRelatorio
        End Get
        Set(ByVal Value As String)
            Me._TituloDoRelatorio = Value
        End Set
    End Property

    Dim _AssinaturaDoResponsavel As String
    Public Property AssinaturaDoResponsavel() As String
        Get
            Return Me._AssinaturaDoResponsavel
        End Get
        Set(ByVal Value As String)
            Me._AssinaturaDoResponsavel = Value
        End Set
    End Property

    Dim _DataAssinatura As String
    Public Property DataAssinatura() As String
        Get
            Return Me._DataAssinatura
        End Get
        Set(ByVal Value As String)
            Me._DataAssinatura = Value
        End Set
    End Property

    ''' <summary>
    ''' A file path, not image data: the company photo folder, a "/" separator and "Logo.png".
    ''' </summary>
    Dim _FotoDados As String
    Public Property FotoDados() As String
        Get
            Return Me._FotoDados
        End Get
        Set(ByVal Value As String)
            Me._FotoDados = Value
        End Set
    End Property

    Dim _RodapePublicidadeJALNEVAN As String
    Public Property RodapePublicidadeJALNEVAN() As String
        Get
            Return Me._RodapePublicidadeJALNEVAN
        End Get
        Set(ByVal Value As String)
            Me._RodapePublicidadeJALNEVAN = Value
        End Set
    End Property

    Dim _CodigoCategoriaImobilizado As String
    Public Property CodigoCategoriaImobilizado() As String
        Get
            Return Me._CodigoCategoriaImobilizado
        End Get
        Set(ByVal Value As String)
            Me._CodigoCategoriaImobilizado = Value
        End Set
    End Property

    Dim _CodigoTipoImobilizado As String
    Public Property CodigoTipoImobilizado() As String
        Get
            Return Me._CodigoTipoImobilizado
        End Get
        Set(ByVal Value As String)
            Me._CodigoTipoImobilizado = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns one ImprimirIMOBILIZADO per matching row, in query order. If nothing matches, the
    ''' list is empty. The result depends on OMundoEhColorido50 and SoQueroExcluidosPT50, together
    ''' with shared state read through NAVEGANDO, EU2, Soldevan and VARIAVEIS_DE_CONEXAO.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(Ordenar_por50 As String, Ordem50 As String, Modelo_para_o_pogramador50 As String, OMundoEhColorido50 As Boolean, SoQueroExcluidosPT50 As String) As List(Of ImprimirIMOBILIZADO)

        Dim AMOEDA_que_usamos As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim Ordenar_por, Ordem As String
        ' The sort is fixed on Designacao with no direction keyword, so the database sorts
        ' ascending.
        Ordenar_por = "Designacao"
        Ordem = ""

        Dim TituloDoRelatorio As String
        TituloDoRelatorio = "LISTAGEM DE BENS"

        Dim Criterio_de_pesquisa As String
        Criterio_de_pesquisa = " WHERE Excluido = False"
        ' UCase makes the match case-insensitive: "sim" or "Sim" selects the excluded records and
        ' switches the title. Any other value keeps the default filter and title.
        If UCase(SoQueroExcluidosPT50) = "SIM" Then
            Criterio_de_pesquisa = " WHERE Excluido = True"
            TituloDoRelatorio = "LISTAGEM DE PRODUTOS (INACTIVOS)"
        End If

        Dim Oder_by As String
        Oder_by = " ORDER BY " & Ordenar_por & " " & Ordem

        Dim CAIXA As New OleDb.OleDbConnection
        Dim CAIXA_SELECT As New OleDb.OleDbCommand
        CAIXA.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Open runs before the Try. If it throws, no Finally runs and the exception goes straight
        ' to the caller.
        CAIXA.Open()
        Dim HISTORIAL As OleDb.OleDbDataReader = Nothing
        Try

        Dim CampoTipoImobilizado, CampoCategoriaImobilizado, CampoCodigoImobilizado, CampoDesignacao As String
        Dim CampoPreco, CampoDataCompra As String
        Dim CampoEstadoTecnico, CampoEstoqueActual As String

        ' The order of these fragments fixes the column ordinals read in the loop: 0 type, 1
        ' category, 2 code, 3 designation, 4 price, 5 purchase date, 6 condition, 7 stock.
        ' Reordering them without changing the Item indexes puts values into the wrong properties.
        ' Every fragment but the last ends with a comma, which keeps the column list valid.
        CampoTipoImobilizado = "I.CodigoTipoImobilizado, "
        CampoCategoriaImobilizado = "I.CodigoCategoriaImobilizado, "
        CampoCodigoImobilizado = "I.CodigoImobilizado,"
        CampoDesignacao = "I.Designacao, "
        CampoPreco = "I.Preco, "
        CampoDataCompra = "I.DataCompra,"
        CampoEstadoTecnico = "I.EstadoTecnico, "
        CampoEstoqueActual = "I.EstoqueActual"
        Dim Campos_Buscar, Campos_origem As String
        Dim REFERENCIAS_da_origem As String
        REFERENCIAS_da_origem = ""

        Campos_Buscar = CampoTipoImobilizado & CampoCategoriaImobilizado & CampoCodigoImobilizado & CampoDesignacao &
            CampoPreco & CampoDataCompra & CampoEstadoTecnico & CampoEstoqueActual & REFERENCIAS_da_origem
        Dim STRING_SQL, AxCriterio_de_pesquisa As String
        AxCriterio_de_pesquisa = Criterio_de_pesquisa & Oder_by
        Campos_origem = " FROM tb06Imobilizados" & " as I"
        ' With the default filter the text reads "SELECT I.CodigoTipoImobilizado,
        ' I.CodigoCategoriaImobilizado, I.CodigoImobilizado,I.Designacao, ... I.EstoqueActual FROM
        ' tb06Imobilizados as I WHERE Excluido = False ORDER BY Designacao ".
        STRING_SQL = "SELECT " & Campos_Buscar & Campos_origem & AxCriterio_de_pesquisa & ""
        CAIXA_SELECT.CommandText = STRING_SQL
        CAIXA_SELECT.CommandType = CommandType.Text
        CAIXA_SELECT.Connection = CAIXA
        HISTORIAL = CAIXA_SELECT.ExecuteReader
        Dim CUSTO_DE_Todos_os_bens As Double
        CUSTO_DE_Todos_os_bens = 0
        Dim Lista As New List(Of ImprimirIMOBILIZADO)
        Dim NumeroDeFacturas As Integer
        NumeroDeFacturas = 0
        ' The counter lives in this instance's NumeroOrdem, not in a local, and is restarted here,
        ' so a second call on the same instance numbers from one again.
        NumeroOrdem = 0

        ' Read returns False once the rows run out. The counter grows by one per row read, so the
        ' third row gets 3.
        While HISTORIAL.Read

            NumeroOrdem = NumeroOrdem + 1
            Dim Imprimir As New ImprimirIMOBILIZADO

            ' Me.NumeroOrdem is the instance counter and is passed with length 3. The new row's
            ' own NumeroOrdem receives the converted text.
            Imprimir.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Me.NumeroOrdem, 3)

            ' Item returns Object, which is converted implicitly to each property's type. A NULL
            ' column comes back as DBNull, which cannot convert to String, Double, Date or
            ' Integer, so the conversion throws and the call ends through the Finally.
            Imprimir.CodigoTipoImobilizado = HISTORIAL.Item(0)
            Imprimir.CodigoCategoriaImobilizado = HISTORIAL.Item(1)
            Imprimir.CodigoImobilizado = HISTORIAL.Item(2)
            Imprimir.NomeImobilizado = HISTORIAL.Item(3)
            Imprimir.PrecoCompra = HISTORIAL.Item(4)
            Imprimir.DataCompra = HISTORIAL.Item(5)
            Imprimir.EstadoImobobilizado = HISTORIAL.Item(6)
            Imprimir.EstoqueActual = HISTORIAL.Item(7)
            Imprimir.EstoqueActualTexto = Imprimir.EstoqueActual & " UN"

            ' The comparison ignores case, so "Avariado" gives "Red" and any other condition, such
            ' as "Bom", gives "green".
            If UCase(Imprimir.EstadoImobobilizado) = "AVARIADO" Then
                Imprimir.CorDoEstado = "Red"
            Else
                Imprimir.CorDoEstado = "green"
            End If

            ' Monochrome output overrides both colours, so with OMundoEhColorido50 False every row
            ' ends up "Black".
            If OMundoEhColorido50 = False Then
                Imprimir.CorDoEstado = "Black"
            End If


            Imprimir.MundoEhColorido = OMundoEhColorido50

            ' Company data is read again for each row, so every element carries the same header
            ' values.
            Imprimir.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Imprimir.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Imprimir.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            Imprimir.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            Dim LinhaNIF, LinhaEndereco, LinhaEmail, LinhaTelefone As String
            ' For example, NIF "123", address "A", email "B" and telephone "C" give "NIF: 123",
            ' "ENDEREÇO: A", "EMAIL: B" and "TELEFONE: C" on four separate lines.
            LinhaNIF = "NIF: " & Imprimir.NifdaEmpresa & Chr(13) & Chr(10)
            LinhaEndereco = "ENDEREÇO: " & Imprimir.EnderecoEmpresa & Chr(13) & Chr(10)
            LinhaEmail = "EMAIL: " & Imprimir.EmailEmpresa & Chr(13) & Chr(10)
            LinhaTelefone = "TELEFONE: " & Imprimir.TelefoneEmpresa

            Imprimir.CabecalhoDoRelatorio = LinhaNIF & LinhaEndereco & LinhaEmail & LinhaTelefone
            Imprimir.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Imprimir.NomeDeUsuario = EU2.USER_NAME
            ' The signature placeholder is fixed to "---", and NomeDoUtilizador copies that
            ' placeholder rather than a user name.
            Imprimir.AssinaturaDoResponsavel = "---"
            Imprimir.NomeDoUtilizador = Imprimir.AssinaturaDoResponsavel
            Imprimir.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Imprimir.TituloDoRelatorio = TituloDoRelatorio
            Dim Diase, Mes As String
            ' The day is converted to a string of length 2, and the month name comes from Soldevan
            ' by month number.
            Diase = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The result is the upper-cased province, then ", AOS ", the two-character day text, "
            ' DE ", the month name from Soldevan, " DE " and the four-digit year. A province
            ' "norte" in year 2000 therefore starts "NORTE, AOS " and ends " DE 2000".
            Imprimir.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & Diase & " DE " & Mes & " DE " & Now.Year
            Imprimir.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The separator is always "/", whatever form the folder path takes.
            Imprimir.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            Lista.Add(Imprimir)
        End While

        ' Return sits inside the Try, so the Finally closes the reader and connection before the
        ' list reaches the caller.
        Return Lista
        Finally
            ' The reader and the connection are closed whether the loop ends normally or not.
            If HISTORIAL IsNot Nothing Then HISTORIAL.Close()
            ' The reader is closed before the connection. If ExecuteReader failed, HISTORIAL is
            ' still Nothing and only the connection is closed.
            CAIXA.Close()
        End Try

    End Function


End Class
