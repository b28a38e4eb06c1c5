' Reads service sales from an OleDb database into display rows. Each instance of the class is one
' row, and each of the three shared functions opens a connection, runs one parameterised SELECT
' against either the proforma or the regular sales table, and builds an instance from every
' record. For each record they work out the discount total, net value, payment-state code, due
' date with days remaining, a combined date-time text and the district from the stored address,
' and they make further per-row lookups. The SELECT column order fixes reader indices 0 to 22.
' OleDb binds the ? markers by position, so parameters must be added in the same order as the
' markers appear.
Imports System.Data.OleDb
Public Class VerVendasServicoRESUMO013REAL
    ''' <summary>
    ''' Position of the row in the returned list, starting at 1, built from the loop counter rather
    ''' than read from the database.
    ''' </summary>
    Public Property Nº As String
    Public Property Id_Venda As String
    Public Property Id_Viatura As String
    ''' <summary>
    ''' Filled from the TipoDeEmissao column.
    ''' </summary>
    Public Property CodigoTipoDocumento As String
    Public Property Valor_Venda As Double
    Public Property DescontoFinanceiro As Double
    Public Property DescontoComercial As Double
    ''' <summary>
    ''' Sum of DescontoComercial and DescontoFinanceiro, computed per row.
    ''' </summary>
    Public Property DescontoGeral As Double
    ''' <summary>
    ''' Derived, never read: Valor_Venda plus ImpostoDeConsumo minus DescontoGeral.
    ''' </summary>
    Public Property Valor_Liquido As Double
    ''' <summary>
    ''' Filled from ValorAindaNaoLiquidado and compared with Valor_Liquido to choose
    ''' EstadoDePagamento.
    ''' </summary>
    Public Property Divida As Double
    Public Property NIF_do_Cliente As String
    Public Property TELEFONE_do_Cliente As String
    ''' <summary>
    ''' Holds only the Bairro part of the address parsed from the MoradaDoCliente XML.
    ''' </summary>
    Public Property Morada_do_Cliente As String
    Public Property ImpostoDeConsumo As Double
    Public Property Id_do_Cliente As String
    ''' <summary>
    ''' One of "Nenhum", "Efectivado", "Doc. Vencido" or "Em Curso". Only proforma listings get the
    ''' last three values, and LISTAR_VENDA_POR_CODIGO_VENDA never sets it, so it stays Nothing
    ''' there.
    ''' </summary>
    Public Property EstadoGeral As String
    ''' <summary>
    ''' Read from column 6, which is Username in LISTAR_VENDAS and UsuarioMesmo in the other two
    ''' functions. It is also the key used to look up NomeFuncionarioEmissor.
    ''' </summary>
    Public Property UsernameEmissor As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property NomeFuncionarioEmissor As String
    ''' <summary>
    ''' The sale date turned into text through the implicit Date-to-String conversion, so its format
    ''' follows the current culture.
    ''' </summary>
    Public Property Data_da_Venda As String
    Public Property DataHoraVenda As String
    ''' <summary>
    ''' Filled from CodigoDoDocumentoNoSaft.
    ''' </summary>
    Public Property FacturaAGT As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property DataVencimento As DateTime
    Public Property EstaVencida As Boolean
    ''' <summary>
    ''' Whole days from today's date to DataVencimento; the value turns negative once that date has
    ''' passed.
    ''' </summary>
    Public Property DiasRestantes As Integer
    Public Property PrazoEmDias As Integer
    Public Property Descricao_Atributo1 As String
    Public Property Modelo_da_Viatura As String
    Public Property Matricula_da_Viatura As String
    ''' <summary>
    ''' Filled from the Confirmada column, converted to text.
    ''' </summary>
    Public Property Confirmada1 As String
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' "TP" when Divida is zero or less, "NP" when Divida equals Valor_Liquido exactly, otherwise
    ''' "PP".
    ''' </summary>
    Public Property EstadoDePagamento As String
    Public Property Lancada_na_Teso As Boolean
    Public Property EstadoDeRectificacaoPorNC As String

    ''' <summary>
    ''' Lists sales whose registration date falls in the range, optionally only those of the current
    ''' user, and optionally excluding rows with VendaPadrao set. Returns an empty list when nothing
    ''' matches.
    ''' </summary>
    Shared Function LISTAR_VENDAS(ByVal EhProforma50 As Boolean, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_de_Todos_Usuarios50 As Boolean, ByVal VerEfectivados50 As Boolean, ByVal DiasVencimento50 As Integer) As List(Of VerVendasServicoRESUMO013REAL)
        Dim nome_Tabela = ""
        ' The double comparison reduces to EhProforma50 itself; True selects the proforma table.
        If EhProforma50 = True = True Then
            nome_Tabela = "tb011VendasServicosProf"
        Else
            nome_Tabela = "tb011VendasServicos"
        End If

        Dim sql As New OleDbConnection
        Dim cmd As New OleDbCommand
        sql.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection is opened before Try, so a failure to open propagates without reaching
        ' Finally. Any exception after this point still closes the connection.
        sql.Open()
        Try
        ' This column order fixes the indices read by dr(0) to dr(22); adding, removing or
        ' reordering a column shifts every later index. The pieces are joined without spaces, so
        ' each one must keep its trailing comma.
        Dim valores_1 = "V.CodigoVendaServico, V.CodigoCliente, V.NomeCliente, ValorVenda, V.DataRegistoDiario, PrazoEmDias,"
        Dim valores_2 = "V.Username, V.DescontoComercial, V.DescontoFinanceiro, V.Confirmada, V.ImpostoDeConsumo, V.Hora,"
        Dim valores_3 = "V.Minuto, V.EstadoDoDocumento,"
        Dim valores_4 = "V.LancadaNaTesouraria, V.ValorAindaNaoLiquidado, V.CodigoDoDocumentoNoSaft, V.TelefoneDoCliente,"
        Dim valores_5 = "V.NifDoCliente, V.MoradaDoCliente, V.TipoDeEmissao, EstadoDeRectificacaoPorNC, V.VendaPadrao"
        Dim valores_6 = valores_1 + valores_2 + valores_3 + valores_4 + valores_5
        Dim where As String = ""
        ' When kept, this adds a third ? marker, which must be bound after the two dates.
        Dim Adicinar_condcao_extra As String = " and V.UsuarioMesmo = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then
            Adicinar_condcao_extra = ""
        End If
        ' With VerEfectivados50 False, only rows whose VendaPadrao is False are returned.
        Dim docs_Confirmados As String = " and V.VendaPadrao = False"

        If VerEfectivados50 = True Then
            docs_Confirmados = ""
        End If
        ' CDATE converts the stored value to a date so that BETWEEN compares dates; BETWEEN
        ' includes both bounds.
        Dim where_to_add = " where CDATE(V.DataRegistoDiario) BETWEEN ? AND ?" & Adicinar_condcao_extra & docs_Confirmados
        where &= where_to_add
        Dim Comando_sql As String = "SELECT " & valores_6 & " FROM " & nome_Tabela & " as V" & where & ""
        cmd.CommandText = Comando_sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = sql
        ' The names are not used to match the ? markers. These two bind to the BETWEEN bounds only
        ' because they are added first.
        cmd.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50
        If Mostrar_de_Todos_Usuarios50 = False Then
            ' Added only when the user condition is in the SQL, which keeps the parameter count
            ' equal to the marker count. Appending "" turns Nothing into an empty string.
            cmd.Parameters.AddWithValue("@Usuario", EU2.USER_NAME & "")
        End If
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim Total As Double = 0
        Dim Lista_de_vendas As New List(Of VerVendasServicoRESUMO013REAL)
        Dim contador As Integer = 0
        While dr.Read
            Dim cont As New VerVendasServicoRESUMO013REAL
            contador = contador + 1
            ' The counter is 1 for the first record, 2 for the second, and so on; it is passed
            ' with a length of 2.
            cont.Nº = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            ' Each value is converted straight to the property type. A NULL in any selected column
            ' but the address throws here and stops the whole listing.
            cont.Id_Venda = dr(0)
            cont.Id_do_Cliente = dr(1)
            cont.None_do_Cliente = dr(2)
            cont.Valor_Venda = dr(3)
            ' DataRegistoDiario is converted to Date here, and the due-date calculation below
            ' builds on it.
            Dim DataDaVenda As Date = dr(4)
            cont.PrazoEmDias = dr(5)
            cont.UsernameEmissor = dr(6)
            cont.DescontoComercial = dr(7)
            cont.DescontoFinanceiro = dr(8)
            cont.Confirmada1 = dr(9)
            cont.ImpostoDeConsumo = dr(10)
            cont.Hora = dr(11)
            cont.Minuto = dr(12)
            cont.EstadoDoDocumento = dr(13)
            cont.Lancada_na_Teso = dr(14)
            cont.Divida = dr(15)
            cont.FacturaAGT = dr(16)
            cont.TELEFONE_do_Cliente = dr(17)
            cont.NIF_do_Cliente = dr(18)
            Dim EnderecoXml As String = dr(19) & ""
            cont.CodigoTipoDocumento = dr(20)
            cont.EstadoDeRectificacaoPorNC = dr(21)
            ' Used below only to decide EstadoGeral for proformas.
            Dim vendapadrao As Boolean = dr(22)

            cont.DescontoGeral = cont.DescontoComercial + cont.DescontoFinanceiro
            ' Example: ValorVenda 1000, ImpostoDeConsumo 140, DescontoComercial 50 and
            ' DescontoFinanceiro 30 give DescontoGeral 80 and Valor_Liquido 1000 + 140 - 80 =
            ' 1060.
            cont.Valor_Liquido = cont.Valor_Venda + cont.ImpostoDeConsumo - cont.DescontoGeral
            cont.Data_da_Venda = DataDaVenda
            ' Hour and minute are each formatted with a length of 2, then joined to the date text
            ' as date, space, hour, ": ", minute.
            Dim Hora_string = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Hora, 2)
            Dim Minuto_String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Minuto, 2)
            '---DataVEnda

            cont.DataHoraVenda = cont.Data_da_Venda & " " & Hora_string & ": " & Minuto_String

            '--Calcular Data De Vencimento
            cont.DataVencimento = DataDaVenda.AddDays(DiasVencimento50).Date
            ' The due date above is the sale date plus the DiasVencimento50 argument, which is the
            ' same for every row; the row's own PrazoEmDias is ignored. For a sale dated 30 days
            ' before today, DiasRestantes is 0.
            cont.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, cont.DataVencimento)
            ' Zero counts as overdue, so a document due today is already EstaVencida; the day
            ' before, DiasRestantes is 1 and the flag is False.
            cont.EstaVencida = cont.DiasRestantes <= 0
            '---Mostrar estado de Pagamento
            If cont.Divida <= 0 Then
                ' With Valor_Liquido 1060: a Divida of 0 gives TP, 1060 gives NP and 400 gives PP.
                ' The equality check is exact on Double, so any Divida that differs from
                ' Valor_Liquido, including one above it, lands in PP.
                cont.EstadoDePagamento = "TP"
            ElseIf cont.Divida = cont.Valor_Liquido Then
                cont.EstadoDePagamento = "NP"
            Else
                cont.EstadoDePagamento = "PP"
            End If
            ' Non-proforma rows keep "Nenhum".
            cont.EstadoGeral = "Nenhum"
            If EhProforma50 = True Then
                ' Efectivado takes precedence, so an effected proforma is never shown as overdue.
                If vendapadrao = True Then
                    cont.EstadoGeral = "Efectivado"
                Else
                    If cont.EstaVencida = True Then
                        cont.EstadoGeral = "Doc. Vencido"
                    Else
                        cont.EstadoGeral = "Em Curso"
                    End If
                End If
            Else
            End If
            '--Gerar Morada
            Dim EndereçoDeEntregaNoFormatoAGT As New Lanrobex.EnderecoAGT
            ' The address XML is parsed for each row and only Bairro is kept. A NULL column
            ' reaches the parser as empty text.
            EndereçoDeEntregaNoFormatoAGT = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoXml)
            cont.Morada_do_Cliente = EndereçoDeEntregaNoFormatoAGT.Bairro

            Dim Vendaauxiliar As New VendaServicoauxiliarREAL
            Vendaauxiliar = VendaServicoauxiliarREAL.BUSCAR_AUX_POR_Codigo_venda_servico1(EhProforma50, cont.Id_Venda)
            ' These vehicle and employee fields get fixed texts and are not read from the query.
            cont.Id_Viatura = "Não definido na função"
            Dim ID_FUNCIONARIO As String = "Não definido na função"
            '---Buscar o nome de funcionario que lançou
            cont.NomeFuncionarioEmissor = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, cont.UsernameEmissor)
            cont.Descricao_Atributo1 = "Marca Não definida na função"
            cont.Modelo_da_Viatura = "Modelo não definido"
            cont.Matricula_da_Viatura = "Matricula não definida"
            Lista_de_vendas.Add(cont)

        End While
            ' The return happens inside Try, so Finally closes the connection after the list is
            ' complete.
            Return Lista_de_vendas
        Finally
            sql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same listing as LISTAR_VENDAS, with an added partial match on the client name. Column 6 here
    ''' is UsuarioMesmo.
    ''' </summary>
    Shared Function LISTAR_VENDAS_Por_Apelido_do_Cliente(ByVal EhProforma50 As Boolean, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Nome_Cliente50 As String, ByVal Mostrar_de_Todos_Usuarios50 As Boolean, ByVal VerEfectivados50 As Boolean, ByVal DiasVencimento50 As Integer) As List(Of VerVendasServicoRESUMO013REAL)
        Dim nome_Tabela = ""
        If EhProforma50 = True = True Then
            nome_Tabela = "tb011VendasServicosProf"
        Else
            nome_Tabela = "tb011VendasServicos"
        End If
        Dim docs_Confirmados As String = " and V.VendaPadrao = False"
        Dim where As String = ""
        ' Unqualified column name; it resolves against the single aliased table.
        Dim Adicinar_condcao_extra As String = " and UsuarioMesmo = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then
            Adicinar_condcao_extra = ""
        End If

        If VerEfectivados50 = True Then
            docs_Confirmados = ""
        End If
        Dim sql As New OleDbConnection
        Dim cmd As New OleDbCommand
        sql.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        sql.Open()
        Try
        Dim valores_1 = "V.CodigoVendaServico, V.CodigoCliente, V.NomeCliente, ValorVenda, V.DataRegistoDiario, PrazoEmDias,"
        Dim valores_2 = "V.UsuarioMesmo, V.DescontoComercial, V.DescontoFinanceiro, V.Confirmada, V.ImpostoDeConsumo, V.Hora,"
        Dim valores_3 = "V.Minuto, V.EstadoDoDocumento,"
        Dim valores_4 = "V.LancadaNaTesouraria, V.ValorAindaNaoLiquidado, V.CodigoDoDocumentoNoSaft, V.TelefoneDoCliente,"
        Dim valores_5 = "V.NifDoCliente, V.MoradaDoCliente, V.TipoDeEmissao, EstadoDeRectificacaoPorNC, V.VendaPadrao"
        Dim valores_6 = valores_1 + valores_2 + valores_3 + valores_4 + valores_5
        where = " where V.NomeCliente Like ?"
        ' The marker order is start date, end date, name, then user when present. The parameters
        ' below are added in exactly that order.
        Dim where_to_add = " where CDATE(V.DataRegistoDiario) BETWEEN ? AND ? and V.NomeCliente Like ?" & Adicinar_condcao_extra & docs_Confirmados
        where = where_to_add
        Dim Comando_sql As String = "SELECT " & valores_6 & " FROM " & nome_Tabela & " as V" & where & ""
        cmd.CommandText = Comando_sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = sql
        cmd.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        cmd.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50
        ' Wrapping the value in % makes it match anywhere inside NomeCliente: "ABC" becomes
        ' "%ABC%". An empty name gives "%%", which matches every non-null name.
        cmd.Parameters.AddWithValue("@NomeCliente", "%" & Nome_Cliente50 & "%")
        If Mostrar_de_Todos_Usuarios50 = False Then
            ' Bound last, matching the position of the user marker at the end of the WHERE clause.
            cmd.Parameters.AddWithValue("@Usuario", EU2.USER_NAME & "")
        End If
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim Total As Double = 0
        Dim Lista_de_vendas As New List(Of VerVendasServicoRESUMO013REAL)
        Dim contador As Integer = 0
        While dr.Read
            Dim cont As New VerVendasServicoRESUMO013REAL
            contador = contador + 1
            cont.Nº = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            cont.Id_Venda = dr(0)
            cont.Id_do_Cliente = dr(1)
            cont.None_do_Cliente = dr(2)
            cont.Valor_Venda = dr(3)
            Dim DataDaVenda As Date = dr(4)
            cont.PrazoEmDias = dr(5)
            cont.UsernameEmissor = dr(6)
            cont.DescontoComercial = dr(7)
            cont.DescontoFinanceiro = dr(8)
            cont.Confirmada1 = dr(9)
            cont.ImpostoDeConsumo = dr(10)
            cont.Hora = dr(11)
            cont.Minuto = dr(12)
            cont.EstadoDoDocumento = dr(13)
            cont.Lancada_na_Teso = dr(14)
            cont.Divida = dr(15)
            cont.FacturaAGT = dr(16)
            cont.TELEFONE_do_Cliente = dr(17)
            cont.NIF_do_Cliente = dr(18)
            Dim EnderecoXml As String = dr(19) & ""
            cont.CodigoTipoDocumento = dr(20)
            cont.EstadoDeRectificacaoPorNC = dr(21)
            Dim vendapadrao As Boolean = dr(22)

            ' Same per-row calculations as LISTAR_VENDAS; change them in both functions or the two
            ' listings will disagree.
            cont.DescontoGeral = cont.DescontoComercial + cont.DescontoFinanceiro
            cont.Valor_Liquido = cont.Valor_Venda + cont.ImpostoDeConsumo - cont.DescontoGeral
            cont.Data_da_Venda = DataDaVenda
            Dim Hora_string = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Hora, 2)
            Dim Minuto_String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Minuto, 2)
            '---DataVEnda

            cont.DataHoraVenda = cont.Data_da_Venda & " " & Hora_string & ": " & Minuto_String

            '--Calcular Data De Vencimento
            cont.DataVencimento = DataDaVenda.AddDays(DiasVencimento50).Date
            ' As in LISTAR_VENDAS, the due date comes from DiasVencimento50 and not from
            ' PrazoEmDias.
            cont.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, cont.DataVencimento)
            cont.EstaVencida = cont.DiasRestantes <= 0
            '---Mostrar estado de Pagamento
            If cont.Divida <= 0 Then
                cont.EstadoDePagamento = "TP"
            ElseIf cont.Divida = cont.Valor_Liquido Then
                cont.EstadoDePagamento = "NP"
            Else
                cont.EstadoDePagamento = "PP"
            End If
            cont.EstadoGeral = "Nenhum"
            ' As in LISTAR_VENDAS, only proformas get a state other than "Nenhum".
            If EhProforma50 = True Then
                If vendapadrao = True Then
                    cont.EstadoGeral = "Efectivado"
                Else
                    If cont.EstaVencida = True Then
                        cont.EstadoGeral = "Doc. Vencido"
                    Else
                        cont.EstadoGeral = "Em Curso"
                    End If
                End If
            Else
            End If
            '--Gerar Morada
            Dim EndereçoDeEntregaNoFormatoAGT As New Lanrobex.EnderecoAGT
            EndereçoDeEntregaNoFormatoAGT = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoXml)
            cont.Morada_do_Cliente = EndereçoDeEntregaNoFormatoAGT.Bairro

            Dim Vendaauxiliar As New VendaServicoauxiliarREAL
            Vendaauxiliar = VendaServicoauxiliarREAL.BUSCAR_AUX_POR_Codigo_venda_servico1(EhProforma50, cont.Id_Venda)
            cont.Id_Viatura = "Não definido na função"
            Dim ID_FUNCIONARIO As String = "Não definido na função"
            '---Buscar o nome de funcionario que lançou
            cont.NomeFuncionarioEmissor = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, cont.UsernameEmissor)
            cont.Descricao_Atributo1 = "Marca Não definida na função"
            cont.Modelo_da_Viatura = "Modelo não definido"
            cont.Matricula_da_Viatura = "Matricula não definida"
            Lista_de_vendas.Add(cont)
        End While
            Return Lista_de_vendas
        Finally
            sql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Finds sales whose internal code or SAFT document code equals the given text. There is no
    ''' date, user or VendaPadrao filter, so several rows or an empty list may come back.
    ''' </summary>
    Public Shared Function LISTAR_VENDA_POR_CODIGO_VENDA(ByVal EhProforma50 As Boolean, ByVal Codigovenda50 As String) As List(Of VerVendasServicoRESUMO013REAL)
        Dim nome_Tabela = ""
        If EhProforma50 = True = True Then
            nome_Tabela = "tb011VendasServicosProf"
        Else
            nome_Tabela = "tb011VendasServicos"
        End If
        Dim sql As New OleDbConnection
        Dim cmd As New OleDbCommand
        sql.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        sql.Open()
        Try
        Dim valores_1 = "V.CodigoVendaServico, V.CodigoCliente, V.NomeCliente, ValorVenda, V.DataRegistoDiario, PrazoEmDias,"
        Dim valores_2 = "V.UsuarioMesmo, V.DescontoComercial, V.DescontoFinanceiro, V.Confirmada, V.ImpostoDeConsumo, V.Hora,"
        Dim valores_3 = "V.Minuto, V.EstadoDoDocumento,"
        Dim valores_4 = "V.LancadaNaTesouraria, V.ValorAindaNaoLiquidado, V.CodigoDoDocumentoNoSaft, V.TelefoneDoCliente,"
        ' Index 22 here is the Efectivado column, not VendaPadrao.
        Dim valores_5 = "V.NifDoCliente, V.MoradaDoCliente, V.TipoDeEmissao, EstadoDeRectificacaoPorNC, Efectivado"
        Dim valores_6 = valores_1 + valores_2 + valores_3 + valores_4 + valores_5
        ' Both markers receive the same text, so one value is compared against both codes.
        Dim where = " where V.CodigoVendaServico = ? or V.CodigoDoDocumentoNoSaft = ?"
        Dim Comando_sql As String = "SELECT " & valores_6 & " FROM " & nome_Tabela & " as V" & where & ""
        cmd.CommandText = Comando_sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = sql
        ' Appending "" turns Nothing into an empty string before binding.
        cmd.Parameters.AddWithValue("@CodigoVenda", Codigovenda50 & "")
        cmd.Parameters.AddWithValue("@CodigoSaft", Codigovenda50 & "")
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim Total As Double = 0
        Dim Lista_de_vendas As New List(Of VerVendasServicoRESUMO013REAL)
        Dim contador As Integer = 0
        While dr.Read
            Dim cont As New VerVendasServicoRESUMO013REAL
            contador = contador + 1
            cont.Nº = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            cont.Id_Venda = dr(0)
            cont.Id_do_Cliente = dr(1)
            cont.None_do_Cliente = dr(2)
            cont.Valor_Venda = dr(3)
            Dim DataDaVenda As Date = dr(4)
            cont.PrazoEmDias = dr(5)
            cont.UsernameEmissor = dr(6)
            cont.DescontoComercial = dr(7)
            cont.DescontoFinanceiro = dr(8)
            cont.Confirmada1 = dr(9)
            cont.ImpostoDeConsumo = dr(10)
            cont.Hora = dr(11)
            cont.Minuto = dr(12)
            cont.EstadoDoDocumento = dr(13)
            cont.Lancada_na_Teso = dr(14)
            cont.Divida = dr(15)
            cont.FacturaAGT = dr(16)
            cont.TELEFONE_do_Cliente = dr(17)
            cont.NIF_do_Cliente = dr(18)
            Dim EnderecoXml As String = dr(19) & ""
            cont.CodigoTipoDocumento = dr(20)
            cont.EstadoDeRectificacaoPorNC = dr(21)
            Dim vendapadrao As Boolean = dr(22)

            cont.DescontoGeral = cont.DescontoComercial + cont.DescontoFinanceiro
            cont.Valor_Liquido = cont.Valor_Venda + cont.ImpostoDeConsumo - cont.DescontoGeral
            cont.Data_da_Venda = DataDaVenda
            Dim Hora_string = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Hora, 2)
            Dim Minuto_String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(cont.Minuto, 2)
            '---DataVEnda

            cont.DataHoraVenda = cont.Data_da_Venda & " " & Hora_string & ": " & Minuto_String

            '--Calcular Data De Vencimento
            cont.DataVencimento = DataDaVenda.AddDays(cont.PrazoEmDias).Date
            ' Here the due date uses each row's own PrazoEmDias, so different rows can have
            ' different terms.
            cont.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, cont.DataVencimento)
            cont.EstaVencida = cont.DiasRestantes <= 0
            '---Mostrar estado de Pagamento
            If cont.Divida <= 0 Then
                cont.EstadoDePagamento = "TP"
            ElseIf cont.Divida = cont.Valor_Liquido Then
                cont.EstadoDePagamento = "NP"
            Else
                cont.EstadoDePagamento = "PP"
            End If

            '--Gerar Morada
            Dim EndereçoDeEntregaNoFormatoAGT As New Lanrobex.EnderecoAGT
            ' This function sets no EstadoGeral, so the property stays Nothing on the rows it
            ' returns.
            EndereçoDeEntregaNoFormatoAGT = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoXml)
            cont.Morada_do_Cliente = EndereçoDeEntregaNoFormatoAGT.Bairro

            Dim Vendaauxiliar As New VendaServicoauxiliarREAL
            Vendaauxiliar = VendaServicoauxiliarREAL.BUSCAR_AUX_POR_Codigo_venda_servico1(EhProforma50, cont.Id_Venda)
            cont.Id_Viatura = "Não definido na função"
            Dim ID_FUNCIONARIO As String = "Não definido na função"
            '---Buscar o nome de funcionario que lançou
            cont.NomeFuncionarioEmissor = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, cont.UsernameEmissor)
            cont.Descricao_Atributo1 = "Marca Não definida na função"
            cont.Modelo_da_Viatura = "Modelo não definido"
            cont.Matricula_da_Viatura = "Matricula não definida"
            Lista_de_vendas.Add(cont)
        End While
            ' Returned inside Try; Finally then closes the connection.
            Return Lista_de_vendas
        Finally
            sql.Close()
        End Try
    End Function
End Class
