''' <summary>
''' All results are worked out once, in the constructor; the public fields only hold them.
''' </summary>
Public Class TempoDeTrabalhoCalculo

    'contruido para calcuar 
    Public DataHoraInicio As DateTime
    Public DataHoraFim As DateTime

    Public MinutosTrabalhados As Integer

    Public MinutosExtra As Integer
    ''' <summary>
    ''' Standard minus worked minutes, negative on overtime: standard 480, span 500, excess breaks
    ''' 10 gives worked 490, missing -10, extra 10.
    ''' </summary>
    Public MinutosFaltados As Integer

    ''' <summary>
    ''' Lateness plus excess break time, e.g. (480 - 470) + 5 = 15.
    ''' </summary>
    Public MinutosDisperdissadosTotais As Integer


    Public MinutosPadrao As Integer
    ''' <summary>
    ''' Standard minus raw elapsed minutes, before breaks; negative when the span exceeds the
    ''' standard day.
    ''' </summary>
    Public MinutosdEaTRAZO As Integer

    Public TotalExcessoDeIntrvalos As Integer

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String, _
                   CodigoFuncionario50 As String, _
                   CodigoPaginaLivro50 As String, _
                   DataHoraInicio50 As DateTime, _
                   DataHoraFim50 As DateTime, _
                   EhoAdmin50 As Boolean)

        String_de_conexao_local80 = String_de_conexao_local50

        'localizar DataHoraInicio 
        'assinaturas do funcionario 
        Dim n_AssinaturaDoLivroDePontos As New AssinaturaDoLivroDePontos(String_de_conexao_local80)
        Dim funcionarioAssinante As New FuncionarioAssinante(String_de_conexao_local80)
        funcionarioAssinante = n_AssinaturaDoLivroDePontos.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(CodigoPaginaLivro50, CodigoFuncionario50)

        'buscar os intervalos 
        Dim n_IntervalosDoFuncionario As New IntervalosDoFuncionario(String_de_conexao_local80)
        Dim n_IntervaloCalculo As New IntervaloCalculo(String_de_conexao_local80)
        ' Break totals are looked up by the sheet's registration date, even when an administrator
        ' supplies the start time.
        n_IntervaloCalculo = n_IntervalosDoFuncionario.BUSCAR_TOTAL_DE_TEMPOS_DOS_INTERVALOS(CodigoFuncionario50,
                                                                                            funcionarioAssinante.DataRegisto)

        'definir o tempo 
        'apartir do metodo de assinar o livro de pontos, 
        ' o utilizador pode definir a hora de chegada 
        If EhoAdmin50 = True Then
            'é o admistrador 
            'define a hora 
            DataHoraInicio = DataHoraInicio50
        Else
            'é o proprio funcionario
            DataHoraInicio = funcionarioAssinante.DataHoraEntrada
        End If
        DataHoraFim = DataHoraFim50
        Dim TempoTrabalho As TimeSpan = DataHoraFim.Subtract(DataHoraInicio)
        ' CInt rounds fractional minutes to the nearest integer, with halves going to even. An end
        ' before the start gives a negative count.
        Dim MinutosTrabalhadosT As Integer = CInt(TempoTrabalho.TotalMinutes)

        'calculos 
        ' 1 calcular os minutos de FALTA
        MinutosPadrao = funcionarioAssinante.MinutosPadraoPorDia


        'calcular o tempo trabalhado sem intervalos  
        MinutosdEaTRAZO = MinutosPadrao - MinutosTrabalhadosT
        '---faltas 

        TotalExcessoDeIntrvalos = n_IntervaloCalculo.TotalExcessoDeIntrvalos

        ' somar . ( são 2 coisas que são retiradas ao dia de horário ) = minutos de
        MinutosDisperdissadosTotais = MinutosdEaTRAZO + TotalExcessoDeIntrvalos


        'verificar se o tempo foi ultrapassado -- extras  ( tempo padrao com intervalos 
        '  portanto , o tempo trabalhado ( com intervalos 
        MinutosTrabalhados = MinutosTrabalhadosT - TotalExcessoDeIntrvalos
        '10 - 5 = 5
        MinutosFaltados = MinutosPadrao - MinutosTrabalhados

        'verificar se o tempo foi ultrapassado -- extras
        If MinutosFaltados < 0 Then
            'é positivo positivo 
            MinutosExtra = MinutosFaltados * -1
        Else
            MinutosExtra = 0
        End If

    End Sub

End Class
