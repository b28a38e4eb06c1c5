''' <summary>
''' Reads and writes the two comment fields of a sale, service sale or order, identified by an
''' activity code and a record id. The constructor picks a data source from the activity code,
''' compared case-insensitively through UCase. It normalizes placeholder values to empty strings and
''' exposes the results as ComentarioZona1 and ComentarioZona2. ACTUALIZAR_COMENTARIO1 uses the same
''' code-based dispatch to write both comments back and returns the update's Boolean result. An
''' unrecognized code shows a message box and leaves the comments empty or the result False.
''' </summary>
Public Class ComentarioDeFactura
    ''' <summary>
    ''' All lookups run here, so construction queries the data source. An invalid activity code
    ''' still yields an object, with both comments set to "".
    ''' </summary>
    Sub New(Actividade50 As String, IdVenda50 As String, EhProforma50 As Boolean)
        Dim PrimeiroComentario As String = ""
        Dim SegundoComentario As String = ""
        ' The service branch is the only one that creates an instance before the lookup. It passes
        ' the proforma flag through and reads the "Aux1" and "Aux2" attributes.
        If UCase(Actividade50) = "PS" Or UCase(Actividade50) = "PS" Then
            Dim idVenda As String = IdVenda50
            Dim p As New VendaServicoParaRelatorio()
            Dim Valor1 As String = p.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Aux1", EhProforma50)
            Dim Valor2 As String = p.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Aux2", EhProforma50)
            ' "VAZIO" in any letter case, "0", "" or exactly one space all count as no comment.
            ' For example, "vazio" becomes "", while a two-space value is kept as it is.
            If UCase(Valor1) = "VAZIO" Or Valor1 = "0" Or Valor1 = "" Or Valor1 = " " Then
                PrimeiroComentario = ""
            Else
                PrimeiroComentario = Valor1
            End If

            If UCase(Valor2) = "VAZIO" Or Valor2 = "0" Or Valor2 = "" Or Valor2 = " " Then
                SegundoComentario = ""
            Else
                SegundoComentario = Valor2
            End If

            'Daqui para debaixo Venda
        ElseIf UCase(Actividade50) = "VD" Or UCase(Actividade50) = "VENDA" Then
            If Not EhProforma50 Then
                Dim idVenda As String = IdVenda50
                Dim Valor1 As String = VendaParaRelatorio.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Observaca1")
                Dim Valor2 As String = VendaParaRelatorio.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Observaca2")
                If UCase(Valor1) = "VAZIO" Or Valor1 = "0" Or Valor1 = "" Or Valor1 = " " Then
                    PrimeiroComentario = ""
                Else
                    PrimeiroComentario = Valor1
                End If

                If UCase(Valor2) = "VAZIO" Or Valor2 = "0" Or Valor2 = "" Or Valor2 = " " Then
                    SegundoComentario = ""
                Else
                    SegundoComentario = Valor2
                End If
            Else
                Dim idVenda As String = IdVenda50
                Dim Valor1 As String = VendaProfParaRelatorio555.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Observaca1")
                Dim Valor2 As String = VendaProfParaRelatorio555.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Observaca2")
                If UCase(Valor1) = "VAZIO" Or Valor1 = "0" Or Valor1 = "" Or Valor1 = " " Then
                    PrimeiroComentario = ""
                Else
                    PrimeiroComentario = Valor1
                End If

                If UCase(Valor2) = "VAZIO" Or Valor2 = "0" Or Valor2 = "" Or Valor2 = " " Then
                    SegundoComentario = ""
                Else
                    SegundoComentario = Valor2
                End If
            End If

            'Daqui para baixo Encomenda
        ElseIf UCase(Actividade50) = "ENCO" Or UCase(Actividade50) = "ENCOMENDA" Then
            Dim idVenda As String = IdVenda50
            Dim Valor1 As String = EncomendaParaRelatorio444.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Aux1")
            Dim Valor2 As String = EncomendaParaRelatorio444.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(idVenda, "Aux2")
            If UCase(Valor1) = "VAZIO" Or Valor1 = "0" Or Valor1 = "" Or Valor1 = " " Then
                PrimeiroComentario = ""
            Else
                PrimeiroComentario = Valor1
            End If

            If UCase(Valor2) = "VAZIO" Or Valor2 = "0" Or Valor2 = "" Or Valor2 = " " Then
                SegundoComentario = ""
            Else
                SegundoComentario = Valor2
            End If
        Else
            ' Both comments keep the "" they were given at declaration, so the assignments below
            ' still run.
            MessageBox.Show("Tipo de actividade inválida (VD/PS)!")
        End If

        ' Every path reaches these assignments, so both properties are set on each construction.
        Me.ComentarioZona1 = PrimeiroComentario
        Me.ComentarioZona2 = SegundoComentario
    End Sub

#Region "Propriedades e metodos de Leitura de Valores"
    Property ComentarioZona1 As String
    Property ComentarioZona2 As String
#End Region

    ''' <summary>
    ''' Writes both comments in one call, dispatching on the same codes as the constructor. The
    ''' placeholder normalization is not applied here, so a value such as "0" is passed to the
    ''' update as given.
    ''' </summary>
    Function ACTUALIZAR_COMENTARIO1(Actividade50 As String, IdVenda50 As String, Coment1 As String, Coment2 As String, EhProforma50 As Boolean) As Boolean
        Dim resultado As Boolean = False
        If UCase(Actividade50) = "PS" Or UCase(Actividade50) = "PS" Then
            Dim idVenda As String = IdVenda50
            Dim p As New VendaServicoParaRelatorio()
            Dim r As Boolean = p.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(idVenda, Coment1, Coment2, EhProforma50)
            resultado = r
        ElseIf UCase(Actividade50) = "VD" Or UCase(Actividade50) = "VENDA" Then
            If Not EhProforma50 Then 'Venda
                Dim idVenda As String = IdVenda50
                Dim r As Boolean = VendaParaRelatorio.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(idVenda, Coment1, Coment2)
                resultado = r
            Else 'Proforma
                Dim idVenda As String = IdVenda50
                Dim r As Boolean = VendaProfParaRelatorio555.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(idVenda, Coment1, Coment2)
                resultado = r
            End If
        ElseIf UCase(Actividade50) = "ENCO" Or UCase(Actividade50) = "ENCOMENDA" Then
            ' Both branches make the identical order update call, so the proforma flag does not
            ' change the result for orders.
            If Not EhProforma50 Then ' Encomenda
                Dim idVenda As String = IdVenda50
                Dim r As Boolean = EncomendaParaRelatorio444.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(idVenda, Coment1, Coment2)
                resultado = r
            Else
                Dim idVenda As String = IdVenda50
                Dim r As Boolean = EncomendaParaRelatorio444.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(idVenda, Coment1, Coment2)
                resultado = r
            End If
        Else
            ' resultado stays False, so callers get False for any unrecognized activity code.
            MessageBox.Show("Tipo de actividade inválida (VD/PS)!")
        End If
        Return resultado
    End Function
End Class
