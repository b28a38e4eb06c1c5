' Reads and writes project rows in the tb14ProJectosDeCC table through OLE DB, and maps one
' project row joined to its category onto the properties of a Projecto instance. Every method
' opens its own connection from the string given to the constructor, so an instance keeps no
' connection open between calls. Most values are bound as positional "?" parameters through
' ADICIONAR_PARAMETRO, but some dates, totals and fixed values are written straight into the SQL
' text. Creating a project first opens a sale through VendaServicoMecanico013PROF, then inserts
' the project carrying that sale's code, then passes the new project code back to the sale object.
' List methods read only codes and then load each full project with BUSCAR_UM_SERVICO_POR_CODIGO.
Imports System.Data.OleDb
Imports Torvalor
Public Class Projecto
    Property Numero As Integer
    Property Codigo_Categoria As String
    Property Codigo_Projecto As String
    Property Designacao As String
    ''' <summary>
    ''' BUSCAR_UM_SERVICO_POR_CODIGO fills this from the category table's Designacao (column 20).
    ''' The similarly named NomeCategoria below is not set anywhere in this class.
    ''' </summary>
    Property Nome_Categoria As String
    Property Comentario As String
    ''' <summary>
    ''' Loaded from PrecoDoProjecto. ACTUALIZAR_CUSTO_POR_CODIGO_VENDA_PRO_FORMA1 can overwrite that
    ''' column with a sale total.
    ''' </summary>
    Property Preco As Double
    Property PrecoDeCompra As Double
    Property DataRegisto As Date
    Property DataEntrada As Date
    Property DataPrevista As Date
    Property DataEntrega As Date
    ''' <summary>
    ''' Comes from the Excluido column. EXCLUIR sets it to True and LISTAR_TODOS_SERVICOS skips
    ''' flagged rows, but a lookup by code still returns them.
    ''' </summary>
    Property FoiExcluido As Boolean
    Property TaxaDeExecussao As Double
#Region "GEOGRAFIA"
    Property CodigoProvincia As String
    Property NomeProvincia As String
    Property CodigoMunicipio As String
    Property EnderecoDetalhado As String
    ''' <summary>
    ''' Holds EstadoDoProjecto, which is read at reader index 6.
    ''' </summary>
    Property Estado As String
    Property NomeMunicipio As String
#End Region

    Property CodigoFuncionario As String
    ''' <summary>
    ''' CodigoVendaProf maps to CodigoVendaServicoProF, which is filled at insert time.
    ''' CodigoVendaReal maps to CodigoVendaServicoReal, which
    ''' ACTUALIZAR_DADOS_DA_VENDA_NESTE_PROJECTO1 sets later.
    ''' </summary>
    Property CodigoVendaProf As String
    Property CodigoVendaReal As String
    Property CodigoCliente As String
    ''' <summary>
    ''' Loaded from the TipoDeEmissao column.
    ''' </summary>
    Property CodigoTipoDocumento As String
    Property NomeCliente As String
    Property NomeCategoria As String
    Property NomeFuncionario As String

    ''' <summary>
    ''' Every method opens its connection from this value. Every helper object that a method creates
    ''' (projects, clients, sales) is built with the same value, so they all use one database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is the only state that methods rely on. Property values are filled
    ''' only on instances returned by BUSCAR_UM_SERVICO_POR_CODIGO.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' OLE DB binds parameters by position, not by name, so every "?" is named "?" and the call
    ''' order must match the placeholder order in the SQL. A Nothing value is sent as an empty
    ''' string, and every value is bound as a String.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO(ByVal Comando As OleDbCommand, ByVal Valor As String)
        Comando.Parameters.AddWithValue("?", If(Valor, ""))
    End Sub

    ''' <summary>
    ''' Returns a new Projecto filled from one project row joined to its category row. Fields are
    ''' read by index, so the SELECT list below and the assignments must stay in the same order.
    ''' </summary>
    Function BUSCAR_UM_SERVICO_POR_CODIGO(ByVal Codigo_do_Servico50 As String) As Projecto
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()
        Dim S1, S2, S3, S4, S5, S6 As String
        ' S1 to S4 build 21 columns, indexed 0 to 20. Appending a column anywhere but at the end
        ' shifts every index after it.
        S1 = "S.CodigoCategoriaProjecto, S.CodigoProjecto, S.Designacao, S.CodigoProvincia,"
        S2 = "S.CodigoMunicipio, S.EnderecoDetalhado, S.EstadoDoProjecto, S.DataRegisto,"
        S3 = "S.DataHoraEntrada, S.DataHoraPrevista, S.DataHoraEntrega, S.CodigoFuncionario,"
        S4 = "S.CodigoCliente, S.PrecoDoProjecto, S.Excluido, S.Comentario, S.CodigoVendaServicoProF, S.CodigoVendaServicoReal, S.TaxaDeExecussao, S.TipoDeEmissao, C.Designacao"
        S5 = S1 & S2 & S3 & S4
        ' The join is written as a WHERE condition over two tables. A project whose category code
        ' has no match in tb14CategoriaProjecto returns no row.
        Dim Filtro As String = "S.CodigoCategoriaProjecto = C.CodigoCategoriaProjecto and S.CodigoProjecto = ?"
        S6 = "SELECT " & S5 & " FROM tb14ProJectosDeCC AS S, tb14CategoriaProjecto AS C where " & Filtro & ""
        Meu_Comando.CommandText = S6
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_do_Servico50)
        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        ' The result of Read is not checked. If no row matches the code, the first field access
        ' below throws instead of returning Nothing.
        Meu_Leitor.Read()
        ' The returned instance gets the same connection string, so its own methods can be called
        ' directly.
        Dim Servico As New Projecto(String_de_conexao_local80)
        ' Each field is converted implicitly from the reader's Object to the property type, for
        ' example Excluido to Boolean and PrecoDoProjecto to Double.
        Servico.Codigo_Categoria = Meu_Leitor(0)
        Servico.Codigo_Projecto = Meu_Leitor(1)
        Servico.Designacao = Meu_Leitor(2)
        Servico.CodigoProvincia = Meu_Leitor(3)
        Servico.CodigoMunicipio = Meu_Leitor(4)
        Servico.EnderecoDetalhado = Meu_Leitor(5)
        Servico.Estado = Meu_Leitor(6)
        Servico.DataRegisto = Meu_Leitor(7)
        Servico.DataEntrada = Meu_Leitor(8)
        Servico.DataPrevista = Meu_Leitor(9)
        Servico.DataEntrega = Meu_Leitor(10)
        Servico.CodigoFuncionario = Meu_Leitor(11)
        Servico.CodigoCliente = Meu_Leitor(12)
        Servico.Preco = Meu_Leitor(13)
        Servico.FoiExcluido = Meu_Leitor(14)
        Servico.Comentario = Meu_Leitor(15)
        Servico.CodigoVendaProf = Meu_Leitor(16)
        Servico.CodigoVendaReal = Meu_Leitor(17)
        Servico.TaxaDeExecussao = Meu_Leitor(18)
        Servico.CodigoTipoDocumento = Meu_Leitor(19)
        Servico.Nome_Categoria = Meu_Leitor(20)
        Minha_Conexao.Close()
        Return Servico
        End Using
    End Function
    ''' <summary>
    ''' Creates a sale for the client, inserts a new project row linked to it, and returns the
    ''' generated project code. The order is fixed: the sale code must exist before the INSERT, and
    ''' the project code must exist before the sale is updated with it.
    ''' </summary>
    Function ADICIONAR_SERVICO1(ByVal IdCaixa50 As String, ByVal Designacao50 As String, ByVal IdCatProj50 As String, ByVal IdFunc50 As String, ByVal idCli50 As String, ByVal DataEntrada50 As Date, ByVal DataPrevista50 As Date, ByVal IdProvincia50 As String, ByVal IdMunicipio50 As String, ByVal EnderecoDetalhado50 As String, ByVal Preco50 As String, ByVal Estado50 As String, ByVal IdCateServ50 As String, ByVal Cae50 As String, ByVal CaeNata50 As String, ByVal IdTipoDoc50 As String, ByVal NossoEndereco50 As String, ByVal PrefixoDaFactura50 As String, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal NomeDoUtilizador50 As String, ByVal CodigoModulo50 As String, ByVal VendaServicoProFormaMae50 As String, ByVal VendaServicoProFormaMaeAGT50 As String, ByVal CodigoProjecto50 As String) As String
        Dim VendaServico As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Dim S1, S2 As String
        Dim Clientes As New Cliente(String_de_conexao_local80, "Cliente")
        Dim ClienteEscolhido As New Cliente(String_de_conexao_local80, "Cliente")
        ' The client record supplies the code, name, taxpayer number, phone and billing address
        ' passed to the sale.
        ClienteEscolhido = Clientes.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", idCli50)
        Dim CodigoCategoria50, EnderecoFacturacao50, Endereco50, Ano50, Nome50, TipoDesconto50, Desconto50, Pais50, TipoDoc50, Telefone50, Obs50, Obs51, Obs52, ValeWon50, CodigoProjecto As String
        Dim DataDaVenda50 As Date
        Dim SerieJaBuscada50 As Boolean
        Dim CodigoVenda50 As String
        ' The sale code starts as IdCaixa50 and is replaced by the value the sale call returns.
        CodigoVenda50 = IdCaixa50
        DataDaVenda50 = Now.Date
        Username50 = Username50
        UsuarioMesmo50 = UsuarioMesmo50
        CodigoCategoria50 = IdCateServ50
        ' SerieJaBuscada50 is set True here and False further down, so False is the value the sale
        ' call receives.
        SerieJaBuscada50 = True
        Obs50 = "Sem comentário"
        Obs51 = "Sem comentário"
        Obs52 = "Sem comentário"
        ValeWon50 = "0"
        PrefixoDaFactura50 = PrefixoDaFactura50
        ' The Integer year is stored as a String. Right(Ano50, 2) later keeps only its last two
        ' digits.
        Ano50 = Now.Year
        TipoDoc50 = IdTipoDoc50
        Nome50 = NomeDoUtilizador50
        TipoDesconto50 = "P"
        Endereco50 = NossoEndereco50
        EnderecoFacturacao50 = ClienteEscolhido.EnderecoDeFacturacaoXML
        ' The country argument of the sale receives the same value as our address.
        Pais50 = NossoEndereco50
        SerieJaBuscada50 = False
        Telefone50 = ClienteEscolhido.Telefone1
        ' Passes CodigoProjecto50, the caller's argument, not the code generated further down. The
        ' returned string becomes the sale code used from here on.
        S2 = VendaServico.ADICIONAR_VENDA_INICIALIZADA(CodigoVenda50, ClienteEscolhido.Codigo_Cliente, ClienteEscolhido.Nome_Cliente, DataDaVenda50, Username50, UsuarioMesmo50, CodigoCategoria50, Obs50, Obs51, Obs52, PrefixoDaFactura50, Ano50, ClienteEscolhido.Contribuinte, Telefone50, TipoDoc50, Nome50, Cae50, CaeNata50, TipoDesconto50, Endereco50, EnderecoFacturacao50, Pais50, VendaServicoProFormaMae50, VendaServicoProFormaMaeAGT50, CodigoProjecto50, SerieJaBuscada50)
        CodigoVenda50 = S2
        Desconto50 = "0"
        ' The next numbering for tb14ProJectosDeCC is fetched before the connection opens. It is
        ' written to the Numeracao column and also forms part of the code.
        Dim Contar As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb14ProJectosDeCC", "Numeracao")
        Dim NovoCodigo1 As String = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Contar, 3)
        ' The code is "PJ", the numbering string, "/" and two year digits. For example, a
        ' numbering string "012" in a year ending in 31 gives "PJ012/31".
        CodigoProjecto = "PJ" & NovoCodigo1 & "/" & Right(Ano50, 2)
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()
        Dim hoje As Date = Now.Date.Date
        ' DataHoraEntrega is inserted equal to the expected date DataPrevista50.
        Dim FutureDate As Date = DataPrevista50
        Dim Comentario As String = "Sem comentário"
        ' The Integer 0 becomes the String "0". This value is written to the TaxaDeExecussao
        ' column, while EstadoDoProjecto takes the Estado50 parameter.
        Dim Estado As String = 0
        Dim TaxaDeExecussao As Integer = 1
        Dim AgoraMesmo As Date = Now.Date
        Dim Numeracao, CodigoCategoriaProjecto, CodigoProjecto1, Designacao1 As String
        ' These fragments concatenate at S1 into 23 columns, from Numeracao through TipoDeEmissao.
        ' Their order must match the value fragments built from CONJUNTO2 onward.
        Numeracao = "Numeracao, "
        CodigoCategoriaProjecto = "CodigoCategoriaProjecto, "
        CodigoProjecto1 = "CodigoProjecto, "
        Designacao1 = "Designacao, "
        Dim CodigoProvincia, CodigoMunicipio, EnderecoDetalhado, EstadoDoProjecto1 As String
        CodigoProvincia = "CodigoProvincia, "
        CodigoMunicipio = "CodigoMunicipio, "
        EnderecoDetalhado = "EnderecoDetalhado, "
        EstadoDoProjecto1 = "EstadoDoProjecto,"
        Dim DataRegisto, DataHoraEntrada, DataHoraPrevista, DataHoraEntrega As String
        DataRegisto = "DataRegisto, "
        DataHoraEntrada = "DataHoraEntrada, "
        DataHoraPrevista = "DataHoraPrevista, "
        DataHoraEntrega = "DataHoraEntrega,"
        Dim CodigoFuncionario1, CodigoCliente1, PrecoDoProjecto, Excluido, Comentario1, CodigoVendaServicoProF, CodigoVendaServicoReal, TaxaDeExecussao1, Username1, UsuarioMesmo1 As String
        CodigoFuncionario1 = "CodigoFuncionario, "
        CodigoCliente1 = "CodigoCliente, "
        PrecoDoProjecto = "PrecoDoProjecto, "
        Excluido = "Excluido,"
        Comentario1 = "Comentario, "
        CodigoVendaServicoProF = "CodigoVendaServicoProF, "
        CodigoVendaServicoReal = "CodigoVendaServicoReal, "
        Username1 = "Username, "
        UsuarioMesmo1 = "UsuarioMesmo, "
        TaxaDeExecussao1 = "TaxaDeExecussao, TipoDeEmissao"
        Dim CONJUNTO2 As String
        ' Values 1 to 4 are the numbering as a literal, category "?", the code as a quoted
        ' literal, and designation "?". CONJUNTO22 then covers province, municipality, address and
        ' state.
        CONJUNTO2 = "" & Contar & "," & " ?" & "," & " '" & CodigoProjecto & "'" & "," & " ?,"
        Dim CONJUNTO22 As String
        CONJUNTO22 = " ?" & "," & " ?" & "," & " ?" & "," & " ?,"
        Dim CONJUNTO222 As String
        ' Dates are inlined with &, which formats them in the current culture's date format inside
        ' quotes. Parsing them back depends on the database accepting that format.
        CONJUNTO222 = "'" & hoje & "'" & "," & " '" & DataEntrada50 & "'" & "," & " '" & DataPrevista50 & "'" & "," & " '" & FutureDate & "',"
        Dim CONJUNTO2222 As String
        ' Three placeholders (employee, client, price) are followed by the literal False for
        ' Excluido, so a new project is never created as deleted.
        CONJUNTO2222 = "?" & "," & " ?" & "," & " ?" & "," & " False,"
        Dim CONJUNTO22222 As String
        CONJUNTO22222 = ""
        Dim CONJUNTO222222, CONJUNTO2222222 As String

        ' The comment text goes to Comentario, "?" to CodigoVendaServicoProF, and Desconto50,
        ' which holds "0", to CodigoVendaServicoReal.
        CONJUNTO222222 = "'" & Comentario & "', " & " ?, " & " '" & Desconto50 & "',"
        ' The first two placeholders take Username and UsuarioMesmo. Estado ("0") then fills
        ' TaxaDeExecussao and ValeWon50 ("0") fills TipoDeEmissao.
        CONJUNTO2222222 = "?, " & " ?,'" & Estado & "', " & " '" & ValeWon50 & "'"
        Dim CONJUNTO2_22_222_22222_222222_222222 As String
        CONJUNTO2_22_222_22222_222222_222222 = CONJUNTO2 & CONJUNTO22 & CONJUNTO222 & CONJUNTO2222 & CONJUNTO22222 & CONJUNTO222222 & CONJUNTO2222222
        S1 = "INSERT INTO tb14ProJectosDeCC (" & Numeracao & CodigoCategoriaProjecto & CodigoProjecto1 & Designacao1 & CodigoProvincia & CodigoMunicipio & EnderecoDetalhado & EstadoDoProjecto1 & DataRegisto & DataHoraEntrada & DataHoraPrevista & DataHoraEntrega & CodigoFuncionario1 & CodigoCliente1 & PrecoDoProjecto & Excluido & Comentario1 & CodigoVendaServicoProF & CodigoVendaServicoReal & Username1 & UsuarioMesmo1 & TaxaDeExecussao1 & ") VALUES (" & CONJUNTO2_22_222_22222_222222_222222 & ")"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ' There are 12 placeholders in total: 2 in CONJUNTO2, 4 in CONJUNTO22, 3 in CONJUNTO2222,
        ' 1 in CONJUNTO222222 and 2 in CONJUNTO2222222. These 12 calls must follow that sequence.
        ADICIONAR_PARAMETRO(Meu_Comando, IdCatProj50)
        ADICIONAR_PARAMETRO(Meu_Comando, Designacao50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdProvincia50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdMunicipio50)
        ADICIONAR_PARAMETRO(Meu_Comando, EnderecoDetalhado50)
        ADICIONAR_PARAMETRO(Meu_Comando, Estado50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdFunc50)
        ADICIONAR_PARAMETRO(Meu_Comando, idCli50)
        ADICIONAR_PARAMETRO(Meu_Comando, Preco50)
        ADICIONAR_PARAMETRO(Meu_Comando, CodigoVenda50)
        ADICIONAR_PARAMETRO(Meu_Comando, Username50)
        ADICIONAR_PARAMETRO(Meu_Comando, UsuarioMesmo50)
        Dim Meu_Leitor As OleDbDataReader
        ' ExecuteReader runs the INSERT. The affected row count is not read, so the code is
        ' returned whether or not a row was stored.
        Meu_Leitor = Meu_Comando.ExecuteReader
        Minha_Conexao.Close()
        ' This runs after the connection is closed and gives the sale the generated project code.
        VendaServico.ACTUALIZAR_DADOS_DO_PROJECTO(CodigoVenda50, CodigoModulo50, CodigoProjecto)
        Return CodigoProjecto
        End Using
    End Function
    ''' <summary>
    ''' Overwrites the editable fields of the project whose CodigoProjecto equals Codigo50.
    ''' Registration date, deletion flag, rate and sale codes are left untouched.
    ''' </summary>
    Function Actualiar(ByVal Codigo50 As String, ByVal Designacao50 As String, ByVal IdCatProj50 As String, ByVal IdFunc50 As String, ByVal idCli50 As String, ByVal DataEntrada50 As Date, ByVal DataPrevista50 As Date, ByVal IdProvincia50 As String, ByVal IdMunicipio50 As String, ByVal EnderecoDetalhado50 As String, ByVal Preco50 As String, ByVal Estado50 As String) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()
        Dim Linha1, Linha2, Linha3, Linha4, Linha5, Linha6, Linha7, S1 As String
        Linha1 = "CodigoCategoriaProjecto = ?,"
        Linha2 = "Designacao = ?, CodigoProvincia = ?,"
        Linha3 = "CodigoMunicipio = ?, EnderecoDetalhado = ?,"
        ' Both dates are inlined as quoted text in the current culture's date format, so they take
        ' no placeholder slot.
        Linha4 = "DataHoraEntrada = '" & DataEntrada50 & "', DataHoraPrevista = '" & DataPrevista50 & "',"
        Linha5 = "CodigoFuncionario = ?, CodigoCliente = ?,"
        Linha6 = "PrecoDoProjecto = ?, EstadoDoProjecto = ?"
        Linha7 = Linha1 & Linha2 & Linha3 & Linha4 & Linha5 & Linha6
        S1 = "UPDATE tb14ProJectosDeCC SET " & Linha7 & " WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ' There are 9 SET placeholders followed by the WHERE code. With Linha4 inlined, these 10
        ' calls follow the order of Linha1, Linha2, Linha3, Linha5, Linha6 and then the WHERE
        ' clause.
        ADICIONAR_PARAMETRO(Meu_Comando, IdCatProj50)
        ADICIONAR_PARAMETRO(Meu_Comando, Designacao50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdProvincia50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdMunicipio50)
        ADICIONAR_PARAMETRO(Meu_Comando, EnderecoDetalhado50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdFunc50)
        ADICIONAR_PARAMETRO(Meu_Comando, idCli50)
        ADICIONAR_PARAMETRO(Meu_Comando, Preco50)
        ADICIONAR_PARAMETRO(Meu_Comando, Estado50)
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo50)
        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        ' For an UPDATE, RecordsAffected gives the number of changed rows. It is 0 for an unknown
        ' code, and above 1 when the code is duplicated.
        Dim N_Linhas As Integer = Meu_Leitor.RecordsAffected
        Minha_Conexao.Close()
        If N_Linhas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Marks a project as deleted without removing the row. Returns True only when exactly one row
    ''' was flagged.
    ''' </summary>
    Function EXCLUIR(ByVal Codigo_Servico50 As String) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()
        Dim S1 As String
        S1 = "UPDATE tb14ProJectosDeCC SET Excluido = True WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_Servico50)
        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim N_Linhas As Integer = Meu_Leitor.RecordsAffected
        Minha_Conexao.Close()
        If N_Linhas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Sets TaxaDeExecussao for one project and returns True only when exactly one row changed.
    ''' </summary>
    Function ACTUALIZAR_TAXA(ByVal CodigopROJECTO50 As String, ByVal NovaTaxa50 As Double) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()
        Dim S1 As String
        S1 = "UPDATE tb14ProJectosDeCC SET TaxaDeExecussao = ? WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ' CStr formats the Double in the current culture, so 0.5 may be sent as "0.5" or "0,5".
        ' The database then converts that string to the column type.
        ADICIONAR_PARAMETRO(Meu_Comando, CStr(NovaTaxa50))
        ADICIONAR_PARAMETRO(Meu_Comando, CodigopROJECTO50)
        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim N_Linhas As Integer = Meu_Leitor.RecordsAffected()
        Minha_Conexao.Close()
        If N_Linhas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Both arguments are appended to the SQL text without a separator, straight after "S.Excluido
    ''' = False". The filter must therefore start with a space and AND using alias S, and the
    ''' ordering must start with a space, or be empty.
    ''' </summary>
    Function LISTAR_TODOS_SERVICOS(ByVal Filtro_Estatico_Aliase_S_com_espaco_e_AND50 As String, ByVal Ordenaca50 As String) As List(Of Projecto)
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        'Constroi as linhas dos campos seleccionados
        Dim S1 As String = "S.CodigoProjecto"

        'Constroi o Bloco de filtragem
        Dim Filtro As String = "S.CodigoCategoriaProjecto = C.CodigoCategoriaProjecto AND S.Excluido = False" & Filtro_Estatico_Aliase_S_com_espaco_e_AND50 & Ordenaca50
        ' Only codes are selected here. The full data for each code comes from a separate query.
        Dim S2 As String = "SELECT " & S1 & " FROM tb14ProJectosDeCC AS S, tb14CategoriaProjecto AS C where " & Filtro & ""
        Meu_Comando.CommandText = S2
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim Produto As List(Of Projecto)
        Produto = New List(Of Projecto)
        Dim Contador As Integer = 1
        ' Each row opens a second connection through BUSCAR_UM_SERVICO_POR_CODIGO while this
        ' reader is still open, so listing N projects runs N+1 queries.
        While Meu_Leitor.Read()
            Dim Codigo_do_Servico As String = Meu_Leitor.GetString(0)
            Dim Produtopro As New Projecto(String_de_conexao_local80)
            Dim Produto13 As Projecto
            Produto13 = Produtopro.BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_Servico)
            Produto.Add(Produto13)
        End While
        Minha_Conexao.Close() 'Fecha a conexão com o banco
        Return Produto
        End Using
    End Function
    ''' <summary>
    ''' Returns the code of the first row whose Designacao matches. With duplicate names, the
    ''' database decides which row comes first. With no match, GetString throws.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(ByVal Nome_Produto50 As String) As String
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT CodigoProjecto FROM tb14ProJectosDeCC WHERE Designacao = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Nome_Produto50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Meu_Leitor.Read()
        Dim Codigo As String = Meu_Leitor.GetString(0)
        Minha_Conexao.Close()
        Return Codigo

        End Using
    End Function

    ''' <summary>
    ''' Reads PrecoEstatico, a column that the INSERT and UPDATE methods here never write. The
    ''' result is held in a String before it is returned as Double.
    ''' </summary>
    Function BUSCAR_PRECO_DE_UM_SERVICO(ByVal Codigo_do_Produto50 As String) As Double
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT PrecoEstatico FROM tb14ProJectosDeCC WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_do_Produto50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Meu_Leitor.Read()
        Dim Preco As String = Meu_Leitor.GetDouble(0)
        Minha_Conexao.Close()
        Return Preco

        End Using
    End Function
    ''' <summary>
    ''' Counts rows whose CodigoCategoriaServico equals the argument. COUNT on a column skips rows
    ''' where that column is null.
    ''' </summary>
    Function QUANTOS_SERVICOS_DESTA_ATEGORIA_ESTAO_SENDO_USADOS(ByVal Codigo_Cat_Servico50 As String) As Integer
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1, S2 As String
        S2 = " where CodigoCategoriaServico = ?"
        S1 = "SELECT Count(CodigoCategoriaServico) FROM tb14ProJectosDeCC" & S2 & ""
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_Cat_Servico50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Meu_Leitor.Read()
        Dim Nrs As Integer = Meu_Leitor.GetInt32(0)
        Minha_Conexao.Close()
        Return Nrs
        End Using
    End Function

    ''' <summary>
    ''' Returns True when another row has the same name in the same category. The row whose code is
    ''' Codigo_do_Produto50 is excluded, so a project being edited does not match itself.
    ''' </summary>
    Function EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(ByVal Nome_do_Produto50 As String, ByVal Codigo_do_Produto50 As String, ByVal Codigo_Categoria50 As String) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT COUNT(CodigoProjecto) FROM tb14ProJectosDeCC WHERE Designacao = ?" & _
        " AND Codigoservico <> ? AND CodigoCategoriaServico = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Nome_do_Produto50)
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_do_Produto50)
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_Categoria50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader


        Meu_Leitor.Read()
        Dim Nr As Integer = Meu_Leitor.GetInt32(0)
        Minha_Conexao.Close()
        Return Nr > 0

        End Using
    End Function

    ''' <summary>
    ''' Reads ValeIva from tb011Servicos rather than the project table, matching on CodigoProjecto.
    ''' </summary>
    Function ESTE_PRODUTO_VALE_IVA1(ByVal Codigo_do_Produto50 As String) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT ValeIva FROM tb011Servicos WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_do_Produto50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader

        Meu_Leitor.Read()
        ' In VB, True converts to the Integer -1 and False to 0. On return, any nonzero value
        ' becomes True again, so the truth value is kept.
        Dim Resultado As Integer = Meu_Leitor.GetBoolean(0)
        Minha_Conexao.Close()
        Return Resultado

        End Using
    End Function

    ''' <summary>
    ''' Returns the Designacao of the project with the given code. If no row matches, GetString
    ''' throws.
    ''' </summary>
    Function BUSCAR_NOME_DE_UM_SERVICO(ByVal Codigo_Servico50 As String) As String
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT Designacao FROM tb14ProJectosDeCC WHERE CodigoProjecto = ?"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, Codigo_Servico50)

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Meu_Leitor.Read()
        Dim Nome As String = Meu_Leitor.GetString(0)
        Minha_Conexao.Close()
        Return Nome
        End Using
    End Function

    ''' <summary>
    ''' Lists every designation, including projects flagged as deleted. There is no ORDER BY, so the
    ''' order is whatever the database returns.
    ''' </summary>
    Function LISTAR_TODOS_NOMES_DO_SERVICOS() As List(Of String)
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT Designacao FROM tb14ProJectosDeCC"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim Produto As List(Of String)
        Produto = New List(Of String)
        Dim Contador As Integer = 1
        While Meu_Leitor.Read()
            Dim Nome_do_Produto As String = Meu_Leitor.GetString(0)
            'Adiciona o Nome do produto encontrado a lista
            Produto.Add(Nome_do_Produto)

        End While
        Minha_Conexao.Close() 'Fecha a conexão com o banco
        Return Produto

        End Using
    End Function
    ''' <summary>
    ''' Lists every project code, deleted ones included, in database order.
    ''' </summary>
    Function LISTAR_TODOS_CODIGOS_DOS_SERVICOS() As List(Of String)
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1 As String
        S1 = "SELECT CodigoProjecto FROM tb14ProJectosDeCC"
        Meu_Comando.CommandText = S1
        Meu_Comando.CommandType = CommandType.Text

        Meu_Comando.Connection = Minha_Conexao

        Dim Meu_Leitor As OleDbDataReader
        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim Produto As List(Of String)
        Produto = New List(Of String)
        Dim Contador As Integer = 1
        While Meu_Leitor.Read()
            Dim Codigo_do_Produto As String = Meu_Leitor.GetString(0)
            Produto.Add(Codigo_do_Produto)

        End While
        Minha_Conexao.Close() 'Fecha a conexão com o banco
        Return Produto
        End Using
    End Function
    ''' <summary>
    ''' Records the real sale and its document type on one project. Returns True only when exactly
    ''' one row changed.
    ''' </summary>
    Function ACTUALIZAR_DADOS_DA_VENDA_NESTE_PROJECTO1(ByVal IdProjecto50 As String, ByVal CodigoVendaServico50 As String, ByVal IdTipoDocumento50 As String) As Boolean
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1, S2, S3 As String
        S2 = " WHERE CodigoProjecto = ?"
        S1 = "CodigoVendaServicoReal = ?, TipoDeEmissao = ?"
        S3 = "UPDATE tb14ProJectosDeCC SET " & S1 & "" & S2 & ""
        Meu_Comando.CommandText = S3
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, CodigoVendaServico50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdTipoDocumento50)
        ADICIONAR_PARAMETRO(Meu_Comando, IdProjecto50)
        Dim Meu_Leitor As OleDbDataReader

        Meu_Leitor = Meu_Comando.ExecuteReader
        Dim NLinhas As Integer = Meu_Leitor.RecordsAffected
        Minha_Conexao.Close()
        If NLinhas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function
    ''' <summary>
    ''' Totals the pro-forma sale and writes that total as the price of every project linked to it
    ''' through CodigoVendaServicoProF.
    ''' </summary>
    Function ACTUALIZAR_CUSTO_POR_CODIGO_VENDA_PRO_FORMA1(ByVal IdVendaProforma50 As String) As Boolean
        Dim S2 As VendaServicoPRODUTIZADOPROF
        S2 = New VendaServicoPRODUTIZADOPROF(String_de_conexao_local80)
        ' The total is computed before the connection opens. Only its Total_a_pagar value is used.
        Dim Servico_Totalizador1 As ServicoTOTALIZADOR = S2.TOTALIZAR_TUDO1(IdVendaProforma50)

        Dim S3 As VendaServicoMecanico013PROF
        S3 = New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Using Minha_Conexao As New OleDbConnection
        Dim Meu_Comando As New OleDbCommand
        Minha_Conexao.ConnectionString = String_de_conexao_local80
        Minha_Conexao.Open()

        Dim S1, S11, S111 As String
        Dim N_Linhas As Integer
        S11 = " WHERE CodigoVendaServicoProF = ?"
        ' The total is inlined as quoted text, formatted in the current culture, rather than bound
        ' as a parameter.
        S1 = "PrecoDoProjecto = '" & Servico_Totalizador1.Total_a_pagar & "'"
        S111 = "UPDATE tb14ProJectosDeCC SET " & S1 & "" & S11 & ""
        Meu_Comando.CommandText = S111
        Meu_Comando.CommandType = CommandType.Text
        Meu_Comando.Connection = Minha_Conexao
        ADICIONAR_PARAMETRO(Meu_Comando, IdVendaProforma50)
        Dim Meu_Leitor As OleDbDataReader

        Meu_Leitor = Meu_Comando.ExecuteReader
        N_Linhas = Meu_Leitor.RecordsAffected
        Minha_Conexao.Close()
        ' When several projects share the pro-forma code, all of them are updated, but the method
        ' returns False because the count is not exactly 1.
        If N_Linhas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

End Class
