' Builds the rows of a printable delivery note for one asset exit. LISTAR_PRODUTOS reads every
' detail line of the exit joined to its header, looks up each asset's designation, and gets the
' department heading through BUSCAR_ARTIGO. It stamps company, user and signature data onto every
' row, so the report can take header fields from any row. Each query opens its own connection from
' a connection string and closes it in a Finally block, even when a read throws. The instance
' LISTAR_PRODUTOS is called on only serves as the row counter; the returned rows are new
' instances.
Imports System.Data.OleDb
Public Class ImprimirBemENTREGAS
    Public Property NumeroOrdem As String
    Public Property CodigoImobilizado As String
    Public Property CodigoImobilizadoManual As String
    Public Property NomeImobilizado As String
    Public Property CodigoCategoriaImobilizado As String
    Public Property CodigoTipoImobilizado As String
    Public Property CodigoDepartamento As String
    Public Property NomeDepartamento As String
    Public Property CodigoFuncionarioReceptor As String
    Public Property NomeFuncionarioReceptor As String
    Public Property CorDoImobilizado As String
    Public Property CorDoEstado As String
    Public Property EstadoImobobilizado As String
    Public Property DataEntrega As DateTime
    Public Property DataDataEntregaTexto As String
    Public Property QuantidadeEntregue As Integer
    Public Property QuantidadeEntregueTexto As String
    Public Property NifdaEmpresa As String
    Public Property EnderecoEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EmailEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUtilizador As String
    Public Property TituloDoRelatorio As String
    Public Property AssinaturaDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property MundoEhColorido As Boolean
    Public Property CabecalhoDoReceptor As String
    ''' <summary>
    ''' Returns one row per detail line of the exit, ordered by D.Numeracao; an exit with no detail
    ''' lines gives an empty list. OMundoEhColorido50 is copied onto every row and, when False,
    ''' forces the state colour to Black.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(IdVenda50 As String, OMundoEhColorido50 As Boolean) As List(Of ImprimirBemENTREGAS)
        Dim Moeda = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim VencimentoDaFatura As String
        Dim Condicao As String
        Dim Ordem As String
        VencimentoDaFatura = "D.Numeracao"
        ' The two tables are listed in FROM and joined by this condition. The ? is bound by
        ' position in OleDb, so the parameter name given below plays no part in matching.
        Condicao = " WHERE D.CodigoSaidaImobilizadoNasSaidas = S.CodigoSaidaImobilizado AND CodigoSaidaImobilizadoNasSaidas = ?"
        Ordem = " ORDER BY " & VencimentoDaFatura
        Dim CONN As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand
        CONN.ConnectionString = Variaveis_de_Conexao.dalbenia.String_de_Conexao
        CONN.Open()
        Try
        Dim READER As OleDb.OleDbDataReader
        ' The column order matters because the loop reads by index: 1 is the detail code, 2 the
        ' quantity, 3 the asset code and 5 the department code.
        Dim CAMPOS1 = "D.CodigoSaidaImobilizadoNasSaidas, D.CodigoSaidaImobilizadoDetalhe, D.Quantidade,"
        Dim CAMPOS2 = "D.CodigoImobilizadoNosDetalhesSaida,"
        Dim CAMPOS3 = "S.CodigoFuncionarioEntrega, S.CodigoDepartamentoNasSaidas, S.UsernameEntrega,"
        Dim CAMPOS4 = "S.CodigoSaidaImobilizado, S.DataSaidaImobilizado, S.DataHoraSaidaImobilizado, S.EstadoDaSaida"
        Dim Campos = CAMPOS1 & CAMPOS2 & CAMPOS3 & CAMPOS4
        Dim SQL As String
        Dim F = Condicao & Ordem
        SQL = "SELECT " & Campos & " FROM tb06ImobilizadoSaidaDetalhes as D, tb06ImobilizadoSaida as S" & F & ""
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONN
        CMD.Parameters.AddWithValue("@IdVenda", IdVenda50)
        READER = CMD.ExecuteReader
        Dim VALOR = 0.0
        Dim Lista As New List(Of ImprimirBemENTREGAS)
        Dim I = 0
        ' This counter lives on the calling instance and is restarted here, so repeated calls on
        ' the same instance each number from one.
        NumeroOrdem = 0
        Do While READER.Read

            NumeroOrdem = NumeroOrdem + 1
            Dim X As New ImprimirBemENTREGAS
            X.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            X.CodigoCategoriaImobilizado = READER(1)
            X.CodigoImobilizado = READER(2)
            X.QuantidadeEntregue = CInt(READER(2))


            ' Index 3 is the asset code used by the designation lookup below; it replaces the
            ' value set from index 2.
            X.CodigoImobilizado = READER(3)
            X.CodigoDepartamento = READER(5)
            Dim YM As New Lanrobex.Imobilizado(X.CodigoImobilizado)
            ' The designation comes from the object returned by BUSCAR_UM_IMOBILIZADO, which
            ' replaces the instance built on the line before.
            YM = Lanrobex.Imobilizado.BUSCAR_UM_IMOBILIZADO(Variaveis_de_Conexao.dalbenia.String_de_Conexao, X.CodigoImobilizado)
            X.NomeImobilizado = YM.Designacao
            ' For example, a quantity of 4 gives "4 UN".
            X.QuantidadeEntregueTexto = X.QuantidadeEntregue & " UN"

            ' Red applies only when EstadoImobobilizado reads AVARIADO in any letter case. Every
            ' other value gives green, including an unset one, since UCase of Nothing yields an
            ' empty string.
            If UCase(X.EstadoImobobilizado) = "AVARIADO" Then
                X.CorDoEstado = "Red"
            Else
                X.CorDoEstado = "green"
            End If

            If OMundoEhColorido50 = False Then
                X.CorDoEstado = "Black"
            End If



            X.MundoEhColorido = OMundoEhColorido50

            ' The heading is the department's article and name on two lines, uppercased, and costs
            ' one extra query per row.
            X.CabecalhoDoReceptor = UCase(BUSCAR_ARTIGO(Variaveis_de_Conexao.dalbenia.String_de_Conexao, X.CodigoDepartamento))

            X.TituloDoRelatorio = "ASSUNTO: NOTA DE ENTREGUE"


            X.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            X.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            X.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            X.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NifEmpresa = "NIF: " & X.NifdaEmpresa & vbCrLf
            Dim EnderecoEmpresa = "ENDEREÇO: " & X.EnderecoEmpresa & vbCrLf
            Dim EmailEmpresa = "EMAIL: " & X.EmailEmpresa & vbCrLf
            Dim TelefoneEmpresa = "TELEFONE: " & X.TelefoneEmpresa
            ' Four labelled lines are joined by vbCrLf, with no line break after the telephone.
            X.CabecalhoDoRelatorio = NifEmpresa & EnderecoEmpresa & EmailEmpresa & TelefoneEmpresa


            X.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            X.NomeDeUsuario = EU2.USER_NAME
            X.AssinaturaDoResponsavel = "---"
            ' NomeDoUtilizador takes the placeholder signature, not the user name read from EU2.
            X.NomeDoUtilizador = X.AssinaturaDoResponsavel

            X.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Dim DiaExtenso = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesExtenso = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Built from the clock at call time as the uppercased province, then ", AOS ", the
            ' day, " DE ", the month name, " DE " and the year.
            X.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DiaExtenso & " DE " & MesExtenso & " DE " & Now.Year
            X.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo path joins the company photo folder and the file name with a forward slash.
            X.FotoDados = Variaveis_de_Conexao.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Lista.Add(X)
        Loop

        Return Lista
        Finally
            CONN.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the department's heading article and name and returns them joined by vbCrLf. The
    ''' result of Read is not checked, so an unknown department code, or a NULL in either column,
    ''' makes GetString throw; the Finally block still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_ARTIGO(St50 As String, IdDepartamento50 As String) As String
        Dim CONN As New System.Data.OleDb.OleDbConnection
        Dim CMD As New System.Data.OleDb.OleDbCommand
        CONN.ConnectionString = St50
        CONN.Open()
        Try
        Dim READER As System.Data.OleDb.OleDbDataReader
        Dim T As String
        T = "SELECT ArtigoParaCabecalho, NomeDepartamentoParaCabecalho FROM tb02Departamentos WHERE CodigoDepartamento = ?"
        CMD.CommandText = T
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONN
        CMD.Parameters.AddWithValue("@IdDepartamento", IdDepartamento50)

        READER = CMD.ExecuteReader
        READER.Read()
        Dim Art As String
        Dim Dep As String
        Art = READER.GetString(0)
        Dep = READER.GetString(1)
        Return Art & vbCrLf & Dep
        Finally
            CONN.Close()
        End Try
    End Function
End Class
