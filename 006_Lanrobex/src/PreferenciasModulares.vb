''' <summary>
''' Reads which installable packages are marked in use in tb00Pakages and turns them into per-module
''' on/off flags on a new PreferenciasModulares. Each row's package code sets one local flag, and
''' after the reader and connection are closed those flags are copied to the module properties. The
''' connection string comes from Criar_stringde_conexao_Local, not from a constructor argument.
''' </summary>
Public Class PreferenciasModulares

    Public Sub New()

    End Sub
    Public Property MODULO_VD_ACTIVO As Boolean
    Public Property MODULO_PS_ACTIVO As Boolean
    Public Property MODULO_RH_ACTIVO As Boolean
    Public Property MODULO_CTBL_ACTIVO As Boolean
    Public Property MODULO_TS_ACTIVO As Boolean
    Public Property MODULO_ADMIN_ACTIVO As Boolean
    Public Property ANALITICA As Boolean
    Public Property PATRIMONIO As Boolean

    Public Function CRIA_PREFERENCIAS_GLOBAIS() As PreferenciasModulares

        Dim PreferenciasModulares_Retornada As New PreferenciasModulares
        '--------------------------------

        Dim A As Boolean
        Dim B As Boolean
        Dim C As Boolean
        Dim D As Boolean
        Dim E As Boolean
        Dim F As Boolean
        Dim G As Boolean
        Dim ModulosInstalados As Boolean
        '---------------------------------------
        Dim conex = New OleDb.OleDbConnection
        Dim cmd = New OleDb.OleDbCommand

        conex.ConnectionString = Criar_stringde_conexao_Local()
        conex.Open()
        Dim leitor_ As OleDb.OleDbDataReader = Nothing
        Try

        Dim Campos As String
        Dim Sql As String
        Dim Condicao As String
        Campos = "CodigoPacote, EmUso"
        Condicao = ""

        ' No filter or ordering is applied, so every package row is read; rows whose code matches
        ' no case are ignored.
        Sql = "SELECT " & Campos & " FROM tb00Pakages" & Condicao & ""

        Sql = Sql
        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex

        leitor_ = cmd.ExecuteReader

        While leitor_.Read
            Dim Menu_Novo_ = New PacotesDeInstalacao()
            Dim CodigoPacote As String = leitor_.Item(0)
            ' EmUso is converted to Boolean; a null in that column makes the conversion throw, and
            ' the Finally block still closes the reader and connection.
            Dim EmUso As Boolean = leitor_.Item(1)

            ' Codes are compared after UCase, so "a" matches like "A". Letters map as A to VD, B
            ' to PS, C to RH, D to ADMIN, E to PATRIMONIO, and F and G both to CTBL, so when both
            ' rows exist the one read last decides CTBL.
            Select Case UCase(CodigoPacote)
                Case Is = "A"
                    D = EmUso
                Case Is = "B"
                    C = EmUso
                Case Is = "B"
                    C = EmUso
                Case Is = "C"
                    E = EmUso
                Case Is = "D"
                    A = EmUso
                Case Is = "E"
                    F = EmUso
                Case Is = "F"
                    B = EmUso
                Case Is = "G"
                    B = EmUso
                Case Else


            End Select

        End While

        Finally
            If leitor_ IsNot Nothing Then leitor_.Close()
            conex.Close()
        End Try

        ModulosInstalados = True

        PreferenciasModulares_Retornada.MODULO_VD_ACTIVO = D
        PreferenciasModulares_Retornada.MODULO_PS_ACTIVO = C
        PreferenciasModulares_Retornada.MODULO_RH_ACTIVO = E
        PreferenciasModulares_Retornada.MODULO_CTBL_ACTIVO = B
        PreferenciasModulares_Retornada.MODULO_TS_ACTIVO = ModulosInstalados
        PreferenciasModulares_Retornada.MODULO_ADMIN_ACTIVO = A
        PreferenciasModulares_Retornada.ANALITICA = G
        PreferenciasModulares_Retornada.PATRIMONIO = F
        '---------------------------------------------------------------
        CRIA_PREFERENCIAS_GLOBAIS = PreferenciasModulares_Retornada
    End Function


    Public Function ACTUALIZAR_todas(ByVal Usar_Multiplos_Caixas50 As Boolean) As Boolean


    End Function

End Class
