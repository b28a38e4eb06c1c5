''' <summary>
''' Maps a commercial document type code or alias to a populated descriptor and builds the full
''' catalogue of supported types. BuscarUmDocumentoComercial is the only source of descriptor
''' values; LISTAR_DOCUMENTOS_COMERCIAIS calls it once per known type, so a type added or changed in
''' the Select Case only appears in the list if it is also requested there. Each call returns a
''' fresh instance, and no state is shared between calls. Each Codigo the lookup returns is itself
''' an accepted key that leads back to the same entry, so a stored Codigo can be resolved again.
''' </summary>
Public Class DocumentosComerciais


    ''' <summary>
    ''' Identifies the type family with a number from 1 to 7 for the known types, or 0 for the
    ''' placeholder returned on an unrecognised code.
    ''' </summary>
    Public Property NumeroGrupo As Integer
    Public Property Codigo As String
    Public Property Nome As String
    Public Property Apelido As String

    Public Shared Function BuscarUmDocumentoComercial(CodigoDocumento50 As String) As DocumentosComerciais

        ' Matching ignores letter case because the input is upper-cased first, so "venda", "Vd"
        ' and "VD" all give the sales descriptor.
        Select Case UCase(CodigoDocumento50)

            Case "VD", "VENDA"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "VD"
                novadocumento.Nome = "Venda de Produtos"
                novadocumento.Apelido = "Vendas"
                novadocumento.NumeroGrupo = 1
                Return novadocumento


            ' The short alias "FP" is accepted, but the stored Codigo is the long form "PROFORMA".
            ' Calling with "FP" therefore returns Codigo "PROFORMA".
            Case "FP", "PROFORMA"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "PROFORMA"
                novadocumento.Nome = "Pró-Forma (de Produtos)"
                novadocumento.Apelido = "Pró-Forma"
                novadocumento.NumeroGrupo = 2
                Return novadocumento

            Case "ENCO", "ENCOMENDA"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "ENCO"
                novadocumento.Nome = "Nota de Encomenda"
                novadocumento.Apelido = "Encomenda"
                novadocumento.NumeroGrupo = 3
                Return novadocumento

            Case "PS", "SERVICO"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "PS"
                novadocumento.Nome = "Venda de Serviços"
                novadocumento.Apelido = "P. Serviços"
                novadocumento.NumeroGrupo = 4
                Return novadocumento


            ' Accepts "ORC" as well, but always stores "ORCAMENTO" as Codigo.
            Case "ORC", "ORCAMENTO"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "ORCAMENTO"
                novadocumento.Nome = "Pró-Forma (de Serviços)"
                novadocumento.Apelido = "Orçamento"
                novadocumento.NumeroGrupo = 5
                Return novadocumento


            Case "NC", "CONTRAVENDA"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "NC"
                novadocumento.Nome = "Nota de Crédito"
                novadocumento.Apelido = "Nota de Crédito"
                novadocumento.NumeroGrupo = 6
                Return novadocumento


            ' Three spellings are accepted here, and all of them store "RECIBO" as Codigo.
            Case "RC", "RECIBO", "RE"
                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "RECIBO"
                novadocumento.Nome = "Recibo de Pagamento"
                novadocumento.Apelido = "Recibo"
                novadocumento.NumeroGrupo = 7
                Return novadocumento

            ' An unknown code, including an empty string, shows a message box and then still
            ' returns an object instead of Nothing. Callers must check for NumeroGrupo 0 or Codigo
            ' "Vazio" to detect this case.
            Case Else

                MessageBox.Show("Tipo de documento inválido")

                Dim novadocumento As New DocumentosComerciais
                novadocumento.Codigo = "Vazio"
                novadocumento.Nome = "Vazio"
                novadocumento.Apelido = "Vazio"
                novadocumento.NumeroGrupo = 0
                Return novadocumento

        End Select


    End Function


    ''' <summary>
    ''' Every key requested here matches a Case, so building the list never shows the invalid-type
    ''' message.
    ''' </summary>
    Public Shared Function LISTAR_DOCUMENTOS_COMERCIAIS() As List(Of DocumentosComerciais)

        Dim DocumentoComercialVD As New DocumentosComerciais
        DocumentoComercialVD = BuscarUmDocumentoComercial("VD")

        Dim DocumentoComercialPRD As New DocumentosComerciais
        DocumentoComercialPRD = BuscarUmDocumentoComercial("PROFORMA")

        Dim DocumentoComercialENC As New DocumentosComerciais
        DocumentoComercialENC = BuscarUmDocumentoComercial("ENCO")

        Dim DocumentoComercialPS As New DocumentosComerciais
        DocumentoComercialPS = BuscarUmDocumentoComercial("PS")

        Dim DocumentoComercialORC As New DocumentosComerciais
        DocumentoComercialORC = BuscarUmDocumentoComercial("ORCAMENTO")

        Dim DocumentoComercialNC As New DocumentosComerciais
        DocumentoComercialNC = BuscarUmDocumentoComercial("NC")

        Dim DocumentoComercialREC As New DocumentosComerciais
        DocumentoComercialREC = BuscarUmDocumentoComercial("RE")

        Dim ListaDocumentosComerciais As New List(Of DocumentosComerciais)

        ' The entries are added in insertion order and not by NumeroGrupo. The encomenda (3) comes
        ' before the pró-forma (2), so consumers wanting group order must sort by NumeroGrupo.
        ListaDocumentosComerciais.Add(DocumentoComercialVD)
        ListaDocumentosComerciais.Add(DocumentoComercialENC)
        ListaDocumentosComerciais.Add(DocumentoComercialPRD)
        ListaDocumentosComerciais.Add(DocumentoComercialPS)
        ListaDocumentosComerciais.Add(DocumentoComercialORC)
        ListaDocumentosComerciais.Add(DocumentoComercialNC)
        ListaDocumentosComerciais.Add(DocumentoComercialREC)


        Return ListaDocumentosComerciais

    End Function

End Class
