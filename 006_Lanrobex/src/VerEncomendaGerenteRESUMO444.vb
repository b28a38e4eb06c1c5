' Loads sales orders from the OleDb table tb03Encomendas and turns each row into an instance of
' this same class, which serves as both the record and the loader. The constructor stores a
' connection string that LISTAR_VENDAS uses to open a connection, build a filtered SELECT TOP
' query, read the rows by column position and derive totals, payment state and a document-type
' name for each row. The connection is closed in a Finally block whether the read succeeds or
' fails.
Imports System.Data.OleDb

Public Class VerEncomendaGerenteRESUMO444
    Public Property Nº As String
    Public Property Id_Venda As String
    Public Property Valor_bruto_da_Venda_sem_imposto As Double
    Public Property Valor_bruto_da_Venda_com_imposto As Double
    Public Property Desconto As Double
    Public Property Valor_Liquido As Double
    Public Property Imposto_IVA As Double
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property DataVencimento As Date
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Estado_do_Documento As String
    Public Property Id_TipoDoc As String
    Public Property Nome_TipoDoc As String
    Public Property LancTesouraria As Boolean
    Public Property LancContabilidade As Boolean
    Public Property Valor_em_Kilapi As Double
    Public Property Valor_PagoJa As Double
    Public Property Estado_de_pagamento As String
    Public Property Cod_Doc_Saft As String
    Public Property OrigemDoDocumento As String
    Public Property FoiEfectivada As Boolean
    Public Property CodigoVendaRealAGT As String
    Public Property CodigoVendaRealSIGE As String


    ''' <summary>
    ''' Set only by the constructor; LISTAR_VENDAS reads it both to open its connection and to build
    ''' each returned row.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' FiltroComAnd50 is appended raw after the built filters, so it must be empty or begin with "
    ''' and". Returns an empty list when no rows match.
    ''' </summary>
    Public Function LISTAR_VENDAS( _
                                   ByVal FiltroComAnd50 As String, ByVal DataI50 As Date, ByVal DataF50 As Date _
                                   , ByVal TopDeVendasAMostrar50 As Integer, ByVal Username50 As String, ByVal MostrarEfectivados50 As Boolean _
                                 )  As List(Of VerEncomendaGerenteRESUMO444)

        Dim LinhaDeComando50, Cmp1, Cmp2, Cmp3, Cmp4 As String
        Dim FiltroLocal As String

        Dim ComLocal50 As New OleDbConnection
        Dim Comando50 As New OleDbCommand
        ComLocal50.ConnectionString = String_de_conexao_local80
        ComLocal50.Open()
        Try

        'TODOS OS CAMPOS COM EXCEPÇÃO DO NUMERO
        Cmp1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        Cmp2 = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        Cmp3 = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, EstadoDeRectificacaoPorNC, FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige"
        ' Cmp1 and Cmp2 each end with a comma, so plain concatenation yields one valid column
        ' list. The reader below reads by index, so the order here fixes positions 0 to 23.
        Cmp4 = Cmp1 + Cmp2 + Cmp3
        Dim FiltroOPERADOR, FiltroDATAS, FiltroEfectivados As String
        FiltroOPERADOR = " and UsuarioMesmo = ?"
        If UCase(Username50) = "TODOS" Then
            FiltroOPERADOR = ""
        End If
        FiltroEfectivados = " and FoiEfectivada = False" 'Se o utilizador não quer ver now recebidos então delimita-se a pesquisa aos "FoiEfectivada = False"
        If MostrarEfectivados50 = True Then
            FiltroEfectivados = ""
        End If
        ' Both dates are embedded as text and parsed by CDATE inside the query. The username, by
        ' contrast, is passed as a positional parameter.
        FiltroDATAS = " where (CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataI50 & "') AND CDATE('" & DataF50 & "'))"
        FiltroLocal = FiltroDATAS & FiltroOPERADOR & FiltroEfectivados & FiltroComAnd50
        LinhaDeComando50 = "SELECT TOP " & TopDeVendasAMostrar50 & " " & Cmp4 & " FROM tb03Encomendas" & FiltroLocal & ""

        Comando50.CommandText = LinhaDeComando50
        Comando50.CommandType = System.Data.CommandType.Text
        Comando50.Connection = ComLocal50
        ' A parameter is added only when the operator filter contains its "?" placeholder;
        ' otherwise the placeholder count and the parameter count would differ.
        If FiltroOPERADOR <> "" Then
            Comando50.Parameters.AddWithValue("?", If(Username50, ""))
        End If
        Using DARORowS50 As OleDbDataReader = Comando50.ExecuteReader
        Dim AReceber_44 As Double = 0
        Dim lista50 = New List(Of VerEncomendaGerenteRESUMO444)
        Dim MeuContador50 As Integer = 0
        While DARORowS50.Read()
            Dim ler50 As New VerEncomendaGerenteRESUMO444(String_de_conexao_local80)
            MeuContador50 = MeuContador50 + 1
            ' Nº is the 1-based row position, converted by the Torvalor converter with a length
            ' argument of 2.
            ler50.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MeuContador50, 2)
            ler50.Id_Venda = DARORowS50.GetString(0)
            ler50.Id_do_Cliente = DARORowS50.GetString(1)
            ler50.None_do_Cliente = DARORowS50.GetString(2)
            ler50.Valor_bruto_da_Venda_sem_imposto = DARORowS50.GetDouble(3)
            ' A DateTime is stored into a String property here through implicit conversion.
            ler50.Data_da_Venda = DARORowS50.GetDateTime(4)
            Dim UsuarioMesmo50 As String
            UsuarioMesmo50 = DARORowS50.GetString(5)
            Dim DCom50 As Double
            DCom50 = DARORowS50.GetDouble(6)
            Dim DFin50 As Double
            DFin50 = DARORowS50.GetDouble(7)
            ler50.Desconto = DCom50 + DFin50
            ler50.Imposto_IVA = DARORowS50(8)
            ler50.Hora = DARORowS50.GetInt32(9)
            ler50.Minuto = DARORowS50.GetInt32(10)
            ler50.Estado_do_Documento = DARORowS50(11)

            ler50.LancTesouraria = DARORowS50(12)
            ler50.LancContabilidade = DARORowS50(13)

            Dim Valor_em_Kilapi50 As String
            Valor_em_Kilapi50 = DARORowS50(14)
            ler50.Id_TipoDoc = DARORowS50(15)


            ler50.Valor_em_Kilapi = DARORowS50(16)
            ler50.Cod_Doc_Saft = DARORowS50(17)
            ler50.DataVencimento = DARORowS50(18)
            ler50.OrigemDoDocumento = DARORowS50(19)

            Dim EstadoDeRectifi As String
            EstadoDeRectifi = UCase(DARORowS50(20))

            ler50.FoiEfectivada = DARORowS50(21)
            ler50.CodigoVendaRealAGT = DARORowS50(22)
            ler50.CodigoVendaRealSIGE = DARORowS50(23)


            ' Example: a 1000 sale, 140 IVA and discounts of 50 + 10 give a gross of 1140 and a
            ' net of 1080. With 300 outstanding, Valor_PagoJa is 780 and the state is PP.
            ler50.Valor_bruto_da_Venda_com_imposto = ler50.Valor_bruto_da_Venda_sem_imposto + ler50.Imposto_IVA
            Dim ValorParcialRealADeduzir As Double
            ValorParcialRealADeduzir = ler50.Valor_bruto_da_Venda_com_imposto - ler50.Desconto
            ' The net passes through a two-decimal text format before being stored as a Double,
            ' while Valor_PagoJa uses the unformatted value.
            ler50.Valor_Liquido = Format(ValorParcialRealADeduzir, "###,##.00")

            ler50.Valor_PagoJa = ValorParcialRealADeduzir - ler50.Valor_em_Kilapi

            ' A zero or negative outstanding amount gives TP. An outstanding amount equal to the
            ' formatted net gives NP, and anything else gives PP.
            If ler50.Valor_em_Kilapi <= 0 Then
                ler50.Estado_de_pagamento = "TP"
            Else
                If ler50.Valor_em_Kilapi = ler50.Valor_Liquido Then
                    ler50.Estado_de_pagamento = "NP"
                Else
                    ler50.Estado_de_pagamento = "PP"
                End If
            End If

            ' Only FT, FR and VD get specific names; any other code, including an empty one,
            ' becomes "Outro".
            If ler50.Id_TipoDoc = "FT" Then
                ler50.Nome_TipoDoc = "Factura"
            Else
                If ler50.Id_TipoDoc = "FR" Then
                    ler50.Nome_TipoDoc = "Factura/Recibo"
                Else
                    If ler50.Id_TipoDoc = "VD" Then
                        ler50.Nome_TipoDoc = "Venda à Dinheiro"
                    Else
                        ler50.Nome_TipoDoc = "Outro"
                    End If
                End If
            End If
            lista50.Add(ler50)
        End While
        ' Returning inside Using disposes the reader first, and then the Finally block closes the
        ' connection.
        Return lista50
        End Using
        Finally
            ComLocal50.Close()
        End Try
    End Function

End Class
