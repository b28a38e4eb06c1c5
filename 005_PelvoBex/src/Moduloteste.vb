''' <summary>
''' Holds program-wide public settings: default and startup server folders, the Access database file
''' name, and paired short ids and display names for the sales, payment, service and order
''' activities. Every field is a mutable module-level variable, so any code can read or overwrite
''' it.
''' </summary>
Module Moduloteste

    Public Pasta_Servidora_padrao As String = "C:\Wimdows/System32"
    Public Pasta_Servidora_Aqui As String = Application.StartupPath()
    Public Pasta_Servidora_padrao_So_a_Raiz As String = "C:\Wimdows"

    Public String_do_momento As String = ""

    Public Codigo_do_momento As String = ""

    Public NossoEnderecoXML As String = "Vazio"

    Public NomeDoBancDeDados As String = "jalnevan.accdb"
    ''' <summary>
    ''' Combines the Dados folder with NomeDoBancDeDados, so a rename must change both.
    ''' </summary>
    Public NomeDoBancDeDadosCompleto As String = "Dados/jalnevan.accdb"

    Public Id_Actividade_Venda As String = "Venda"
    Public Id_Actividade_Pagamento As String = "Pgmto"
    Public Id_Actividade_PS As String = "PS"
    Public Id_Actividade_Encomenda As String = "Enco"


    Public Nome_Actividade_Encomenda As String = "Encomenda"
    Public Nome_Actividade_Venda As String = "Vendas"
    Public Nome_Actividade_PS As String = "Servíços"
    Public Nome_Actividade_Pagamentos As String = "Pagamentos/Recibos emitidos"

End Module
