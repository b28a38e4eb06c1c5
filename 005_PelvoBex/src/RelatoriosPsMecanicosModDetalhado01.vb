' Builds the rows of a detailed service-sales report, where each instance of the class holds one
' sale together with the company, printer and signature details a report template reads. The
' constructor fixes the connection string and chooses between the proforma and the regular sales
' table, and the listing function later queries that table. For each confirmed sale in a date
' range, optionally limited to one user, the function derives totals, tax amounts, a status label
' and a colour. The query uses the global connection string, while the per-row user-name lookups
' use the string given to the constructor.
Imports Torvalor
Imports Torvalor.UniversalForms

Public Class RelatoriosPsMecanicosModDetalhado01
    Public Property Numeracao As String
    Public Property CodigoVenda As String
    Public Property NumeroFacturaATG As String
    Public Property NomeEmpresa As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property ValorDaVendaSemIva As Double
    Public Property ValorDaVendaComIva As Double
    Public Property ValorPagoNaCaixa As Double
    Public Property ValorPagoNoBanco As Double
    Public Property ValorAPagarAPrazo As Double
    Public Property ValorDesconto As Double
    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeConsumoAPrazo As Double
    Public Property ImpostoDeConsumoLiquidado As Double
    Public Property ImpostoIndustrial As Double
    Public Property ImpostoIndustrialAPrazo As Double
    Public Property ImpostoIndustrialJaPago As Double
    Public Property ImpostoDeSelo As Double
    Public Property ImpostoDeSeloApazo As Double
    Public Property ImpostoDeSeloJaPago As Double
    Public Property ValorLiquido As Double
    Public Property ValorLiquidoTexto As String
    Public Property EstadoDeAnulado As String
    Public Property FoiEfectivado As Boolean
    Public Property EstadoObservacao As String
    Public Property CorDoEstado As String
    Public Property DataHoraVenda As String
    Public Property DataDaVenda As Date
    Public Property ValorJaLiquidado As Double
    Public Property Periodo As String
    Public Property UsernameEmissor As String
    Public Property UsernameImpressor As String
    Public Property NomeDoImpressor As String
    Public Property NomeFuncionarioAtendente As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property NumMatricula As String
    Public Property TotalGeral As Double
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    Public Property ActividadeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property Observacao As String

    Public Property NomeDaTabela23 As String
    Public Property EhProforma23 As Boolean

    ''' <summary>
    ''' Kept so every row built by the listing function receives the same connection string, and so
    ''' the user-name lookups can use it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The proforma flag decides once which table the listing function queries, so a caller wanting
    ''' proforma sales must build the instance with True here.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal EhProForma50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011VendasServicosProf"
        Else
            NomeDaTabela23 = "tb011VendasServicos"
        End If
    End Sub

    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal UsuarioMesmo50 As String,
                                                            ByVal Eh_Proforma50 As Boolean, ByVal DiasParaVencer50 As String, ByVal OMundoEhColorido50 As Boolean) As List(Of RelatoriosPsMecanicosModDetalhado01)
        Dim conec As New OleDb.OleDbConnection
        Dim comm As New OleDb.OleDbCommand
        Dim strCriterio As String

        Dim Listacolunas As String
        Dim Listacolunas2 As String
        Dim ColunasMix As String
        Dim Sintaxe As String

        conec.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conec.Open()
        Try

        ' The dates are joined as text in the current culture's format and re-read by CDATE in the
        ' database, so both sides must read that format the same way. BETWEEN makes both ends
        ' inclusive.
        If UsuarioMesmo50 = "Todos" Then
            strCriterio = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            strCriterio = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND UsuarioMesmo = ?"
        End If

        ' The trailing comma lets the two lists join into one. The column order here fixes the
        ' reader positions 0 to 15 read below, so reordering or inserting a column shifts every
        ' index.
        Listacolunas = "CodigoVendaServico, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        Listacolunas2 = "Usuariomesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, ImpostoDeConsumo, Hora, Minuto, EstadoDoDocumento, Segundo, CodigoDoDocumentoNoSaft"

        ColunasMix = Listacolunas & Listacolunas2

        Sintaxe = "SELECT " & ColunasMix & " FROM " & NomeDaTabela23 & " WHERE Confirmada = True and " & strCriterio & ""

        comm.CommandText = Sintaxe
        comm.CommandType = CommandType.Text
        comm.Connection = conec
        ' The parameter is added only when the criterion contains the placeholder. OleDb binds
        ' placeholders by position, so the name given here is not what matches it.
        If UsuarioMesmo50 <> "Todos" Then
            comm.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))
        End If

        Dim DR As OleDb.OleDbDataReader
        DR = comm.ExecuteReader

        Dim TotalGeral As Double = 0
        Dim TotalDeDivida As Double = 0
        Dim TotalGuardarEmVendas As Double = 0
        Dim BD_Lista = New List(Of RelatoriosPsMecanicosModDetalhado01)
        Dim contador As Integer = 0
        While DR.Read

            ' Each row is a new instance carrying the same connection string and proforma flag as
            ' this one.
            Dim Dados = New RelatoriosPsMecanicosModDetalhado01(String_de_conexao_local80, EhProforma23)

            contador += 1
            ' The counter numbers rows in read order, starting at 1.
            Dados.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 3)

            ' Values are read by position. A database null reaching CDbl, CDate, CInt or CStr
            ' throws an InvalidCastException, which ends the whole listing.
            Dados.CodigoVenda = DR(0)
            Dados.CodigoCliente = DR(1)
            Dim NomeCliente As String = DR(2)
            Dados.ValorDaVendaSemIva = CDbl(DR(3))
            Dados.DataDaVenda = CDate(DR(4))
            Dados.UsernameEmissor = CStr(DR(5))
            Dados.ValorAPagarAPrazo = CDbl(DR(6))
            Dados.ValorPagoNaCaixa = CDbl(DR(7))
            Dados.ValorPagoNoBanco = CDbl(DR(8))
            Dados.ValorDesconto = CDbl(DR(9))
            Dados.ImpostoDeConsumo = CDbl(DR(10))
            Dim Hora1 As Integer = CInt(DR(11))
            Dim Minuto1 As Integer = CInt(DR(12))
            Dados.EstadoDeAnulado = CStr(DR(13))
            Dim Segundo1 As Integer = CInt(DR(14))

            Dados.NumeroFacturaATG = CStr(DR(15))


            Dados.FoiEfectivado = False '´Por enquanto
            ' Example: 1000 without tax plus 140 consumption tax gives 1140, and a 40 discount
            ' leaves a net value of 1100.
            Dados.ValorDaVendaComIva = Dados.ValorDaVendaSemIva + Dados.ImpostoDeConsumo
            Dados.ValorLiquido = Dados.ValorDaVendaComIva - Dados.ValorDesconto
            Dados.ValorLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Dados.ValorLiquido, False, "AOA", 4)

            Dados.Observacao = "Normal"
            ' The string of days is converted implicitly to a number, so non-numeric text throws
            ' here. Example: a sale on 1 March with "30" falls due on 31 March.
            Dim Dta_Venc As Date = Dados.DataDaVenda.AddDays(DiasParaVencer50)
            ' The checks run in this order: annulled first, then effected, then the due date. The
            ' colour chosen here may still be replaced just below.
            If Dados.EstadoDeAnulado <> "A" Then '_____________NÃO.ESTAO.ANULADAS
                If Dados.FoiEfectivado = True Then
                    Dados.EstadoObservacao = "Efectivada" 'OBSERVACAO NORMAL SOBRE SE TRATA DE UMA VENDA EDITADA.
                    Dados.CorDoEstado = "Blue"
                Else
                    ' The comparison is strictly earlier than today, so a sale falling due today
                    ' still shows "Em curso".
                    If Dta_Venc < Now.Date Then '_______________VIRADO.EXPIRADO
                        Dados.EstadoObservacao = "Vencida" 'OBSERVACAO VENDA EDITADA E VIRADO_EXPIRADO.
                        Dados.CorDoEstado = "Purple"
                    Else '________________________________________________________ACTUAL
                        Dados.EstadoObservacao = "Em curso" 'OBSERVACAO NORMAL, DA.VENDA ACTUAL 
                        Dados.CorDoEstado = "Black"
                    End If
                End If
            Else '____________________________________________________________ANULADAS
                Dados.EstadoObservacao = "Anulada" 'OBSERVACAO VENDA ANULADA.
                Dados.CorDoEstado = "Red"
            End If

            ' Without colour every status prints black, while the status text stays as set above.
            If OMundoEhColorido50 = False Then
                Dados.CorDoEstado = "Black"
            End If

            Dados.DataHoraVenda = Tempo.Criar_data_Completa_Em_TEXTO(Dados.DataDaVenda, Hora1, Minuto1, Segundo1)

            ' The amount already paid is bank plus cash. The deferred amount is not included.
            Dados.ValorJaLiquidado = (Dados.ValorPagoNoBanco) + (Dados.ValorPagoNaCaixa)
            ' The global rates are percentages. Example: with a rate of 1, a net value of 1100
            ' gives a stamp tax of 11.
            Dados.ImpostoDeSelo = Dados.ValorLiquido * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
            Dados.ImpostoDeSeloApazo = Dados.ValorAPagarAPrazo * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
            Dados.ImpostoDeSeloJaPago = Dados.ValorJaLiquidado * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
            Dados.ImpostoIndustrial = Dados.ValorJaLiquidado * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A2_Imposto_Industrial / 100)

            Dados.TotalGeral = TotalGeral

            Dados.NomeCliente = NomeCliente

            ' Company and header data are copied into every row, so the report can take them from
            ' any row.
            Dados.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Dados.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            Dados.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Dim NTT As String
            NTT = "NIF: " + NAVEGANDO.NÓS_SOMOS.Contribuinte & vbCrLf
            Dim ENDRST As String
            ENDRST = "ENDEREÇO: " + NAVEGANDO.NÓS_SOMOS.Endereco & vbCrLf
            Dim MAILT As String
            MAILT = "EMAIL: " + NAVEGANDO.NÓS_SOMOS.Email & vbCrLf
            Dim TELT As String
            TELT = "TELEFONE: " + NAVEGANDO.NÓS_SOMOS.Telefones
            Dados.CabecalhoDoRelatorio = NTT & ENDRST & MAILT & TELT


            Dados.UsernameImpressor = EU2.USER_NAME
            ' Both name lookups run once per row and use the constructor's connection string,
            ' which adds database round trips as the list grows.
            Dados.NomeDoImpressor = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(String_de_conexao_local80, EU2.USER_NAME)
            Dados.Periodo = Data_Inicio50 & " - " & Data_Fim50

            Dados.RodapePublicidadeJALNEVAN = (NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE)

            Dados.NomeFuncionarioAtendente = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(String_de_conexao_local80, Dados.UsernameEmissor)

            Dados.NomeDoResponsavel = UCase(NAVEGANDO.NÓS_SOMOS.Gerente)
            Dados.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Dados.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            Dados.TituloDoRelatorio = "RELATÓRIO DE P. DE SERVÍÇOS"
            Dados.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            ' The signature date always comes from today's clock, not from the reported period.
            Dim Dia_da_assinatura = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim M_da_Assinatura As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            Dados.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) + ", AOS " & Dia_da_assinatura _
                & " DE " & (M_da_Assinatura) & " DE " & Now.Year

            BD_Lista.Add(Dados)

        End While

        ' The Finally block closes the connection before the list reaches the caller, and it also
        ' runs when any step above throws.
        Return BD_Lista
        Finally
            conec.Close()
        End Try
    End Function


End Class
