''' <summary>
''' Holds application-wide settings as module-level fields and auto-properties, including the path
''' and OLE DB connection string for an Access database beside the executable, and checks whether a
''' backup is overdue. CONTROLO_DA_COPIA_DE_SEGURANCA reads the backup interval in days and asks
''' Lanrobex.CopiasSigenatica for the next due date. Once that date has been reached, it shows a
''' modal error message and returns False. Otherwise it returns True.
''' </summary>
Module AGORAMEMOLocal


    Property Imagem_actual As Image
    Public Extensao_do_ficheiro_de_Back_up As String = "torvalor"

    Dim Caminho_do_Banco_Interno80 As String = Application.StartupPath + "/TorvalorSystem.accdb"
    ''' <summary>
    ''' Module fields are initialised in declaration order, so Caminho_do_Banco_Interno80 must stay
    ''' above this line or the Data Source would be built without the file path.
    ''' </summary>
    Public String_de_Conexao80 As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source=" + "'" + Caminho_do_Banco_Interno80 + "'"
    Property SenhaZip As String = "ZIP_PASSWORD_PLACEHOLDER"
    Property Sufixo_para_proforma As String = "ProF"


    Property Actualizacao As String = "Resposta"
    Property Insercao As String = "Notificação"
    Property Eleminacao As String = "Confirmação"
    Property Validacao_de_dados As String = "Validação"
    Property O_Recibo_Multicaixa_eh_dinhairo As Boolean = True
    Property Mode_de_uso As String = "Formação"
    Property Mensagem_de_Modo_de_uso As String = "Documento emitido para fins de formação"

    Property Codigo_da_Actividade_venda As String = "B"
    Property Codigo_da_Actividade_PS As String = "C"
    Property Documento_VD As Boolean = True

    Public Function CONTROLO_DA_COPIA_DE_SEGURANCA() As Boolean

        Dim CON As String = USCAR_STRING_DE_CONEXAO_LOCAL()
        Dim _CopiasSigenatica As New Lanrobex.CopiasSigenatica(CON)

        Dim Tempo_em_Dias_da_copia_de_Seguranca As Integer = (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.U1_Tempo_da_Back_up)


        ' Now.Date drops the time of day, so the comparison below works by calendar date only.
        Dim DataDeHoje As Date = (Now).Date.Date
        Dim DataProximaDeBackUP As Date = _CopiasSigenatica.BUSCAR_DATA_PROXIMA_COPIA(Tempo_em_Dias_da_copia_de_Seguranca)

        ' Less-than-or-equal means the warning already fires on the due day itself: with the next
        ' backup due today, the method returns False.
        If DataProximaDeBackUP <= DataDeHoje Then

            Dim _Mensaggeme As String
            _Mensaggeme = "*****  PARAGEM OBRIGATÓRIA  *****" + vbNewLine + vbNewLine
            Dim avisoIncial As String = "Notamos que já astamos a mais de " + Tempo_em_Dias_da_copia_de_Seguranca.ToString + " dias" + vbNewLine
            Dim AvisoInformal As String = "sem efectuar Cópia de segurança." + vbNewLine
            Dim avisoActivacao As String = String.Concat({"Por favor, efectue uma cópia de segurança, Agora."})
            _Mensaggeme = _Mensaggeme + avisoIncial + AvisoInformal + avisoActivacao

            MessageBox.Show(_Mensaggeme, "JALNEVAN/Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function


    Public Property Lancar_vendas_diarias_duma_vez_na_contabilidade As Boolean = False
    Public Property TEMPO_DO_TRIAL As Integer = 60

    Public Property Mostrar_Adjectivo_nas_SMS As Boolean = True


End Module
