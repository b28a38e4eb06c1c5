' Holds the fields of a product or service record and, through one function, rewrites the tax
' settings of every row in either the products table or the services table. The connection string
' given to the constructor is stored and reused for the tax lookup, the exemption-reason lookup
' and the update itself. The function first picks the table and the target codes from its
' arguments, then fetches the matching tax and reason, then runs one parameterised UPDATE and
' reports whether any row changed.
Imports System.Data.OleDb


''' <summary>
''' The properties carry no logic of their own; only the connection string is used by the function
''' below.
''' </summary>
Public Class ProdutoOuServico
    Property Codigo_Micro_Categoria As String
    Property Codigo_de_Barras As String
    Property Codigo_Manual As String
    Property Designacao As String
    Property DataExpiracao As Date
    Property Nome_Categoria As String
    Property Nome_Unidade As String
    Property Nome_Unidade_Abreviada As String
    Property Codigo_Unidade_Grossista As String
    Property QuantidadeGrossista As Integer
    Property Comentario As String
    Property Numero_de_Ordem As Integer
    Property CodigoProduto As String
    Property STOCK As Integer
    Property StockMinimo As Integer
    Property Stck_Alerta As Integer
    Property StockMaximo As Integer
    Property Met_Custeio As String
    Property Dias_Restantes As Integer
    Property Existe_Expirados As Boolean
    Property Este_produto_Expira As Boolean
    Property CodigoCategoriaImposto As String
    Property Criterio_do_preco As String
    Property Criterio_do_preco_CODIGO As String
    Property Foi_Excluido As String
    Property Auto_Actualizar_precos As Boolean

    Property Vale_IVA As Boolean
    Property Taxa_do_IVA As Double
    Property Imposto_de_Consumo As Double
    Property Preco_de_Compra As Double
    Property Preco_de_Venda_sem_Desconto_Sem_Imposto As Double
    Property Desconto_Comercial_de_Promocao As Double
    Property TaxaDesconto_de_Promocao As Double
    Property DescontoDePromocaoUnidade1 As String
    Property Preco_de_Venda_com_Desconto_Sem_Imposto As Double
    Property Preco_de_Venda_Com_Desconto_Com_Imposto As Double
    Property Valor_acrescentado As Double
    Property Margem_de_Lucro As Double
    Property NomeDoImposto As String
    Property TempoDeGarantia As Integer
    Property CaraterizacaoAduaneira As String
    Property NumeroOnu As String
    Property Data_Registo As Date
    Property Esta_em_promocao_Booleano As Boolean
    Property Esta_em_promocao_ptBR As String

    Property CodigoDoImposto As String
    Property CodigoDoImpostoAGT As String
    Property CodigoMotivo As String
    Property Nome_motivo As String
    ''' <summary>
    ''' Shared by every lookup object and connection the function creates, so all reads and the
    ''' update go to the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns True only when the UPDATE changed at least one row; an invalid regime or an empty
    ''' table gives False.
    ''' </summary>
    Function ACTUALIZAR_E_UNIFICAR_TODOS_IMPOSTOS_NUM_REGIME1(ByVal EntidadeVD_ou_PS50 As String, ByVal Regime_0_Geral_1_Simplificado_2_Exclusao50 As Integer) As Boolean
        Dim Campos_norm_Mot_RegIVA As String
        Dim Campos_norm_CodImp_Cod_Cat As String
        Dim Campos_norm_TaxaImposto_DescicaoMotivo As String
        Dim Campos_ValeIVA_Descricao As String
        Dim Campos_Campos As String
        Dim Tabela1 As String = ""
        Dim Codigo_Do_imposto As String
        Dim Codigo_Do_imposto_AGT As String
        Dim Codigo_Cat_imposto As String
        Dim string_de_SQL As String

        Dim Descricao_Do_imposto As String

        Dim Codigo_motivo As String


        Dim Descricao_Motivo As String
        Dim Vale_IVA_ou_ISE As Boolean = False

        Dim Comando1 As OleDbCommand
        Dim Conexao As OleDbConnection

        Dim linhasAfectadas1 As Integer
        Dim rs As OleDbDataReader
        'Campos_do_imposto

        Dim Objecto_de_impostos55, Objecto_de_impostos56 As Imposto
        Dim Objecto_de_motivo55, Objecto_de_motivo56 As MotivoDeIsencao

        Dim Condicao_e_Chaveta As String

        Dim TaxaDeImposto55 As Double
        Dim Condicao_TaxaImposto_Comparacao As Double = 0


        '****************************************
        '   Verificando qual e´ a classe que vai ser afectada
        '****************************************

        If UCase(EntidadeVD_ou_PS50) = "VD" Or UCase(EntidadeVD_ou_PS50) = "VENDA" Then
            Tabela1 = "tb03Produtos"
        Else
            Tabela1 = "tb011Servicos"
        End If


        '****************************************
        '   Criando a string
        '****************************************

        Codigo_motivo = "M04"
        ' These starting codes are replaced for every accepted regime (0, 1 or 2).
        Codigo_Do_imposto_AGT = "I001"

        Codigo_Cat_imposto = "NOR"

        ' Example: regime 1 asks for category "IVA" with code "ISE" and reason "M00", and marks
        ' rows as not subject to IVA; regime 0 is the only branch that sets ValeIVA to True.
        If Regime_0_Geral_1_Simplificado_2_Exclusao50 = 0 Then '    GERAL 
            Codigo_motivo = "IVA"
            Codigo_Do_imposto_AGT = "NOR"
            Codigo_Cat_imposto = "IVA"
            Vale_IVA_ou_ISE = True
        ElseIf Regime_0_Geral_1_Simplificado_2_Exclusao50 = 1 Then
            Codigo_Do_imposto_AGT = "ISE"
            Codigo_Cat_imposto = "IVA"
            Codigo_motivo = "M00"
            Vale_IVA_ou_ISE = False
        ElseIf Regime_0_Geral_1_Simplificado_2_Exclusao50 = 2 Then '    NAO SUJEICAO
            Codigo_motivo = "M04"
            Codigo_Do_imposto_AGT = "ISE"
            Codigo_Cat_imposto = "IVA"
            Vale_IVA_ou_ISE = False
        Else
            ' After the warning the function returns without updating any row.
            MessageBox.Show("Não seleccionou um regime correcto!")
            Return False
        End If

        '****************************************
        '   Buscar o imposto e o motivo associado
        '****************************************
        '***********************************************
        Objecto_de_impostos56 = New Imposto(String_de_conexao_local80)
        Objecto_de_impostos55 = New Imposto(String_de_conexao_local80)
        '***********************************************
        Objecto_de_impostos55 = Objecto_de_impostos56.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT(Codigo_Cat_imposto, Codigo_Do_imposto_AGT)

        ' These assignments overwrite the literal codes chosen above, so the rows receive the
        ' codes of the record actually found, not the requested ones.
        Codigo_Cat_imposto = Objecto_de_impostos55.CodigoCategoriaImposto
        Descricao_Do_imposto = Objecto_de_impostos55.DescricaoDoImposto
        Codigo_Do_imposto = Objecto_de_impostos55.CodigoDoImpostoJalnevan1
        Codigo_Do_imposto_AGT = Objecto_de_impostos55.CodigoDoImpostoAGT1
        TaxaDeImposto55 = Objecto_de_impostos55.TaxaDoImposto
        '***********************************************
        Objecto_de_motivo56 = New MotivoDeIsencao(String_de_conexao_local80)
        Objecto_de_motivo55 = New MotivoDeIsencao(String_de_conexao_local80)
        '***********************************************
        Objecto_de_motivo55 = Objecto_de_motivo56.BUSCAR_UM_MOTIVO_POR_CODIGO(Codigo_motivo)

        Codigo_motivo = Objecto_de_motivo55.Codigo_motivo
        Descricao_Motivo = Objecto_de_motivo55.DescricaoCompleta
        '***********************************************


        Conexao = New OleDbConnection
        Comando1 = New OleDbCommand


        Conexao.ConnectionString = String_de_conexao_local80
        ' The connection is opened before the Try, so only failures after opening reach the
        ' Finally block that closes it.
        Conexao.Open()
        Try


        Campos_norm_CodImp_Cod_Cat = "CodigoDoImposto = ?, CodigoDoImpostoAGT = ?,"
        Campos_norm_Mot_RegIVA = "CodigoCategoriaImpostoAGT = ?, NomeDoImposto = ?,"

        Campos_norm_TaxaImposto_DescicaoMotivo = "CodigoMotivo = ?, TaxaDoImposto = ?,"
        Campos_ValeIVA_Descricao = "DesignacaoDoMotivo = ?, ValeIVA = ?"

        Campos_Campos = Campos_norm_CodImp_Cod_Cat & Campos_norm_Mot_RegIVA & Campos_norm_TaxaImposto_DescicaoMotivo & Campos_ValeIVA_Descricao

        ' Left empty, so the statement has no WHERE clause and applies to every row of the chosen
        ' table.
        Condicao_e_Chaveta = ""

        ' Example result: "UPDATE tb03Produtos SET CodigoDoImposto = ?, CodigoDoImpostoAGT =
        ' ?,CodigoCategoriaImpostoAGT = ?, NomeDoImposto = ?,CodigoMotivo = ?, TaxaDoImposto =
        ' ?,DesignacaoDoMotivo = ?, ValeIVA = ?" with eight placeholders.
        string_de_SQL = "UPDATE " & Tabela1 & " SET " & Campos_Campos & "" & Condicao_e_Chaveta & ""

        Comando1.CommandText = string_de_SQL
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao
        ' OleDb binds "?" placeholders by position, not by name, so these eight values must be
        ' added in exactly the order of the SET list; If(x, "") sends an empty string when a
        ' looked-up value is Nothing.
        Comando1.Parameters.AddWithValue("?", If(Codigo_Do_imposto, ""))
        Comando1.Parameters.AddWithValue("?", If(Codigo_Do_imposto_AGT, ""))
        Comando1.Parameters.AddWithValue("?", If(Codigo_Cat_imposto, ""))
        Comando1.Parameters.AddWithValue("?", If(Descricao_Do_imposto, ""))
        Comando1.Parameters.AddWithValue("?", If(Codigo_motivo, ""))
        ' The rate is passed as text rather than as a number.
        Comando1.Parameters.AddWithValue("?", CStr(TaxaDeImposto55))
        Comando1.Parameters.AddWithValue("?", If(Descricao_Motivo, ""))
        Comando1.Parameters.AddWithValue("?", Vale_IVA_ou_ISE)
        rs = Comando1.ExecuteReader()
        ' RecordsAffected gives the number of rows the UPDATE changed and is read before the
        ' reader is closed.
        linhasAfectadas1 = rs.RecordsAffected
        Finally
            If rs IsNot Nothing Then rs.Close()
            Conexao.Close()
        End Try

        ' A table with no rows leaves the count at zero, so the function reports False even though
        ' nothing failed.
        If linhasAfectadas1 > 0 Then
            Return True

        Else

            Return False

        End If

    End Function


End Class
