''' <summary>
''' Parses a time written as three separator-delimited parts into Hora, Minuto and Segundo, with
''' Sucesso reporting whether parsing worked; the two methods differ only in reading a string or a
''' MaskedTextBox's Text.
''' </summary>
Public Class Hora

    Public Property Hora As Integer

    Public Property Minuto As Integer

    Public Property Segundo As Integer

    ''determinar se a hota e um melhor formato
    Public Property Sucesso As Boolean


    ''PEGAR A HORA A PARTIR DA STRING
    Public Sub PEGAR_HORA_COMPLETA_A_PARTIR_DA_STRING(ByVal Texto_com_hora_completa50 As String, ByVal Separador50 As Char)

        Dim Horas As String
        Dim Minutos As String
        Dim Segundos As String


        ' Spaces are dropped before splitting, so " 14 : 05 : 30" with ':' gives 14, 5 and 30;
        ' fewer than three parts throws IndexOutOfRangeException, and parts after the third are
        ' ignored.
        Dim l1 As String = Texto_com_hora_completa50.Replace(" ", "")
        Dim Listadehora As Array
        Listadehora = l1.Split(Separador50)
        Horas = Listadehora(0)
        Minutos = Listadehora(1)
        Segundos = Listadehora(2)

        ' And evaluates every operand; any empty or non-numeric part takes the Else branch, which
        ' zeroes all three fields and sets Sucesso to False.
        Dim teste As Boolean = IsNumeric(Horas) And IsNumeric(Minutos) And IsNumeric(Segundos)

        If Horas.Length > 0 And Minutos.Length > 0 And Segundos.Length > 0 And teste Then

            Me.Hora = CInt(Horas)
            Me.Minuto = CInt(Minutos)
            Me.Segundo = CInt(Segundos)
            Me.Sucesso = True


        Else

            Me.Hora = 0
            Me.Minuto = 0
            Me.Segundo = 0
            Me.Sucesso = False

        End If

    End Sub

    ''pegar a hora a partir da caixa mascarada
    Public Sub PEGAR_HORA_COMPLETA_DA_CAIXA_MASCARADA(ByVal Texto_com_hora_completa50 As MaskedTextBox, ByVal Separador50 As Char)

        Dim Horas As String
        Dim Minutos As String
        Dim Segundos As String

        ' Same parsing as the string version, applied to the box's current Text.
        Dim l1 As String = Texto_com_hora_completa50.Text.Replace(" ", "")
        Dim Listadehora As Array
        Listadehora = l1.Split(Separador50)
        Horas = Listadehora(0)
        Minutos = Listadehora(1)
        Segundos = Listadehora(2)

        Dim teste As Boolean = IsNumeric(Horas) And IsNumeric(Minutos) And IsNumeric(Segundos)

        If Horas.Length > 0 And Minutos.Length > 0 And Segundos.Length > 0 And teste Then

            Me.Hora = CInt(Horas)
            Me.Minuto = CInt(Minutos)
            Me.Segundo = CInt(Segundos)
            Me.Sucesso = True


        Else

            Me.Hora = 0
            Me.Minuto = 0
            Me.Segundo = 0
            Me.Sucesso = False

        End If

    End Sub



End Class
