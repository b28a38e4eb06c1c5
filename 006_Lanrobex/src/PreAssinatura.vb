' Builds the signed text of a sales document. The one-argument constructor only keeps a connection
' string. The other joins the document fields into a semicolon-separated line and signs it with
' Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO11. It then stores the signature, a four-character
' extract of it and the document code in public fields for the caller to read.
Imports System.Data.SqlClient
Public Class PreAssinatura
    Public Teto_Assinado As String
    Public Quatro_caracteres As String
    Public Codigo_do_documentoAgt As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Sub New(ByVal CodigoDocumento50 As String, ByVal Data_da_emissao_do_comento_de_venda50 As String, ByVal Data_e_Hora_da_AssinaturaAGT50 As String, ByVal GrossTotalJaNoFormatoAGT50 As String, ByVal Assinatura_Anterior50 As String, ByVal Momteiro_do_Modelo_NSABI_YETO50 As String)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++Metodo Caldo nao visual
        Dim Data_da_emisao_Apropriada As String = Torvalor.Converter.FORMATAR_DATA_AAAA_MM_DD(CDate(Data_da_emissao_do_comento_de_venda50))
        Dim Data_da_emisao_DA_AGT As String = Data_e_Hora_da_AssinaturaAGT50
        Dim RSA_Nsabi_Yeto As String

        '++++++++++++++++++++PARTE CALDO
        'exemplo 2013-05-10;2013-05-10T11:44:42;N/A FT 001/7;2;
        Dim Calda_Modelated As String
        ' The field order is emission date, signing date-time as passed, document code, total as
        ' passed with no formatting here, and previous signature.
        Calda_Modelated = Data_da_emisao_Apropriada & ";" & Data_da_emisao_DA_AGT & ";" & CodigoDocumento50 & ";" & GrossTotalJaNoFormatoAGT50 & ";" & Assinatura_Anterior50
        '---------------------------------------------------------------------------------
        '+++++++++++++++++++++FIM PARTE CAldo
        RSA_Nsabi_Yeto = Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO11(Momteiro_do_Modelo_NSABI_YETO50, Calda_Modelated)

        Dim Teto_Assinado As String = RSA_Nsabi_Yeto
        ' Picks the characters at positions 0, 10, 20 and 30, so the signature must be at least 31
        ' characters long or Substring throws; a signature starting
        ' ABCDEFGHIJKLMNOPQRSTUVWXYZabcdef gives AKUe.
        Dim q1 As String = RSA_Nsabi_Yeto.Substring(0, 1)
        Dim q2 As String = RSA_Nsabi_Yeto.Substring(10, 1)
        Dim q3 As String = RSA_Nsabi_Yeto.Substring(20, 1)
        Dim q4 As String = RSA_Nsabi_Yeto.Substring(30, 1)
        Dim Quatro_caracteres As String = CStr(q1 & q2 & q3 & q4)
        '--------------------------------------------------------------------------------------OBJECTOS EM MEMORIA
        Me.Teto_Assinado = Teto_Assinado
        Me.Quatro_caracteres = Quatro_caracteres


        Me.Codigo_do_documentoAgt = CodigoDocumento50


        '++++++++++++++++++++++++++++++++++++++++++++++++ FIM DA PARTE NAO VISUAL
    End Sub

End Class
