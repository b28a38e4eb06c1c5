''' <summary>
''' Holds tax, currency, payroll, working-hours and user/backup settings as public fields, and moves
''' them to and from a preferences store reached through ProcuradorDePreferencias with the
''' connection string given to the constructor. BUSCAR_TODAS_CONSTANTES reads every setting into a
''' fresh instance and returns it, leaving the instance it was called on unchanged. The three
''' ACTUALIZAR methods each write one group of settings under the same keys the read uses, and every
''' key that is read is written by exactly one of them. Writes change no fields on any instance, so
''' new values appear only after another BUSCAR_TODAS_CONSTANTES call.
''' </summary>
Public Class ConstantesDoEstado
    Public A1_Imposto_de_Selo As Double
    Public A2_Imposto_Industrial As Double
    Public A4_TaxaDeLucro As Double
    Public A10_TipoCalculoSalarial As String
    Public A5_INSS As Double
    Public A8_InssEmpregador As Double
    Public A7_Cambi_do_Dolar1 As Double

    Public TaxaRetencaoNaFonte As Double
    Public B1_Usar_escalao As Boolean
    ''' <summary>
    ''' Loaded from key B3_InssEhColectavel and saved under that key by ACTUALIZAR_CONSTANTES_RH, so
    ''' the B1 prefix on the field does not match the key's prefix.
    ''' </summary>
    Public B1_Colectar_INSS As Boolean
    ''' <summary>
    ''' Loaded from and saved to B2_TributarSubssidioFuncao, again unlike the B1 prefix on the
    ''' field.
    ''' </summary>
    Public B1_Tributar_Subssidio_da_funcao As Boolean
    Public MultiProcessamentoSalarial As Boolean
    Public HoraExtraAutomatica As Boolean
    ' UTILIZADOR
    Public U1_Limite_de_tentativas_de_login As Integer
    Public U1_Tempo_da_senha As Integer
    Public U1_Tempo_da_Back_up As Integer
    ''' <summary>
    ''' Raw stored path text. Besides a real location it may hold one of the marker words checked in
    ''' BUSCAR_TODAS_CONSTANTES.
    ''' </summary>
    Public Local_do_BackUp_Secundario As String
    ''' <summary>
    ''' Not a stored setting: it is computed from Local_do_BackUp_Secundario on each load, and no
    ''' update method writes it.
    ''' </summary>
    Public Local_do_BackUp_Secundario_Esta_Configurado As Boolean

    ''' <summary>
    ''' Times are kept as separate hour and minute integers, so an entry time needs both
    ''' Hora_de_Entrada and Minuto_de_Entrada, for example 8 and 30.
    ''' </summary>
    Public Hora_de_Entrada As Integer
    Public Hora_de_Saida As Integer
    Public Minuto_de_Entrada As Integer
    Public Minuto_de_Saida As Integer
    Public IdadeMaximaRH As Integer
    Public IdadeMinimaRH As Integer
    Public NomeDaMoeda As String
    Public ApelidoDaMoeda As String

    Public Controlar_Horas As Boolean
    Public Qualquer_assinate_rubrica_o_livro As Boolean
    Public ModeloDaFolha As String


    ''' <summary>
    ''' Set only by the constructor, and passed on to every ProcuradorDePreferencias and to each
    ''' instance that BUSCAR_TODAS_CONSTANTES creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string. No settings are read here, so the fields keep their
    ''' defaults (0, False or Nothing) until BUSCAR_TODAS_CONSTANTES fills a new instance.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    ''' <summary>
    ''' Reads each setting by key into a new instance and returns that instance. The caller's own
    ''' fields stay as they were, so code must use the returned object rather than the one the call
    ''' was made on.
    ''' </summary>
    Public Function BUSCAR_TODAS_CONSTANTES() As ConstantesDoEstado

        Dim Procurar_Constante As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        ' The new instance gets the same connection string, so it can itself call
        ' BUSCAR_TODAS_CONSTANTES or any ACTUALIZAR method against the same store.
        Dim NovaInstanciaDesta_classe As New ConstantesDoEstado(Me.String_de_conexao_local80)

        ' Each key literal here must match the literal used by the matching ACTUALIZAR method
        ' character for character, or a saved value will never be read back.
        NovaInstanciaDesta_classe.A1_Imposto_de_Selo = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A1_ImpostoDeSelo")

        NovaInstanciaDesta_classe.A2_Imposto_Industrial = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A2_ImpostoIndustrial")

        NovaInstanciaDesta_classe.A4_TaxaDeLucro = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A4_TaxaDeLucro")

        NovaInstanciaDesta_classe.A5_INSS = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A5_INSS")

        NovaInstanciaDesta_classe.A7_Cambi_do_Dolar1 = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A7_CambioDoDolar")


        NovaInstanciaDesta_classe.TaxaRetencaoNaFonte = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("TaxaRetencaoNaFonte")

        ' The key is spelled "A8_INSSEnpregador", and ACTUALIZAR_CONSTANTES_RH writes the same
        ' spelling. Changing one side alone would break the round trip.
        NovaInstanciaDesta_classe.A8_InssEmpregador = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_DOUBLE("A8_INSSEnpregador")


        NovaInstanciaDesta_classe.NomeDaMoeda = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_NomeDaMoeda")

        NovaInstanciaDesta_classe.ApelidoDaMoeda = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("EMPRESA_ApelidoDaMoeda")

        ' The key "RH_TipoDeCalaculoSalarial" is written with this exact spelling by
        ' ACTUALIZAR_CONSTANTES_RH.
        NovaInstanciaDesta_classe.A10_TipoCalculoSalarial = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("RH_TipoDeCalaculoSalarial")

        NovaInstanciaDesta_classe.B1_Usar_escalao = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("B1_UsarEscalao")

        NovaInstanciaDesta_classe.Controlar_Horas = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RH_ControlarHorasNasPresencas")

        NovaInstanciaDesta_classe.Qualquer_assinate_rubrica_o_livro = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RH_QualquerAssinanteRubricaLivro")
        NovaInstanciaDesta_classe.B1_Colectar_INSS = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("B3_InssEhColectavel")
        NovaInstanciaDesta_classe.B1_Tributar_Subssidio_da_funcao = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("B2_TributarSubssidioFuncao")
        NovaInstanciaDesta_classe.MultiProcessamentoSalarial = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("MultiprocessamentoSalarialNoMes")

        NovaInstanciaDesta_classe.HoraExtraAutomatica = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("RH_HoraExtraAutomatica")

        ' UTILIZADOR

        NovaInstanciaDesta_classe.U1_Limite_de_tentativas_de_login = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("LimiteDeTentativasDeLogin")

        ' The password and backup intervals are read as whole integers, and
        ' ACTUALIZAR_CONSTANTES_EXPOSTAS writes them back under these two keys.
        NovaInstanciaDesta_classe.U1_Tempo_da_senha = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("User_DaysToUpdatePassword")

        NovaInstanciaDesta_classe.U1_Tempo_da_Back_up = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("User_DaysToBackUp")
        NovaInstanciaDesta_classe.Local_do_BackUp_Secundario = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("BK_LocalSecundarioDeCopias")

        ' The comparison ignores case through UCase, so "local", "Local" and "LOCAL" all give
        ' False. "VAZIO" and "SISTEMA" also give False, while a value such as a folder path gives
        ' True. VB's And evaluates all three comparisons.
        NovaInstanciaDesta_classe.Local_do_BackUp_Secundario_Esta_Configurado = UCase(NovaInstanciaDesta_classe.Local_do_BackUp_Secundario) <> "VAZIO" And
                                                                                UCase(NovaInstanciaDesta_classe.Local_do_BackUp_Secundario) <> "SISTEMA" And
                                                                                UCase(NovaInstanciaDesta_classe.Local_do_BackUp_Secundario) <> "LOCAL"

        ' Hours and minutes are read without range checks, so any values the update method stored
        ' come back unchanged.
        NovaInstanciaDesta_classe.Hora_de_Entrada = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_HoraEntrada")

        NovaInstanciaDesta_classe.Hora_de_Saida = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_HoraSaida")

        NovaInstanciaDesta_classe.Minuto_de_Entrada = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_MinutoEntrada")

        NovaInstanciaDesta_classe.Minuto_de_Saida = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_MinutoSaida")

        NovaInstanciaDesta_classe.IdadeMinimaRH = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_IdadeMinima")

        NovaInstanciaDesta_classe.IdadeMaximaRH = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_INTEIRAS("RH_IdadeMaxima")

        NovaInstanciaDesta_classe.ModeloDaFolha = Procurar_Constante.BUSCAR_VALO_DE_UMA_PREFERENCIA_STRING("RhModeloFolhaSalarial")


        ' Each of the 28 fields backed by a key is set above, and the backup flag is derived from
        ' one of them.
        Return NovaInstanciaDesta_classe

    End Function
    ''' <summary>
    ''' Writes the tax, exchange-rate, withholding and currency settings under the keys
    ''' BUSCAR_TODAS_CONSTANTES reads. It returns True only when all seven writes report success,
    ''' and it does not update this instance's fields.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_DO_ESTADO(ByVal I_Selo50 As Double,
                                                           ByVal I_Industrial50 As Double,
                                                           ByVal T_Lucro50 As Double,
                                                           ByVal Cambio_do_Dolar0 As Double,
                                                           NomeMoeda50 As String,
                                                           ApelidoMoeda50 As String, TaxaRetencao50 As Double) As Boolean

        Dim ActualizarPreferencia_ApelidoDaMoeda As Boolean
        Dim ActualizarPreferencia_NomeDaMoeda As Boolean

        Dim Actualizador_de_Preferencia As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        ' Each write's result is kept in its own variable before the results are combined, so
        ' every write is attempted even when an earlier one fails.
        Dim ActualizarPreferencia_A1 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A1_ImpostoDeSelo", I_Selo50)

        Dim ActualizarPreferencia_A2 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A2_ImpostoIndustrial", I_Industrial50)

        Dim ActualizarPreferencia_A4 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A4_TaxaDeLucro", T_Lucro50)

        Dim ActualizarPreferencia_ActualizarPreferencia_A7 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A7_CambioDoDolar", Cambio_do_Dolar0)

        Dim ActualizarPreferencia_TaxaRetencaoNaFonte As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("TaxaRetencaoNaFonte", TaxaRetencao50)

        ' The currency name and short name are strings and use the string writer, while the
        ' numeric settings above use the double writer.
        ActualizarPreferencia_NomeDaMoeda = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_NomeDaMoeda", NomeMoeda50)
        ActualizarPreferencia_ApelidoDaMoeda = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_ApelidoDaMoeda", ApelidoMoeda50)


        ' A False from any write makes the whole result False. Writes that succeeded before or
        ' after the failure are not undone here, so the store can end up partly updated.
        Dim ActualizaçãoConjuntaComSucesso As Boolean = ActualizarPreferencia_NomeDaMoeda And
                                                        ActualizarPreferencia_ApelidoDaMoeda And
                                                        ActualizarPreferencia_A1 And
                                                        ActualizarPreferencia_A2 And
                                                        ActualizarPreferencia_A4 And
                                                        ActualizarPreferencia_TaxaRetencaoNaFonte And
                                                        ActualizarPreferencia_ActualizarPreferencia_A7
        Return ActualizaçãoConjuntaComSucesso
    End Function
    ''' <summary>
    ''' Writes the 17 payroll and working-hours settings. The result is the combined Boolean
    ''' success, returned as Object, so callers must convert it before testing it.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_RH(ByVal INSSfuncionario50 As Double,
                                             ByVal INSSEmpregador50 As Double,
                                             ByVal Usar_escalao50 As Boolean,
                                             ByVal Tributar_Subssidio_da_funcao50 As Boolean,
                                             ByVal Colectar_Inss50 As Boolean,
                                             ByVal H_Entrada50 As Integer,
                                             ByVal H_Saida50 As Integer,
                                             ByVal m_Entrada50 As Integer,
                                             ByVal M_Saida50 As Integer,
                                             ByVal Controlar_Horas_em_presencas50 As Boolean,
                                             ByVal Qualquer_Assinte_Rubrica50 As Boolean,
                                             ByVal Idade_Min50 As Integer,
                                             ByVal Idade_Max50 As Integer, ByVal ModeloDaFolha50 As String,
                                             ByVal MultiProcessamentoSalarial50 As Boolean, TipoCalculo50 As String, AutoHoraExtra50 As Boolean) As Object
        Dim ActualizarPreferencia_TipoCalculo As Boolean

        Dim Actualizador_de_Preferencia As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        ' The employee and employer INSS rates are written as doubles under the same keys that
        ' fill A5_INSS and A8_InssEmpregador on load.
        Dim ActualizarPreferencia_A5 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A5_INSS", INSSfuncionario50)

        Dim ActualizarPreferencia_A8 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_double("A8_INSSEnpregador", INSSEmpregador50)

        Dim ActualizarPreferencia_B1 As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("B1_UsarEscalao", Usar_escalao50)

        Dim ActualizarPreferencia_ColectarINSS As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("B3_InssEhColectavel", Colectar_Inss50)
        Dim ActualizarPreferencia_Tributar_SubssidioFuncao As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("B2_TributarSubssidioFuncao", Tributar_Subssidio_da_funcao50)

        ' The hour, minute and age arguments are stored as given. Nothing here checks that minutes
        ' fall in 0–59 or that the minimum age is below the maximum.
        Dim ActualizarPreferencia_H_Entrada As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_HoraEntrada", H_Entrada50)

        Dim ActualizarPreferencia_H_Saida As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_HoraSaida", H_Saida50)

        Dim ActualizarPreferencia_m_Entrada As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_MinutoEntrada", m_Entrada50)

        Dim ActualizarPreferencia_M_saida As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_MinutoSaida", M_Saida50)

        Dim ActualizarPreferencia_Idademinima As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_IdadeMinima", Idade_Min50)

        Dim ActualizarPreferencia_Idademaxima As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("RH_IdadeMaxima", Idade_Max50)

        Dim ActualizarPreferencia_ControlarHorasEmPresencas As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("RH_ControlarHorasNasPresencas", Controlar_Horas_em_presencas50)

        Dim ActualizarPreferencia_QualquerAssinteEmRubricas As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("RH_QualquerAssinanteRubricaLivro", Qualquer_Assinte_Rubrica50)

        Dim ActualizarPreferencia_ModeloDaFolha As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_STRING("RhModeloFolhaSalarial", ModeloDaFolha50)
        Dim ActualizarPreferencia_MultiProces As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("MultiprocessamentoSalarialNoMes", MultiProcessamentoSalarial50)

        ' The calculation type is stored as free text and read back as a string into
        ' A10_TipoCalculoSalarial.
        ActualizarPreferencia_TipoCalculo = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_STRING("RH_TipoDeCalaculoSalarial", TipoCalculo50)


        Dim ActualizarPreferencia_HoraExtraAutomatica As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_booleana("RH_HoraExtraAutomatica", AutoHoraExtra50)

        ' All 17 write results are combined with And, so one failed key makes the method report
        ' failure even though the other keys were saved.
        Dim ActualizaçãoConjuntaComSucesso As Boolean = ActualizarPreferencia_Idademinima And
                                                        ActualizarPreferencia_Idademaxima And
                                                        ActualizarPreferencia_QualquerAssinteEmRubricas And
                                                        ActualizarPreferencia_ControlarHorasEmPresencas And
                                                        ActualizarPreferencia_H_Entrada And
                                                        ActualizarPreferencia_H_Saida And
                                                        ActualizarPreferencia_m_Entrada And
                                                        ActualizarPreferencia_M_saida And
                                                        ActualizarPreferencia_A5 And
                                                        ActualizarPreferencia_A8 And
                                                        ActualizarPreferencia_B1 And
                                                        ActualizarPreferencia_ColectarINSS And
                                                        ActualizarPreferencia_Tributar_SubssidioFuncao And
                                                        ActualizarPreferencia_ModeloDaFolha And
                                                        ActualizarPreferencia_MultiProces And
                                                        ActualizarPreferencia_TipoCalculo And
                                                        ActualizarPreferencia_HoraExtraAutomatica

        Return ActualizaçãoConjuntaComSucesso
    End Function
    ''' <summary>
    ''' Saves the user settings (login attempts, password and backup days, secondary backup folder)
    ''' under the keys BUSCAR_TODAS_CONSTANTES reads them from. True only if all four writes succeed.
    ''' </summary>
    Public Function ACTUALIZAR_CONSTANTES_EXPOSTAS(ByVal Limite_de_tentativas50 As Integer,
                                                   ByVal Tempo_da_senha50 As Integer,
                                                   ByVal Tempo_da_Back_up50 As Integer,
                                                   ByVal Local_do_BackUp_Secundario50 As String) As Boolean
        ' A fresh ProcuradorDePreferencias is built from this instance's connection string, the
        ' same way the other update methods do it.
        Dim Actualizador_de_Preferencia As New ProcuradorDePreferencias(Me.String_de_conexao_local80)

        Dim ActualizarPreferencia_Tentativas As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("LimiteDeTentativasDeLogin", Limite_de_tentativas50)
        Dim ActualizarPreferencia_Senha As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToUpdatePassword", Tempo_da_senha50)
        Dim ActualizarPreferencia_BackUp As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_Inteiras("User_DaysToBackUp", Tempo_da_Back_up50)
        ' Writing one of the marker words VAZIO, SISTEMA or LOCAL here makes the next load report
        ' Local_do_BackUp_Secundario_Esta_Configurado as False.
        Dim ActualizarPreferencia_Local As Boolean = Actualizador_de_Preferencia.ACTUALIZAR_PREFERENCIA_STRING("BK_LocalSecundarioDeCopias", Local_do_BackUp_Secundario50)

        ' VB's And evaluates every operand, but all four writes have already run above, so the
        ' result only reports success and does not control which writes happen.
        Return ActualizarPreferencia_Tentativas And ActualizarPreferencia_Senha And
               ActualizarPreferencia_BackUp And ActualizarPreferencia_Local
    End Function
End Class
