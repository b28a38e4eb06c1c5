Imports Torvalor.UniversalForms
Partial Public Class F02Candidatos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills both province lists from one query, so the two lists always offer the same provinces
    ''' for the country passed in.
    ''' </summary>
    Private Sub LISTAR_PROVINCIAS(ByVal NomePais50 As String)
        Dim lista As New List(Of String) 'funciona com vetor dinamico (List)

        'LISTAR TODAS AS PROVINCIAS DESTE PAIS 
        Dim provinciasObjecto As New Provincia(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Looks the provinces up by the country's name rather than a code, so the name must match
        ' the stored country name.
        lista = provinciasObjecto.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS(NomePais50)


        'AS PROVINCIAS ARMAZENADAS NA LISTA SERÃO APRESENTADAS NO COMBO BOX PROVINCIAS
        comboProvincia.Items.Clear()
        ' Both lists are cleared before filling, so repeated calls replace the provinces instead
        ' of piling up duplicates. A country with no provinces leaves both lists empty.
        comboProvinciaBI.Items.Clear()

        ' Items are added in the order the query returns them, and both lists get each item in the
        ' same step.
        For Each item As String In lista
            comboProvincia.Items.Add(item)
            comboProvinciaBI.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Unlike the province lookup, municipalities are found by the province's code, passed as a
    ''' string.
    ''' </summary>
    Private Sub LISTAR_MUNICIPIOS(ByVal CodigoDaProvincia50 As String)
        Dim lista As New List(Of String) 'funciona com vetor dinamico (List)

        Dim municipioObjecto As New Municipio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        lista = municipioObjecto.LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA_POR_CODIGO_PROVINCIA(CodigoDaProvincia50)

        ' Clearing first keeps municipalities of a previously chosen province from staying in the
        ' list. A province with no municipalities leaves it empty.
        comboMunicipio.Items.Clear()

        For Each item As String In lista
            comboMunicipio.Items.Add(item)

        Next
    End Sub
End Class
