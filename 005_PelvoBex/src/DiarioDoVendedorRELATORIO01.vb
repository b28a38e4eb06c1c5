' Builds the rows of a daily cash summary report for one user and one day, reading from an OLE DB
' database. The listing method queries tb05CaixasIndividual for records that match the date and
' the user. For each record it creates a new instance of this same class as a report row. It fills
' that row with cash box codes, balances formatted as AOA amounts, company details, a header, a
' fixed title and a signature line. For every row it also calls the second method, which opens its
' own connection and reads a ValorCaixa amount from tb08Gastos for the same date and user; that
' amount feeds the day and closing balances. Both methods use the connection string given to the
' constructor, which is also handed to every row object.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Data.OleDb
Imports System.Security.Cryptography 'para conseguir encriptar textos em  sha256
Imports Microsoft.Win32
Imports System.Runtime.CompilerServices.RuntimeHelpers
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Lanrobex
Imports Lanrobex.programador

''' <summary>
''' The class is both the report row (the properties) and the query service that produces rows. The
''' properties are filled only on the new objects the listing method creates, never on the instance
''' the methods run on.
''' </summary>
Public Class DiarioDoVendedorRELATORIO01
    Public Property NumeroOrdem As String
    Public Property CodigoCaixa As String
    Public Property CodigoCaixaIndividual As String
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorCliente As Double
    Public Property SaldoInicial As String
    Public Property SaldoFinal As String
    Public Property SaldoDoDia As String
    Public Property DataRegistoDiarioTexto As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String
    Public Property InfoCertificadoAGT As String
    Public Property LegendaModoDeUso As String
    Public Property CabecalhoDoRelatorio As String

    Public Property AnoFiscal As Integer
    Public Property NIFDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String

    Public Property RodapePublicidadeJALNEVAN As String
    Public Property ApelidoDoIC As String
    ''' <summary>
    ''' Each method opens a fresh OleDbConnection from this string, and every row object is
    ''' constructed with it too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    '//DEFINIR MÉTODO CONSTUTOR
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns one row per matching record, numbered in read order, or an empty list when nothing
    ''' matches. Exceptions from reading or converting go to the caller, after the Finally has
    ''' closed the connection.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(ByVal Data_Inicio50 As Date, ByVal UsuarioMesmo50 As String) As List(Of DiarioDoVendedorRELATORIO01)
        Dim sqlg As String
        Dim Strng As String
        Dim connDatabase As OleDbConnection
        Dim dbcommDatabase As OleDbCommand
        Dim dbdataReader As OleDbDataReader

        Dim M As New Lanrobex.VendasOuPsDoUsuario(String_de_conexao_local80)


        connDatabase = New OleDbConnection
        dbcommDatabase = New OleDbCommand

        connDatabase.ConnectionString = String_de_conexao_local80
        ' Open is called before the Try, so a failed connection throws straight to the caller, and
        ' there is nothing to close.
        connDatabase.Open()
        Try
        '=========================================================================================================================

        'FILTRANDO PELA DATA ENTRE SI
        Dim strFILTROdatasqlEntre As String = "CDATE(DataRegistoDiario) = CDATE(?) AND UsuarioMesmo = ?"

        '==========================================================================================================================

        sqlg = "CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario, ValorInicial, ValorFinal"

        Strng = "SELECT " & sqlg & " FROM tb05CaixasIndividual WHERE " & strFILTROdatasqlEntre & ""



        dbcommDatabase.CommandText = Strng
        dbcommDatabase.CommandType = CommandType.Text
        dbcommDatabase.Connection = connDatabase
        ' OLE DB binds "?" placeholders by position, not by name, so the date must be added before
        ' the user to match the WHERE clause. The date is passed as text from CStr, which uses the
        ' current culture, and CDATE in the query converts it back.
        dbcommDatabase.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        ' A Nothing user becomes an empty string so the parameter always has a value; it then
        ' matches only rows whose UsuarioMesmo is empty.
        dbcommDatabase.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        dbdataReader = dbcommDatabase.ExecuteReader()
        '==========================================================================================================================




        Dim numero As System.Int32 = 0
        Dim NUMERO_CRESCENTE As String = ""
        '========================================================================
        '==== DECLARAR UMA VARIAVEL DO TIPO LIST PARA PASSAR OS  PARAMETROS ====== 
        Dim Linhas_detalhado As New List(Of DiarioDoVendedorRELATORIO01)
        '=========================================================================

        '============================================================================
        Dim Objecto As DiarioDoVendedorRELATORIO01
        Dim Pasta_de_Fotos As String
        Dim Pasta_onde_reside_o_programa As String
        Dim Caminho_Completo_Logotipo As String


        Dim ValorCaixa As Double
        Dim ValorBanco As Double
        Dim ValorCliente As Double

        Dim SaldoInicial As Double
        Dim SaldoFinal As Double
        Dim SaldoDoDia As Double

        Dim _Cabecalho As String

        Dim Campo_NIF As String
        Dim Campo_Endereco As String
        Dim Campo_Email As String
        Dim Campo_Telefone As String

        Dim Codigo_Completo As String

        Dim LISTA_ID As New List(Of String)
        Dim NomeEmpresa As String
        Dim CaminhoLogoTipo As String

        Dim NIF As String
        Dim Endereco As String
        Dim Email As String
        Dim Telefones As String

        Dim NomeProvincia As String

        Dim LegendaModoUso As String
        Dim TituloCertificadoAGT As String


        '=============================
        Dim VendasOuPs As List(Of VendasOuPsDoUsuario)

        '=========================================================================
        Dim Mes As String
        Dim _Data_Assinatura_ As String
        '=========================================================================


        While dbdataReader.Read()


            ' Each record gets its own instance, built with the same connection string, and that
            ' instance becomes the row added to the list.
            Objecto = New DiarioDoVendedorRELATORIO01(String_de_conexao_local80)

            numero = numero + 1
            ' numero counts the records read, starting at 1, and is converted with a length of 2
            ' to give NumeroOrdem.
            NUMERO_CRESCENTE = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numero, 2)

            Objecto.NumeroOrdem = NUMERO_CRESCENTE
            ' Columns are read by position in the SELECT order. A DBNull in any of these five
            ' columns throws when it is converted to String or Double, which ends the whole
            ' listing.
            Objecto.CodigoCaixa = dbdataReader(0)
            Objecto.CodigoCaixaIndividual = dbdataReader(1)
            Objecto.DataRegistoDiarioTexto = dbdataReader(2)
            ' ValorInicial (column 3) goes into the local ValorBanco, and ValorFinal (column 4)
            ' goes into the local ValorCaixa. These locals shadow the class properties of the same
            ' names, which stay unset on the row.
            ValorBanco = dbdataReader(3)
            ValorCaixa = dbdataReader(4)


            Dim ValorCaixaRecebidoNoDia As Double

            ' The lookup runs once per record with the same date and user, so every row from one
            ' call gets the same amount. Each lookup opens a second connection while this reader
            ' is still open.
            ValorCaixaRecebidoNoDia = Me.BUSCAR_DINHEIRO_RECEBIDO_HOJE(Data_Inicio50, UsuarioMesmo50)


            ' The opening balance is ValorInicial, the day's amount is the looked-up value, and
            ' the closing balance is their sum. For example, ValorInicial 1000 with 250 found
            ' gives 1000, 250 and 1250.
            SaldoInicial = ValorBanco
            SaldoFinal = (ValorCaixaRecebidoNoDia + ValorBanco)
            SaldoDoDia = ValorCaixaRecebidoNoDia
            ' The three balances are stored as text after the Torvalor converter formats them with
            ' False, "AOA" and 4, so users of the row get strings, not numbers.
            Objecto.SaldoInicial = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoInicial, False, "AOA", 4)
            Objecto.SaldoFinal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoFinal, False, "AOA", 4)
            Objecto.SaldoDoDia = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoDoDia, False, "AOA", 4)



            '==============================================================================================================
            'NOME DA EMPRESA
            Objecto.RodapePublicidadeJALNEVAN = DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            Objecto.InfoCertificadoAGT = DEFINIR_INFO_CERTIFICADO_AGT("")
            Objecto.NomeDeUsuario = UsuarioMesmo50
            'NOME DO RESPONSAVEL 
            Objecto.NomeDoResponsavel = EU2.NOME_COMPLETO
            '==============================================================================================================
            'DEFININDO AS INFO DA EMPRESA (NIF, ENDEREÇOS, EMAIL E TELEFONES

            Dim _NomeEmpressa_ As String
            Dim _NIF_Empresa_ As String
            Dim _Endereco_Empresa_ As String
            Dim _Email_Empresa_ As String
            Dim _Telefone_Empresa_ As String
            Dim _Apelido_IC_ As String


            'resetando
            _NIF_Empresa_ = ""
            _Endereco_Empresa_ = ""
            _NomeEmpressa_ = ""
            Caminho_Completo_Logotipo = ""
            Pasta_onde_reside_o_programa = ""
            _Telefone_Empresa_ = ""
            _Email_Empresa_ = ""
            LegendaModoUso = ""
            LegendaModoUso = ""
            '----------------------------------------------------


            _NIF_Empresa_ = NAVEGANDO.NÓS_SOMOS.Contribuinte
            _Email_Empresa_ = NAVEGANDO.NÓS_SOMOS.Email
            _Telefone_Empresa_ = NAVEGANDO.NÓS_SOMOS.Telefones
            _Endereco_Empresa_ = NAVEGANDO.NÓS_SOMOS.Sede
            _NomeEmpressa_ = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Caminho_Completo_Logotipo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            Pasta_onde_reside_o_programa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
            ' LegendaModoUso is only ever set to an empty string above, so this property is always
            ' empty.
            Objecto.LegendaModoDeUso = LegendaModoUso

            'SAIDA>>
            Objecto.NIFDaEmpresa = _NIF_Empresa_
            Objecto.EmailDaEmpresa = _Email_Empresa_
            Objecto.DadoTelefonico = _Telefone_Empresa_
            Objecto.EnderecoDaEmpresa = _Endereco_Empresa_
            '---------------------------------------------------------------------------------------------
            'Na seção do cabeçalho
            '=============================================================================================================
            'DEFININDO O CABEÇALHO DO RELATÓRIO
            Objecto.RodapePublicidadeJALNEVAN = DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            Objecto.InfoCertificadoAGT = DEFINIR_INFO_CERTIFICADO_AGT("")

            Objecto.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Objecto.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            ' CaminhoLogo1 comes from the configured full logo path, while FotoDados is built from
            ' the company photo folder plus "/Logo.png".
            Objecto.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            'saida
            Campo_NIF = "NIF: " + Objecto.NIFDaEmpresa + vbCrLf
            Campo_Endereco = "ENDEREÇO: " + Objecto.EnderecoDaEmpresa + vbCrLf
            Campo_Email = "EMAIL: " + Objecto.EmailDaEmpresa + vbCrLf
            Campo_Telefone = "TELEFONE: " + Objecto.DadoTelefonico

            Objecto.CabecalhoDoRelatorio = UCase(Campo_NIF & Campo_Endereco & Campo_Email & Campo_Telefone)

            '----------------------------------------------------------------------------------------------
            'DEFININDO O TITULO DO RELATORIO
            Objecto.TituloDoRelatorio = "DISUMO DE CAIXA"
            'PARA IMPRIMIR NO RODAPE
            'DEFININDO A DATA  DO RELATÓRIO (DATA DO PC)


            '=============================IMPRESSÃO DA DATA=================================================================================================================================================================================================
            Dim DataActual_Dia_String As String
            Dim DataActual_Mes_String As String


            ' The signature date uses the machine clock (Now), not Data_Inicio50, so a report for
            ' an earlier day still carries the current date.
            DataActual_Dia_String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            DataActual_Mes_String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)



            ' Produces text of the form "PROVINCE, AOS day DE month DE year". Only the province is
            ' uppercased here; the month name is used exactly as the lookup returns it.
            _Data_Assinatura_ = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) + ", AOS " + DataActual_Dia_String + " DE " + DataActual_Mes_String + " DE " + CStr(Now.Year)

            Objecto.DataAssinatura = _Data_Assinatura_

            Linhas_detalhado.Add(Objecto)

        End While


        '========================================================================================================================


        connDatabase.Close()
        ' The connection is closed here and again in the Finally. Calling Close on an already
        ' closed OleDbConnection does nothing, so the second call is harmless.
        Return Linhas_detalhado
        Finally
            connDatabase.Close()
        End Try
        '========================================================================================================================

    End Function

    ''' <summary>
    ''' Returns the ValorCaixa of the first matching tb08Gastos record, without summing any further
    ''' matches. It returns 0 when nothing matches or when anything fails, connecting included, so a
    ''' caller cannot tell a failure from an empty day.
    ''' </summary>
    Public Function BUSCAR_DINHEIRO_RECEBIDO_HOJE(ByVal Data_Inicio50 As Date, ByVal UsuarioMesmo50 As String) As Double
        Try
            Dim sqlg As String
            Dim Strng As String
            Dim connDatabase As OleDbConnection
            Dim dbcommDatabase As OleDbCommand
            Dim dbdataReader As OleDbDataReader

            Dim M As New Lanrobex.VendasOuPsDoUsuario(String_de_conexao_local80)


            connDatabase = New OleDbConnection
            dbcommDatabase = New OleDbCommand

            connDatabase.ConnectionString = String_de_conexao_local80
            connDatabase.Open()
            '=========================================================================================================================

            'FILTRANDO PELA DATA ENTRE SI
            Dim strFILTROdatasqlEntre As String = "CDATE(DataRegistoDiario) = CDATE(?) AND UsuarioMesmo = ?"

            '==========================================================================================================================

            sqlg = "ValorCaixa"

            Strng = "SELECT " & sqlg & " FROM tb08Gastos WHERE " & strFILTROdatasqlEntre & ""



            dbcommDatabase.CommandText = Strng
            dbcommDatabase.CommandType = CommandType.Text
            dbcommDatabase.Connection = connDatabase
            ' The same positional rule applies as in the listing query: the date parameter first,
            ' then the user, in the order of the placeholders.
            dbcommDatabase.Parameters.AddWithValue("?", CStr(Data_Inicio50))
            dbcommDatabase.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
            dbdataReader = dbcommDatabase.ExecuteReader()
            '==========================================================================================================================

            Dim Dinheiro_recebido_HOJE As Double

            ' When nothing matches, Read returns False and the function returns 0 without
            ' reading.
            If Not dbdataReader.Read() Then
                connDatabase.Close()
                Return 0
            End If

            ' A DBNull ValorCaixa throws when it is converted to Double, and the Catch turns that
            ' into a result of 0.
            Dinheiro_recebido_HOJE = dbdataReader(0)


            connDatabase.Close()
            Return Dinheiro_recebido_HOJE
            '========================================================================================================================

        Catch ex As Exception
            Return 0

        End Try
    End Function

End Class
