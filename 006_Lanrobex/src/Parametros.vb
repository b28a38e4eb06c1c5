''' <summary>
''' Loads the company's parameters into properties and writes them back. The constructor keeps the
''' connection string, copies registration and address fields from ConstantesDaEmpresaParte2, then
''' reads the first row of tb00ParametrosEmpresa and derives the combined phone string and the XML
''' address. Every other method opens its own connection from the stored string. One updates the 16
''' editable columns with positional parameters, one blanks them, two set the LogotipoExclido flag
''' and one reads that flag back. No update has a WHERE clause, so each applies to all rows of the
''' table and reports success as at least one row affected.
''' </summary>
Public Class Parametros
    Public Property Designacao As String
    Public Property Contribuinte As String
    Public Property NumeroINSS As String
    Public Property Sede As String
    Public Property Tipo As String
    Public Property Tamanho As String
    Public Property Gerente As String
    Public Property Endereco As String
    Public Property Email As String
    Public Property Site As String
    Public Property Telefone11 As String
    Public Property Telefone22 As String
    Public Property Telefones As String
    Public Property Capital_Social As String
    Public Property Provincia As String
    Public Property ActividadeDaEmpresa As String
    Public Property InformacaoBancaria As String
    Public Property EnderecoDoFacebook As String
    Public Property CompanyID As String
    Public Property BusinessName As String
    Public Property CodigoDaMoeda As String
    Public Property City As String
    Public Property Municipio As String
    Public Property POntoDeReferencia As String
    Public Property Bairro As String
    Public Property Country_Code As String
    Public Property Country_Name As String
    Public Property TaxEntity As String
    Public Property Numero_Fax As String
    Public Property NumeroDaPorta As String
    Public Property NomeDaRua As String
    Public Property EnderecoDetalhado As String
    Public Property EnderecoXML
    Public Property CodigoPostal As String
    Public Property Sistema_contabilistico As String
    Public Property EstaBemPreenchido As Boolean

    ''' <summary>
    ''' Set once by the constructor and reused by every method to open a fresh OleDb connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim M50 As New ConstantesDaEmpresaParte2(String_de_conexao_local80)
        Dim Empresa45 As New ConstantesDaEmpresaParte2(String_de_conexao_local80)
        ' Empresa45 is replaced by the object BUSCAR_TODAS_CONSTANTES returns, and the properties
        ' below are copied from that result, not from the freshly constructed instance.
        Empresa45 = M50.BUSCAR_TODAS_CONSTANTES
        CompanyID = Empresa45.Registo_comercial
        BusinessName = Empresa45.Designacao_comercial
        CodigoDaMoeda = Empresa45.Codigo_da_moeda
        City = Empresa45.NomeDaCidade
        Country_Code = Empresa45.CodigoDoPais
        ' The country name is looked up from the same ISO code stored in Country_Code, and later
        ' feeds the XML address.
        Country_Name = Torvalor.Converter.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(Empresa45.CodigoDoPais)
        TaxEntity = Empresa45.IdentificacaoDoEstabelecimento
        Numero_Fax = Empresa45.NumeroFax
        NumeroDaPorta = Empresa45.NumeroDaPorta
        NomeDaRua = Empresa45.NomeDaRua
        EnderecoDetalhado = Empresa45.Endereco_detalhado
        CodigoPostal = Empresa45.CodigoPostal
        Sistema_contabilistico = Empresa45.Sistema_contabilistico
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        ' The connection opens before the Try, so Finally closes it only once Open has succeeded.
        cn.Open()
        Try
        ' The column list is split across two strings, and its order fixes the ordinals 0 to 16
        ' read below. Adding or reordering a column shifts every index that follows it.
        Dim strsql20 As String = "Designacao, Contribuinte, Sede, Tipo, Tamanho, Gerente, "
        Dim strsql21 As String = "Endereco, Email, Site, Telefone1, Telefone2, CapitalSocial, Provincia, Actividade, ComentarioRodapeDaFactura, EnderecoDoFacebook, NumeroINSS"
        Dim Strsql As String = strsql20 & strsql21
        Dim Strsql11 As String = "SELECT " & Strsql & " FROM tb00ParametrosEmpresa"
        cmd.CommandText = Strsql11
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader

        ' Only the first row is read. Each GetString call expects non-null text in its column,
        ' since GetString raises on DBNull.
        Registo.Read()

        Designacao = Registo.GetString(0)
        Contribuinte = Registo.GetString(1)
        Sede = Registo.GetString(2)
        Tipo = Registo.GetString(3)
        Tamanho = Registo.GetString(4)
        Gerente = Registo.GetString(5)
        Endereco = Registo.GetString(6)
        Email = Registo.GetString(7)
        Site = Registo.GetString(8)
        Telefone11 = Registo.GetString(9)
        Telefone22 = Registo.GetString(10)
        Capital_Social = Registo.GetString(11)
        Provincia = Registo.GetString(12)
        ActividadeDaEmpresa = Registo.GetString(13)
        ' Column 14 goes into a local rather than a property, and the next two reads still use
        ' ordinals 15 and 16.
        Dim ComentarioRodapeDaFactura = Registo.GetString(14)
        EnderecoDoFacebook = Registo.GetString(15)
        NumeroINSS = Registo.GetString(16)

        ' These three have no source column, so they are set to empty strings and the address
        ' builder receives empty values rather than Nothing.
        Municipio = ""
        Bairro = ""
        POntoDeReferencia = ""

        ' The first phone alone is the default, kept whenever either of the two main phones is 8
        ' characters or shorter.
        Telefones = Telefone11


        ' The third company phone is added as "/" plus the number only when it is longer than 8
        ' characters, and only if the two-phone join below happens.
        Dim EXTENCAO21 As String = ""
        If Empresa45.TelefoneDaEmpresa3.Length > 8 Then
            EXTENCAO21 = "/" & Empresa45.TelefoneDaEmpresa3
        End If

        ' For example, "923456789" and "912345678" (9 characters each) with a third phone "222333"
        ' give "923456789/912345678". With a third phone "222333444", the result is
        ' "923456789/912345678/222333444".
        If Telefone11.Length > 8 And Telefone22.Length > 8 Then

            Telefones = Telefone11 & "/" & Telefone22 & EXTENCAO21
        End If

        ' Built from the street fields copied from the company constants, the Provincia just read
        ' and the three empty fields, so it must run after both sources are loaded.
        EnderecoXML = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(NumeroDaPorta _
                                                                , NomeDaRua _
                                                                , City _
                                                                , CodigoPostal _
                                                                , Municipio _
                                                                , Provincia _
                                                                , Country_Name _
                                                                , Bairro _
                                                                , POntoDeReferencia)

        Finally
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the 16 editable columns. The result is True when at least one row was changed, so an
    ''' empty table yields False.
    ''' </summary>
    Public Function ACTUALIZAR_VARIAVEL_DO_SISTEMA(ByVal Designacao50 As String, ByVal Contribuinte50 As String, ByVal Sede50 As String, ByVal Tipo50 As String, ByVal Tamanho50 As String, ByVal Gerente50 As String, ByVal Endereco50 As String, ByVal Email50 As String, ByVal Site50 As String, ByVal Telefone1_50 As String, ByVal Telefone2_50 As String, ByVal CapitalSocial50 As String, ByVal Provincia50 As String, ByVal Actividade50 As String, ByVal FB50 As String, ByVal Numero_INSS50 As String) As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Strp1 As String = "Designacao = ?, Contribuinte = ?,"
        Dim Strp2 As String = "Sede = ?, Tipo = ?, "
        Dim Strp3 As String = "Tamanho = ?, Gerente = ?, "
        Dim Strp4 As String = "Endereco = ?, Email = ?, "
        Dim Strp5 As String = "Site = ?, Telefone1 = ?, "
        Dim Strp6 As String = "Telefone2 = ?, CapitalSocial = ?, "
        Dim Strp7 As String = "Provincia = ?, Actividade = ?, EnderecoDoFacebook = ?, NumeroINSS = ?"
        Dim StrpTotal As String = Strp1 & Strp2 & Strp3 & Strp4 & Strp5 & Strp6 & Strp7
        ' With no WHERE clause, every row of tb00ParametrosEmpresa receives the same values.
        Dim Strsql As String = "UPDATE tb00ParametrosEmpresa SET " & StrpTotal & ""
        cmd.CommandText = Strsql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        ' OleDb binds each ? by position, so this array must list the arguments in the same order
        ' as the SET clauses above.
        For Each Valor As String In {Designacao50, Contribuinte50, Sede50, Tipo50, Tamanho50, Gerente50, Endereco50, Email50, Site50, Telefone1_50, Telefone2_50, CapitalSocial50, Provincia50, Actividade50, FB50, Numero_INSS50}
            ' A Nothing argument is stored as an empty string, which keeps each column's text
            ' non-null for the constructor's GetString reads.
            cmd.Parameters.AddWithValue("?", If(Valor, ""))
        Next

        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader

        ' RecordsAffected is taken from the reader returned for the UPDATE, and a value below 1
        ' means no row was changed.
        Dim n = Registo.RecordsAffected

        cn.Close()

        If n < 1 Then
            Return False
        Else

            Return True
        End If


    End Function

    ''' <summary>
    ''' Blanks the same 16 columns the update writes and leaves LogotipoExclido untouched. The value
    ''' is inlined as a quoted literal, so each column receives ''.
    ''' </summary>
    Public Function ZERRAR_VARIAVEIS() As Boolean
        Dim VariavelInexistente As String = ""
        Dim cn As New OleDb.OleDbConnection

        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Strp1 As String = "Designacao = '" & VariavelInexistente & "', Contribuinte = '" & VariavelInexistente & "',"
        Dim Strp2 As String = "Sede = '" & VariavelInexistente & "', Tipo = '" & VariavelInexistente & "', "
        Dim Strp3 As String = "Tamanho = '" & VariavelInexistente & "', Gerente = '" & VariavelInexistente & "', "
        Dim Strp4 As String = "Endereco = '" & VariavelInexistente & "', Email = '" & VariavelInexistente & "', "
        Dim Strp5 As String = "Site = '" & VariavelInexistente & "', Telefone1 = '" & VariavelInexistente & "', "
        Dim Strp6 As String = "Telefone2 = '" & VariavelInexistente & "', CapitalSocial = '" & VariavelInexistente & "', "
        Dim Strp7 As String = "Provincia = '" & VariavelInexistente & "', Actividade = '" & VariavelInexistente & "', EnderecoDoFacebook = '" & VariavelInexistente & "', NumeroINSS = '" & VariavelInexistente & "'"
        Dim StrpTotal As String = Strp1 & Strp2 & Strp3 & Strp4 & Strp5 & Strp6 & Strp7
        Dim Strsql As String = "UPDATE tb00ParametrosEmpresa SET " & StrpTotal & ""
        cmd.CommandText = Strsql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn

        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader

        Dim n = Registo.RecordsAffected

        cn.Close()

        If n < 1 Then
            Return False
        Else

            Return True
        End If


    End Function


    ''' <summary>
    ''' Sets the logo-exclusion flag on all rows. When a row changed, it shows an information box
    ''' and returns True; otherwise it shows an error box and returns False.
    ''' </summary>
    Public Function ACTIVAR_A_SUBSTITUIÇÃO_DA_FOTO111() As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Strsql As String = "UPDATE tb00ParametrosEmpresa SET LogotipoExclido = True"
        cmd.CommandText = Strsql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn

        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader

        Dim n = Registo.RecordsAffected

        cn.Close()

        If n >= 1 Then

            Dim Mensagem5, Mensagem7, Mensagem9 As String
            Mensagem5 = "" & "O LOGOTIPO FOI ALTERADO COM SUCESSO" & ""
            Mensagem7 = "" & "Alguns documentos podem não conseguir encontrá-lo!" & ""
            Mensagem9 = "" & "Aconselhamos a reiniciar a aplicação!" & ""

            ' Chr(13) & Chr(10) is a CR LF line break, and the doubled pair leaves a blank line
            ' before the restart advice.
            Dim Mensagem As String = Mensagem5 & Chr(13) & Chr(10) & Mensagem7 & Chr(13) & Chr(10) & Chr(13) & Chr(10) & Mensagem9
            MessageBox.Show(Mensagem, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Else

            Dim Mensagem5 = "" & "Não foi possível activar a substituiçã do logotipo!" & ""
            Dim Mensagem7 = "" & "" & ""
            Dim Mensagem As String = Mensagem5 & Chr(13) & Chr(10) & Mensagem7 & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            MessageBox.Show(Mensagem, "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End If


    End Function

    ''' <summary>
    ''' Clears the same flag without any message box, so the caller acts only on the returned
    ''' Boolean.
    ''' </summary>
    Public Function Desactivar_Exclusao_da_foto_da_empresa111() As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Strsql As String = "UPDATE tb00ParametrosEmpresa SET LogotipoExclido = False"
        cmd.CommandText = Strsql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn

        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader

        Dim n = Registo.RecordsAffected

        cn.Close()

        If n >= 1 Then

            Return True
        Else

            Return False

        End If


    End Function
    ''' <summary>
    ''' Reads the flag that the two methods above set, taking it from the first row only. GetBoolean
    ''' expects a non-null boolean value in that column.
    ''' </summary>
    Public Function A_FOTO_DO_LOGOTIPO_deve_ser_excluida111() As Boolean

        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        cn.ConnectionString = String_de_conexao_local80
        cn.Open()
        Dim Strsql As String = "SELECT LogotipoExclido FROM tb00ParametrosEmpresa"
        cmd.CommandText = Strsql
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn

        Dim Registo As OleDb.OleDbDataReader = cmd.ExecuteReader
        Registo.Read()

        Dim LogotipoExclido = Registo.GetBoolean(0)
        cn.Close()

        Return LogotipoExclido


    End Function


End Class
