''' <summary>
''' Holds the singular and plural names of a main currency and its smaller unit as module-wide
''' shared state, and DefinirMoeda overwrites all four names at once from a three-letter code. Code
''' that reads the names gets kwanza wording until DefinirMoeda is called with another code.
''' </summary>
Module ModuloMoedas


    ''' <summary>
    ''' Defaults match the AOA branch, so names read before DefinirMoeda runs are already kwanza.
    ''' </summary>
    Public Moeda_principal_singular As String = "Kwanza"
    Public Moeda_principal_Plural As String = "Kwanzas"
    Public Moeda_pequena_singular As String = "Cêntimo"
    Public Moeda_pequena_plural As String = "Cêntimos"
    ''' <summary>
    ''' Every branch assigns all four names, so names from an earlier call never carry over.
    ''' </summary>
    Public Sub DefinirMoeda(ByVal Codigo50 As String)
        If Codigo50 = "AOA" Then
            Moeda_principal_singular = "Kwanza"
            Moeda_principal_Plural = "Kwanzas"
            Moeda_pequena_singular = "Cêntimo"
            Moeda_pequena_plural = "Cêntimos"
        ElseIf Codigo50 = "USD" Then
            Moeda_principal_singular = "Dólar"
            Moeda_principal_Plural = "Dólares"
            Moeda_pequena_singular = "Centavo"
            Moeda_pequena_plural = "Centavos"
        ElseIf Codigo50 = "EUR" Then
            ' The euro reuses the dollar's small-unit names, Centavo and Centavos.
            Moeda_principal_singular = "Euro"
            Moeda_principal_Plural = "Euros"
            Moeda_pequena_singular = "Centavo"
            Moeda_pequena_plural = "Centavos"
        Else
            ' Any unrecognised code, including an empty string or Nothing, falls back to the
            ' kwanza names.
            Moeda_principal_singular = "Kwanza"
            Moeda_principal_Plural = "Kwanzas"
            Moeda_pequena_singular = "Cêntimo"
            Moeda_pequena_plural = "Cêntimos"

        End If
    End Sub

End Module
