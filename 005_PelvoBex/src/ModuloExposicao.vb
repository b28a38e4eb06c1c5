' Module-level helpers: one decides whether a tax entry is acceptable by checking its codes
' against caller-supplied lists, the other checks that the cash register is open and warns the
' user when it is not. Two public fields hold shared settings, defaulting to False and 10.
Option Explicit On
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports Torvalor.FacturacaoElectronica
Module ModuloExposicao
    Public MOstrarBotoesDeExportacao As Boolean = False
    Public TaxaDeProdutosPorImportar As Integer = 10
#Region "Funcções associados a  Sast"

    Function Verificar_Ivabilidade(CodImposto50 As String, CodCatImposto50 As String, CodMotIse50 As String, ListaDeCodigosImposto50 As List(Of String), ListaDeCodigosDeCategoriaImposto50 As List(Of String), ListaDeCodigoMotivosIse50 As List(Of String)) As Boolean
        Verificar_Ivabilidade = False
        ' The "ISE" code is matched case-insensitively and judged only by its exemption reason, so
        ' the tax and category lists are ignored; "ise" with a listed reason gives True.
        If UCase(CodImposto50) = "ISE" Then
            If ListaDeCodigoMotivosIse50.Contains(CodMotIse50) = True Then
                Verificar_Ivabilidade = True
            End If
        Else

            Dim TipoDeImpostoValido As Boolean = ListaDeCodigosImposto50.Contains(CodImposto50)
            Dim TipoDeCategoriaDeImpostoValido As Boolean = ListaDeCodigosDeCategoriaImposto50.Contains(CodCatImposto50)
            ' Otherwise both the tax code and its category must appear in their lists, and a miss
            ' in either gives False.
            Verificar_Ivabilidade = ((TipoDeImpostoValido) And (TipoDeCategoriaDeImpostoValido))

        End If
    End Function
#End Region
#Region "Funcções de Comparação"
#Region "Funcções de Comparação de Strings"


    Function VERIFICAR_E_VALIDAR_CAIXA() As Boolean

        VERIFICAR_E_VALIDAR_CAIXA = False
        ' The function returns True only when the register is open. Otherwise it shows an error
        ' box and returns False, so callers should stop.
        If NÓS_A_MINHA_CAIXA.EstaAberto = True Then
            VERIFICAR_E_VALIDAR_CAIXA = True
        Else


            Dim Mss00 As String = EU2.Adjectivo & "A CAIXA AINDA NÃO FOI ABERTA"

            Dim Msb05 As String = String.Concat("Por favor, efectue primeiro a abertura da caixa!")


            Dim Msb01 As String = Mss00 & Msb05
            MessageBox.Show(Msb01, "Controlo do caixa!", MessageBoxButtons.OK, _
                             MessageBoxIcon.Error)

        End If

    End Function
#End Region

#End Region

End Module
