' Shared wrappers that pass every argument, in the same order, to the Torvalor.Converter member of
' the same name and return its result unchanged, so both names give the same output. The Conversor
' alias is what routes the calls there.
Imports Conversor = Torvalor.Converter

''' <summary>
''' The older name of Torvalor.Converter: each member passes the call there.
''' </summary>
Public Class ConversaoPARAELIMINAR

    ''' <summary>
    ''' When a caller leaves out the optional arguments, Converter receives the defaults declared
    ''' here (False, an empty currency code, 2 places), so Converter's own defaults never apply
    ''' through this class. Keep the two in step if either changes.
    ''' </summary>
    Public Shared Function COLOCAR_NO_FORMATO_CLIENTE(ByVal Valor50 As Object, Optional ByVal ModoDuplo As Boolean = False, Optional ByVal CodigoDaMoeda50 As String = "", Optional ByVal CasasDecimais50 As Integer = 2) As String
        Return Conversor.COLOCAR_NO_FORMATO_CLIENTE(Valor50, ModoDuplo, CodigoDaMoeda50, CasasDecimais50)
    End Function

    Public Shared Function DEFINIR_PRECISAO_DECIMAL(ByVal Valor50 As Object, Optional ByVal CasasDecimais50 As Integer = 2) As Double
        Return Conversor.DEFINIR_PRECISAO_DECIMAL(Valor50, CasasDecimais50)
    End Function

    ''' <summary>
    ''' Both integers pass through untouched, and no range or length check is made here.
    ''' </summary>
    Public Shared Function Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ByVal Numero50 As Integer, ByVal Comprimento50 As Integer) As String
        Return Conversor.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero50, Comprimento50)
    End Function

    Public Shared Function FORMATAR_DATA_AAAA_MM_DD(ByVal Data50 As Date) As String
        Return Conversor.FORMATAR_DATA_AAAA_MM_DD(Data50)
    End Function

    Public Shared Function FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(ByVal Data50 As Date) As String
        Return Conversor.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data50)
    End Function

    ''' <summary>
    ''' An omitted hour, minute and second reach Converter as explicit zeros, whatever defaults
    ''' Converter declares.
    ''' </summary>
    Public Shared Function COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(ByVal Data50 As Date, Optional ByVal Hora50 As Integer = 0, Optional ByVal Minuto50 As Integer = 0, Optional ByVal Segundo50 As Integer = 0) As String
        Return Conversor.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Data50, Hora50, Minuto50, Segundo50)
    End Function

    Public Shared Function BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(ByVal NomeDoPais50 As String) As String
        Return Conversor.BUSCAR_CODIGO_ISO_DO_PAIS_PELO_NOME(NomeDoPais50)
    End Function

    Public Shared Function BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(ByVal CodigoIso50 As String) As String
        Return Conversor.BUSCAR_NOME_DO_PAIS_PELO_CODIGO_ISO(CodigoIso50)
    End Function

    Public Shared Function DE_CODIGO_PARA_NOME_DO_TIPO_DE_DOCUMENTO(ByVal Codigo50 As String) As String
        Return Conversor.DE_CODIGO_PARA_NOME_DO_TIPO_DE_DOCUMENTO(Codigo50)
    End Function

    Public Shared Function Assinatura_para_4_digitos(ByVal Assinatura50 As String) As String
        Return Conversor.Assinatura_para_4_digitos(Assinatura50)
    End Function

End Class
