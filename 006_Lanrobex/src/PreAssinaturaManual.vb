''' <summary>
''' Builds and signs the text of a sales document that may have been issued manually. The total is
''' rounded to two decimals and rewritten with a dot as its decimal mark. The origin flag chooses
''' which document code goes into the text and whether a trailing manual-issue field is added. The
''' signature, its four-character extract and both document codes are kept in public fields for the
''' caller.
''' </summary>
Public Class PreAssinaturaManual
    Public Teto_Assinado As String
    Public Quatro_caracteres As String
    Public Codigo_do_documentoAgtManual As String
    Public Codigo_do_documentoAgtAutomatico As String

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String,
                   ByVal Codigo_do_documento_Automatico50 As String, ByVal Codigo_do_documento_Manual50 As String,
                   ByVal Data_da_emissao_do_comento_de_venda50 As String, ByVal Data_e_Hora_da_AssinaturaAGT50 As String,
                   ByVal Valor_Total_Com_Imposto50 As Double, ByVal Assinatura_Anterior50 As String,
                   ByVal Origem_P_ou_I_ou_M50 As String, ByVal Informacao_de_Manualidade50 As String,
                   ByVal Usar_Assinatura_digital50 As Boolean, ByVal Estamos_em_Teste50 As Boolean)

        String_de_conexao_local80 = String_de_conexao_local50
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++Metodo Caldo nao visual
        Dim Data_da_emisao_Apropriada As String = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(CDate(Data_da_emissao_do_comento_de_venda50))
        Dim Data_da_emisao_DA_AGT As String = Data_e_Hora_da_AssinaturaAGT50
        Dim RSA_Nsabi_Yeto As String

        '++++++++++++++++++++PARTE CALDO
        'exemplo 2013-05-10;2013-05-10T11:44:42;N/A FT 001/7;2;
        Dim Calda_Modelated As String
        '-----------------------------------------
        Dim Valor_Total_As_Numeros_final As Double = FormatNumber(Valor_Total_Com_Imposto50, 2)
        ' The current culture decides the group and decimal marks; where grouping is a plain space
        ' and decimals a comma, 1234.5 becomes "1 234,50", then "1234,50" after spaces are
        ' removed, then "1234.50" after the comma swap.
        Dim stra1 As String = Valor_Total_As_Numeros_final.ToString("#,###.00")
        Dim stra2 As String = Replace(stra1, " ", "")
        Dim stra3 As String = Replace(stra2, ",", ".")

        Dim Codigo_do_documento_Apropriado As String = Codigo_do_documento_Manual50
        Dim Informacao_de_Manualidade_Apropriada = ""
        ' Only origin "P" uses the automatic code and adds nothing after the previous signature;
        ' any other value, including a lowercase "p", uses the manual code and appends ";" plus
        ' the manual information.
        If Origem_P_ou_I_ou_M50 = "P" Then
            Informacao_de_Manualidade_Apropriada = ""
            Codigo_do_documento_Apropriado = Codigo_do_documento_Automatico50
        Else
            Informacao_de_Manualidade_Apropriada = ";" & Informacao_de_Manualidade50
            Codigo_do_documento_Apropriado = Codigo_do_documento_Manual50
        End If

        '-------------------------------------
        Calda_Modelated = Data_da_emisao_Apropriada & ";" & Data_da_emisao_DA_AGT & ";" & Codigo_do_documento_Apropriado & ";" & stra3 & ";" & Assinatura_Anterior50 & Informacao_de_Manualidade_Apropriada
        '---------------------------------------------------------------------------------
        '+++++++++++++++++++++FIM PARTE CAldo

        RSA_Nsabi_Yeto = Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO11(Calda_Modelated, "xxxxxxxxxxx")

        Dim Teto_Assinado As String = RSA_Nsabi_Yeto
        ' The signature must be at least 31 characters long or Substring throws.
        Dim q1 As String = RSA_Nsabi_Yeto.Substring(0, 1)
        Dim q2 As String = RSA_Nsabi_Yeto.Substring(10, 1)
        Dim q3 As String = RSA_Nsabi_Yeto.Substring(20, 1)
        Dim q4 As String = RSA_Nsabi_Yeto.Substring(30, 1)
        Dim Quatro_caracteres As String = CStr(q1 & q2 & q3 & q4)
        '--------------------------------------------------------------------------------------OBJECTOS EM MEMORIA
        Me.Teto_Assinado = Teto_Assinado
        Me.Quatro_caracteres = Quatro_caracteres


        ' Both codes are stored whatever the origin, so only the origin the caller passed tells
        ' which one was signed.
        Me.Codigo_do_documentoAgtAutomatico = Codigo_do_documento_Automatico50
        Me.Codigo_do_documentoAgtManual = Codigo_do_documento_Manual50


        '++++++++++++++++++++++++++++++++++++++++++++++++ FIM DA PARTE NAO VISUAL
    End Sub

End Class
