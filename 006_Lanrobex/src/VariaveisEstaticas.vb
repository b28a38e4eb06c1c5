Imports System.Management

Public Class VariaveisEstaticas
    Public Shared Property Texto_da_Publicidade_do_Rodape As String = "Processado por JALNEVAN (Sistema integrado de Gestão Empresarial) Versão 2018"
    Public Shared Property R_h_Activo As Boolean = True 'vai dizer se está activo o RH ou não.
End Class
