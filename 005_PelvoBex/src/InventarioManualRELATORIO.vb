' Builds the rows of a stock inventory report, with this class serving both as the row type (one
' property per printed field) and as the loader that fills those rows. The loader reads one
' inventory's items from tb03ProdutosDoInventario, optionally only the confirmed ones, and turns
' each record into a row. Each row also carries the company header, footer, signer, title and
' signing-date text, so every row repeats the same page-level values next to its item data. The
' model number chooses between the final inventory layout and the pre-inventory counting sheet.
Imports System.Data.OleDb
Public Class InventarioManualRELATORIO
    Public Property Numeracao As String
    Public Property CodigoInventario As String
    Public Property CodigoItemDoInventario As String
    Public Property CodigoProduto As String
    Public Property NomeProduto As String
    Public Property NomeDoUtilizador As String
    Public Property QuantidadeAntiga As Int32
    Public Property QuantidadeDiminuida As Int32
    Public Property QuantidadeNova As Int32
    Public Property TipoOperacao As String
    Public Property DataHoraConfirmacao As String
    Public Property DataHoraConfirmacaoTexto As String
    Public Property UsernameConfirmacao As String
    Public Property UsernameRegisto As String
    Public Property PrecoCompra As Double
    Public Property PrecoCompraTexto As String
    Public Property DataExpiracao As DateTime
    Public Property DataExpiracaoTexto As String
    Public Property NomeDeUsuario As String
    Public Property NomeFuncionarioAtendente As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property Confirmada As Boolean
    Public Property Foto As String
    Public Property ActividadeDaEmpresa As String
    Public Property NomeDaEmpresa As String
    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property NomeDoAssinante As String
    Public Property Observacao As String
    ''' <summary>
    ''' Set by the constructor and passed on to every row the loader builds; the query itself opens
    ''' its connection from VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao instead.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    ''' <summary>
    ''' Returns one row per matching item, in the order the reader yields them, or an empty list
    ''' when nothing matches. The connection is opened before the Try, so a failed Open throws
    ''' without reaching Finally; once open, Finally closes it even if reading throws.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal CodigoInventario50 As String, ByVal Modelo50 As Int32, ByVal EsconderNaoAlterados50 As Boolean) As List(Of InventarioManualRELATORIO)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()
        Try
        Dim frase_filtro As String = " WHERE CodigoInventario = ?"
        ' When EsconderNaoAlterados50 is True, items whose Confirmado flag is not True are left
        ' out of the result.
        If EsconderNaoAlterados50 = True Then
            frase_filtro = " WHERE CodigoInventario = ? AND Confirmado = True"
        End If

        Dim C01 As String = "CodigoInventario, CodigoProduto, CodigoItemInventario, NomeProduto,"
        Dim C02 As String = "EstoqueAnterior,QuantidadeAlterada, EstoqueActual, Confirmado,"
        Dim C03 As String = "DataHoraConfirmacao, UsernameConfirmacao, PrecoDeCompra, DataExpiracao"
        ' C01 and C02 end with commas so the joined list stays valid. The column order fixes the
        ' reader indexes 0 to 11 used below, so reordering a column means renumbering those
        ' indexes.
        Dim Campos As String = C01 & C02 & C03

        Dim Leitor As OleDb.OleDbDataReader
        Comando.CommandText = "SELECT " & Campos & " FROM tb03ProdutosDoInventario" +
            frase_filtro +
            ""
        ' OleDb binds parameters by position to the ? placeholder, so the name given here is not
        ' what matches it.
        Comando.Parameters.AddWithValue("@CodigoInventario", CodigoInventario50)
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Leitor = Comando.ExecuteReader()
        Dim TotalQta As Double = 0.0
        Dim TotalPrecoCompra As Double = 0.0
        Dim TotalLucro As Double = 0.0

        Dim Lista As New List(Of InventarioManualRELATORIO)
        Dim Registo As Int32 = 0
        While Leitor.Read()
            Registo += 1
            Dim LinhaCabecalho As New InventarioManualRELATORIO(String_de_conexao_local80)
            ' Registo counts rows from 1 and is passed with a length of 3 to form the row number.
            LinhaCabecalho.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Registo, 3)
            LinhaCabecalho.CodigoInventario = Leitor.Item(0)
            LinhaCabecalho.CodigoProduto = Leitor.Item(1)
            LinhaCabecalho.CodigoItemDoInventario = Leitor.Item(2)
            LinhaCabecalho.NomeProduto = Leitor.Item(3)
            LinhaCabecalho.QuantidadeAntiga = Leitor.Item(4)
            LinhaCabecalho.QuantidadeDiminuida = Leitor.Item(5)
            LinhaCabecalho.QuantidadeNova = Leitor.Item(6)
            LinhaCabecalho.Confirmada = Leitor.Item(7)
            ' A null confirmation date or username becomes an empty string rather than DBNull.
            LinhaCabecalho.DataHoraConfirmacao = If(IsDBNull(Leitor.Item(8)), "", Leitor.Item(8))
            LinhaCabecalho.UsernameConfirmacao = If(IsDBNull(Leitor.Item(9)), "", Leitor.Item(9))
            LinhaCabecalho.PrecoCompra = Leitor.Item(10)
            LinhaCabecalho.DataExpiracao = Leitor.Item(11)

            LinhaCabecalho.DataHoraConfirmacaoTexto = LinhaCabecalho.DataHoraConfirmacao
            LinhaCabecalho.UsernameRegisto = LinhaCabecalho.UsernameConfirmacao
            LinhaCabecalho.PrecoCompraTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(LinhaCabecalho.PrecoCompra, False, "AOA", 4)
            LinhaCabecalho.DataExpiracaoTexto = LinhaCabecalho.DataExpiracao
            ' Every row points to the same Logo.png inside the company photo folder.
            LinhaCabecalho.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            Dim A01 As String = "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim A02 As String = "ENDEREÇO: " & NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine
            Dim A03 As String = "EMAIL: " & NAVEGANDO.NÓS_SOMOS.Email & vbNewLine
            Dim A04 As String = "TELEFONE: " & NAVEGANDO.NÓS_SOMOS.Telefones
            ' Four labelled lines joined by vbNewLine; the telephone line has no trailing break.
            LinhaCabecalho.CabecalhoDoRelatorio = A01 & A02 & A03 & A04
            LinhaCabecalho.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            LinhaCabecalho.NomeFuncionarioAtendente = EU2.NOME_COMPLETO
            LinhaCabecalho.NomeDoResponsavel = UCase(NAVEGANDO.NÓS_SOMOS.Gerente)
            LinhaCabecalho.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            LinhaCabecalho.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            LinhaCabecalho.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            ' Called on every row with the same arguments, so each row receives the same signer
            ' text.
            LinhaCabecalho.NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

            ' Only model 1 gets the final-inventory title and a TipoOperacao value; any other
            ' model gets the pre-inventory title with counting instructions in Observacao, and
            ' TipoOperacao stays unset.
            If Modelo50 = 1 Then
                LinhaCabecalho.TituloDoRelatorio = "INVENTÁRIO DE STOCK Nº " & LinhaCabecalho.CodigoInventario
                LinhaCabecalho.Observacao = ""
                ' The sign is inverted for display. QuantidadeDiminuida = -5 gives "+5", 3 gives
                ' "-3", and 0 gives "-0".
                If LinhaCabecalho.QuantidadeDiminuida < 0 Then
                    Dim a As Int32 = (-1) * LinhaCabecalho.QuantidadeDiminuida
                    LinhaCabecalho.TipoOperacao = "+" & a
                Else
                    LinhaCabecalho.TipoOperacao = "-" & LinhaCabecalho.QuantidadeDiminuida
                End If
            Else
                LinhaCabecalho.TituloDoRelatorio = "PRÉ-INVENTÁRIO DE STOCK Nº " & LinhaCabecalho.CodigoInventario
                LinhaCabecalho.Observacao = "Use este documento para fazer a contagem manual no seu armazém e servirá de quia para o inventário no sistema."
            End If
            LinhaCabecalho.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            'data
            Dim NOMElinha1 As String
            Dim DiadaSemana As String
            Dim MesExtenso As String
            Dim DiadaMes As String
            Dim AnoLectivo As Int32
            Dim Semestre As Int32
            DiadaMes = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MesExtenso = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Built from the current clock on each row, for example "<CITY>, AOS 05 DE <month
            ' name> DE <year>", with the day padded to two characters and the month name taken
            ' from the month number.
            LinhaCabecalho.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiadaMes & " DE " & MesExtenso & " DE " & Now.Year
            Lista.Add(LinhaCabecalho)
        End While
        Return Lista
        Finally
            Conexao.Close()
        End Try
    End Function
End Class
