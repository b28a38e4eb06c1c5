' Holds configuration values as properties. The shared ones are reachable without an instance: the
' current PDF image, the backup extension, the path to the Access database beside the executable
' and its OLE DB connection string, message captions, training-mode text, the exemption reason and
' activity codes. The instance ones hold the trial time, the version text and the footer text.
Imports iTextSharp.text
Imports System.Drawing.Imaging

Public Class AGORAMEMO

    Public Shared Property Imagem_actual As iTextSharp.text.Image

    Public Shared Property Extensao_do_ficheiro_de_Back_up As String = "menata"
    Public Shared Property Caminho_do_Banco_Interno80 As String = Application.StartupPath & "/MenataSystem.accdb"
    ''' <summary>
    ''' This is built once when the shared members initialize, after the path above, because
    ''' declaration order sets the initialization order. Reassigning Caminho_do_Banco_Interno80
    ''' later leaves this string pointing at the earlier file.
    ''' </summary>
    Public Shared String_de_Conexao80 As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_Banco_Interno80 & "'"

    Public Shared Property SenhaZip As String = "ZIP_PASSWORD_PLACEHOLDER"
    Public Shared Property Sufixo_para_proforma As String = "ProF"

    Public Shared Property Actualizacao As String = "Resposta"
    Public Shared Property Insercao As String = "Notificação"
    Public Shared Property Eleminacao As String = "Confirmação"
    Public Shared Property Validacao_de_dados As String = "Validação"
    Public Shared Property O_Recibo_Multicaixa_eh_dinhairo As Boolean = True

    Public Shared Property Mode_de_uso As String = "Formação"
    Public Shared Property Mensagem_de_Modo_de_uso As String = "Documento emitido para fins de formação"
    Public Shared Property Motivo_da_Isencao As String = "NÃO ADERIRU"
    Public Shared Property Codigo_da_Actividade_venda As String = "B"
    Public Shared Property Codigo_da_Actividade_PS As String = "C"
    Public Shared Property Documento_VD As Boolean = True

    Public Function CONTROLO_DA_COPIA_DE_SEGURANCA() As Boolean

    End Function

    ''' <summary>
    ''' These members belong to each instance, so every New AGORAMEMO starts again from these
    ''' defaults.
    ''' </summary>
    Public Property Lancar_vendas_diarias_duma_vez_na_contabilidade As Boolean = False
    Public Property Versao_do_JALNEVAN As String = "3.0.0"

    Public Property TEMPO_DO_TRIAL As Integer = 60

    Public Property Mostrar_Adjectivo_nas_SMS As Boolean = True


    Public Property Rodape_Publicidade_JALNEVAN As String = "Processado por software JALNEVAN (Sistema Integrado de Gestão Empresarial[900000001/900000002])"


    Public Function definir_rodape_publicidade(ByVal Quatro_Digitos_do_Hash50 As String) As String

    End Function 'Fim da função definir_rodape_publicidade(Quatro_Digitos_do_Hash50 As String) As String

End Class
