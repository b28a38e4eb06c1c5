' Reads the whole table catalogue tb00MinhasTabelas from the local database into a list of report
' objects, one per catalogue row. LISTAR_TABELAS is Shared and opens its own connection. It copies
' each column into the matching property by position, then fills in the row number, module name
' and colour itself.
Imports System.Data.OleDb
Public Class EstruturaSgbdRELATORIO01
    'em relatorio, recebera a estrutura de todas  tabelas que existe no momento
    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String
    Public Property CodigoEstrutura As String
    Public Property ApelidoDaTabela As String
    Public Property CodigoModulo As String
    Public Property NomeModulo As String
    Public Property NomeDoGrupo As String
    Public Property Comentario As String
    Public Property NomeDaChave As String
    Public Property TipoDeTabela As String
    Public Property NomeTabelaMae As String
    Public Property CorDoFundoDoModulo As String
    Public Property PosicaoGeral As String
    Public Property PosicaoModular As String

    Public Shared Function LISTAR_TABELAS() As List(Of EstruturaSgbdRELATORIO01)
        Dim NomeDoFicheiroLocal As String
        NomeDoFicheiroLocal = Application.StartupPath & "/TorvalorSystem.accdb"

        Dim CONEXAO_LOCAL As String
        CONEXAO_LOCAL = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & NomeDoFicheiroLocal & "'"

        Dim StCriation, StCriation00, ESPACAMENTO, StCriation01, StCriation02 As String
        Dim CONN03 As New OleDb.OleDbConnection
        Dim CMM03 As New OleDb.OleDbCommand

        CONN03.ConnectionString = BUSCAR_STRING_DE_CONEXAO_LOCAL()

        CONN03.Open()

        StCriation00 = "PosicaoGeral, PosicaoModular,"
        StCriation01 = "Grupo, CodigoModulo, CodigoEstrutura, NomeDaTabela, ApelidoDaTabela,"
        StCriation02 = "NomeChavePrimaria, TipoTabela, Comentario"
        ESPACAMENTO = StCriation00 & StCriation01 & StCriation02
        Dim AdiconalCriation As String = ""
        ' Nothing is appended, so the query has no WHERE or ORDER BY. Every catalogue row is
        ' returned, in whatever order the database yields them.
        StCriation = "SELECT " & ESPACAMENTO & " FROM tb00MinhasTabelas" & AdiconalCriation & ""
        CMM03.CommandText = StCriation
        CMM03.CommandType = CommandType.Text
        CMM03.Connection = CONN03

        Dim READER03 As OleDbDataReader = CMM03.ExecuteReader()
        'leio os dados

        Dim ListaDetabelas As New List(Of EstruturaSgbdRELATORIO01)
        Dim NumeroAtual As Integer = 0
        While READER03.Read

            Dim TabelaEncontrada As New EstruturaSgbdRELATORIO01
            ' NumeroOrdem is a String, so the zero-based counter is stored as text: the first row
            ' gets 0 and the second gets 1.
            TabelaEncontrada.NumeroOrdem = NumeroAtual
            ' Positions follow the SELECT list, from 0 PosicaoGeral through 9 Comentario. A DBNull
            ' in any of these columns fails the conversion to String and stops the listing.
            TabelaEncontrada.PosicaoGeral = READER03(0)
            TabelaEncontrada.PosicaoModular = READER03(1)
            TabelaEncontrada.NomeDoGrupo = READER03(2)
            TabelaEncontrada.CodigoModulo = READER03(3)
            TabelaEncontrada.CodigoEstrutura = READER03(4)
            TabelaEncontrada.NomeDaTabela = READER03(5)
            TabelaEncontrada.ApelidoDaTabela = READER03(6)
            TabelaEncontrada.NomeDaChave = READER03(7)
            TabelaEncontrada.TipoDeTabela = READER03(8)
            TabelaEncontrada.Comentario = READER03(9)
            ' No module name column is read, so the module code is copied into NomeModulo. Every
            ' row gets the same background colour.
            TabelaEncontrada.NomeModulo = TabelaEncontrada.CodigoModulo
            TabelaEncontrada.CorDoFundoDoModulo = "Orange"
            ListaDetabelas.Add(TabelaEncontrada)

            NumeroAtual += 1
        End While

        ' Closing the connection also ends READER03. The list is returned even when the catalogue
        ' is empty.
        CONN03.Close()
        Return ListaDetabelas

    End Function

End Class
