' Builds a one-line footer that names the processing software, its version and its certificate
' number by joining the three given values into a fixed Portuguese template.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports PelvoBex.Class_Dados_Operacoes
Imports PelvoBex.Class_Contavel_Cativos
Imports PelvoBex.Constantes
Imports PelvoBex.TabelasSerieDoc
Imports PelvoBex.DadosContavel
Imports PelvoBex.ClassPreencherOutput
Imports PelvoBex.CLasse_FICHEIRO_CARGA_NOVO_EP
Imports PelvoBex.Utilitarios
Module ModuloRH
    Function CRIAR_TEXTO_DE_RODAPE(ByVal NomeApp50 As String, ByVal Versao50 As String, ByVal NUmCertificado50 As String) As String

        Dim Nome_APP As String
        Dim Numcertificado As String
        Dim Versao As String
        Dim Texto_rodapé As String


        Nome_APP = NomeApp50
        Versao = Versao50
        Numcertificado = NUmCertificado50

        ' For app "X", version "1.0" and certificate "7", this gives "Processado pelo software
        ' X[Versão 1.0]; Certificado nº 7", with no space before the bracket.
        Texto_rodapé = "Processado pelo software " & Nome_APP & "[Versão " & Versao & "]; Certificado nº " & Numcertificado

        CRIAR_TEXTO_DE_RODAPE = Texto_rodapé
    End Function

End Module
