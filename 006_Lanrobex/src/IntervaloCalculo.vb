Imports System.Data.OleDb
''' <summary>
''' Day totals for one break category of one employee. Results come back as a new instance, not on
''' this one.
''' </summary>
Public Class IntervaloCalculo
    Public TotalTempoMaximo As Integer
    Public TotalTempoMinimo As Integer
    Public TotalTempoIntervalo As Integer
    Public TotalExcessoDeIntrvalos As Integer

    Private Property String_de_conexao_local As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Adds up the TempoDecorrido of the employee's non-deleted breaks in the given category on the
    ''' given date. Each break is loaded by its code. The category's minimum and maximum come with it,
    ''' and the excess is the part of the total above that maximum.
    ''' </summary>
    Public Function BUSCAR_SOMATORIO_DESTE_TIPO_DE_INTERVALO_NO_DIA(ByVal iDcATEGORIA50 As String, ByVal Data50 As Date, ByVal iDfUNC50 As String) As IntervaloCalculo
        Dim MyRetorno As New IntervaloCalculo(String_de_conexao_local)
        Dim TempoMaximoCalculado As Integer = 0
        Dim TempoMinimoCalculado As Integer = 0
        Dim TotalTempoIntervalo As Integer = 0
        Dim subestrativo_Minutos_trabalhados As Integer = 0
        'BUSCA DIRECTAMENTE NA BASE DE DADOS

        Using cn As New OleDbConnection
        Using cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds1 As String
        Dim ConsultaSQL As String
        Filds1 = "CodigoIntervaloDoFuncionario"
        ' The date is passed as a parameter. The three
        ' positional parameters must be added in this order: date, category, then employee.
        Dim WHERE As String = " WHERE Excluido = False AND CDATE(DataRegisto) = ?" &
                                    " AND CodigoCategoriaIntervalo = ? AND CodigoFuncionario = ?"
        Dim FILD As String = Filds1
        ConsultaSQL = "SELECT " & FILD & " FROM tb02IntervalosDoFuncionario" & WHERE & "" : ConsultaSQL = ConsultaSQL
        cmd.CommandText = ConsultaSQL : cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.Add("@DataRegisto", OleDbType.Date).Value = Data50.Date
        cmd.Parameters.AddWithValue("@CodigoCategoria", If(iDcATEGORIA50, String.Empty))
        cmd.Parameters.AddWithValue("@CodigoFuncionario", If(iDfUNC50, String.Empty))
        Using dr As OleDbDataReader = cmd.ExecuteReader()
        Dim ListaInterval As New List(Of IntervalosDoFuncionario)
        While dr.Read()
            Dim MyIntervaloE As New IntervalosDoFuncionario(String_de_conexao_local)
            Dim MyIntervaloAcompanhado As New IntervalosDoFuncionario(String_de_conexao_local)
            MyIntervaloAcompanhado = MyIntervaloE.BUSCAR_UM_INTERVALO(dr.GetString(0))
            TotalTempoIntervalo = TotalTempoIntervalo + MyIntervaloAcompanhado.TempoDecorrido
            ListaInterval.Add(MyIntervaloAcompanhado)
        End While
        End Using
        ' The category's minimum and maximum, against which the day's total is measured.
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT TempoMinimo, TempoMaximo FROM tb02CategoriasDeIntervalo WHERE CodigoCategoriaIntervalo = ?"
        cmd.Parameters.AddWithValue("@CodigoCategoria", If(iDcATEGORIA50, String.Empty))
        Using dr As OleDbDataReader = cmd.ExecuteReader()
        If dr.Read() Then
            TempoMinimoCalculado = CInt(dr(0))
            TempoMaximoCalculado = CInt(dr(1))
        End If
        End Using
        End Using
        cn.Close()
        End Using
        ' The difference is floored at 0, so TotalExcessoDeIntrvalos is never negative.
        Dim Analise As Integer = TotalTempoIntervalo - TempoMaximoCalculado
        If Analise > 0 Then
            subestrativo_Minutos_trabalhados = Analise
        Else
            subestrativo_Minutos_trabalhados = 0
        End If
        MyRetorno.TotalTempoMaximo = TempoMaximoCalculado
        MyRetorno.TotalTempoMinimo = TempoMinimoCalculado
        MyRetorno.TotalTempoIntervalo = TotalTempoIntervalo
        MyRetorno.TotalExcessoDeIntrvalos = subestrativo_Minutos_trabalhados
        Return MyRetorno
    End Function
End Class
