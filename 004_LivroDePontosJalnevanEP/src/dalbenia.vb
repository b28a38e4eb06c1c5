''' <summary>
''' Holds application-wide settings as module-level fields shared by the whole program.
''' INICIAR1222222 must run first: it resolves the data root and sets Pasta_de_fotos and the Access
''' connection string. It then calls INICIAR_VARIAVEIS_DE_RH1, which replaces the working-hour,
''' signing, overtime, INSS and salary-calculation fields with stored preferences.
''' </summary>
Module dalbenia

    ''' <summary>
    ''' These True defaults hold only until INICIAR_VARIAVEIS_DE_RH1 overwrites them from
    ''' preferences.
    ''' </summary>
    Public AutoHoraExtra10 As Boolean = True
    Public ColectarINSS60 As Boolean = True
    Public Hora_de_entrada As Integer
    Public Hora_de_Saida As Integer
    Public Minuto_de_entrada As Integer
    Public Minuto_de_Saida As Integer
    Public Eu_posso_rubricar10 As Boolean
    Public TipoDeCalculoSalarial As String
    Public EstamosEmTeste As Boolean

    Public Pasta_de_fotos As String
    Public String_de_Conexao As String

    Public VersaoDoApp As String = "6.0.0"

    ''' <summary>
    ''' "LOCAL" in any case selects PastaDoServidorLocal; any other value is used as the root. For
    ''' example, root "D:" gives "D:/Dados\Bancos/jalnevan.accdb".
    ''' </summary>
    Public Sub INICIAR1222222(ByVal Caminho_do_Servidor50 As String)

        Dim SS22 As String = Caminho_do_Servidor50
        Dim CC22 As String = ""

        Select Case UCase(SS22)

            Case "LOCAL"

                CC22 = PastaDoServidorLocal

            Case Else

                CC22 = SS22

        End Select

        Dim SG33 As String = CC22 + "/Dados\Bancos/jalnevan.accdb"
        Pasta_de_fotos = CC22 + "/Dados\Fotos\Empresa"

        ' Builds the connection string for the ACE OLE DB provider. Quoting the path lets it
        ' contain characters such as semicolons without breaking the string.
        String_de_Conexao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" + SG33 + "'"
        INICIAR_VARIAVEIS_DE_RH1(String_de_Conexao)

    End Sub
    Public Sub INICIAR_VARIAVEIS_DE_RH1(ByVal St50 As String)

        ' Every preference below is read through the connection string passed in, which is the
        ' same one the rest of the program uses.
        Dim Procurador As New Lanrobex.ProcuradorDePreferencias(St50)
        Hora_de_entrada = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_HoraEntrada")
        Hora_de_Saida = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_HoraSaida")
        Minuto_de_entrada = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_MinutoEntrada")
        Minuto_de_Saida = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_MinutoSaida")

        Eu_posso_rubricar10 = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RH_QualquerAssinanteRubricaLivro")
        AutoHoraExtra10 = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RH_HoraExtraAutomatica")
        ColectarINSS60 = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("B3_InssEhColectavel")
        TipoDeCalculoSalarial = Procurador.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("RH_TipoDeCalaculoSalarial")


        ' True when the executable runs from a folder whose path ends in Debug, for example
        ' bin\Debug.
        EstamosEmTeste = Application.StartupPath.EndsWith("Debug")

    End Sub

End Module
