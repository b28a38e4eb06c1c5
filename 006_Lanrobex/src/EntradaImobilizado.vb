' Records incoming quantities for Imobilizado items in tb06ImobilizadoEntrada through OleDb, and
' each shared function opens its own connection from the connection string St50.
' ADICIONAR_NOVO_ITEM numbers the new entry, inserts it with today's date and the before and after
' quantities, and then passes the quantity to Imobilizado.ACTUALIZAR_ADICAO_ESTOQUE.
' BUSCAR_UMA_ENTRADA loads one entry by its code, and LISTAR_TODOS returns one
' VendaImobilizadoDetalhe7 per entry row.
Imports System.Data.OleDb
Imports Torvalor
Public Class EntradaImobilizado

    Property CodigoEntrada As String 'CodigoEntradaImobilizado nas tabelas
    Property CodigoImobilizado As String 'CodigoImobilizadoNasEntradas nas tabelas
    Property NomeImobilizado As String
    Property QuantidadeAnterior As Double
    Property QuantidadeEntrada As Double
    Property QuantidadePosterior As Double
    Property Username As String
    Property DataEntrada As Date
    Property DataHoraEntrada As Date
    Property DataCompra As Date
    Property CodigoFuncionarioRecebe As String
    Property CodigoFornecedorNoImobilizadoEntrada As String

    ''' <summary>
    ''' Loads one entry by exact CodigoEntradaImobilizado and expects a matching row. The Finally
    ''' block closes the connection whether the reads succeed or throw.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_ENTRADA(ByVal St50 As String, IdEntrada50 As String) As EntradaImobilizado
        '' define variaveies
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Try
        Dim dr As OleDbDataReader

        Dim Campos50 As String
        Campos50 = "Numeracao, CodigoFuncionarioRecebe, CodigoFornecedorNoImobilizadoEntrada," &
        "UsernameRecebe, CodigoImobilizadoNasEntradas, CodigoEntradaImobilizado," &
        "DataEntradaImobilizado, DataHoraEntradaImobilizado, DataCompraImobilizado, QuantidadeAnterior," &
        "QuantidadeRentrada, QuantidadePosterior"

        Dim Clausula50 As String
        Clausula50 = "CodigoEntradaImobilizado = ?"

        Dim StrSql50 As String
        StrSql50 = "SELECT " & Campos50 & " FROM tb06ImobilizadoEntrada" &
                            " WHERE " & Clausula50 & ""

        cm.CommandText = StrSql50
        cm.Parameters.AddWithValue("?", IdEntrada50)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        ''ler resultado
        dr.Read()

        Dim resultado As New EntradaImobilizado

        ' Index 0 (Numeracao) is selected but not kept, so the indexes start at 1 and follow the
        ' order of Campos50. GetString and GetDateTime need the column to hold exactly that type,
        ' while indexes 8–11 go through Item and VB's implicit conversion.
        resultado.CodigoFuncionarioRecebe = dr.GetString(1)
        resultado.CodigoFornecedorNoImobilizadoEntrada = dr.GetString(2)
        resultado.Username = dr.GetString(3)
        resultado.CodigoImobilizado = dr.GetString(4)
        resultado.CodigoEntrada = dr.GetString(5)
        resultado.DataEntrada = dr.GetDateTime(6)
        resultado.DataHoraEntrada = dr.GetDateTime(7)
        resultado.DataCompra = dr.Item(8)
        resultado.QuantidadeAnterior = dr.Item(9)
        resultado.QuantidadeEntrada = dr.Item(10)
        resultado.QuantidadePosterior = dr.Item(11)

        Return (resultado)
        Finally
            cn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns a list whose length equals the number of rows in tb06ImobilizadoEntrada, where each
    ''' element is a newly constructed VendaImobilizadoDetalhe7.
    ''' </summary>
    Public Shared Function LISTAR_TODOS(ByVal St50 As String) As List(Of VendaImobilizadoDetalhe7)
        '' define variaveies
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()

        Dim dr As OleDbDataReader

        Dim Campos50 As String = ""

        Dim Clausula50 As String = ""

        Dim StrSql50 As String ''
        ' Campos50 and Clausula50 are both empty, so the statement selects the code column of
        ' every row, unfiltered.
        StrSql50 = "SELECT CodigoEntradaImobilizado FROM tb06ImobilizadoEntrada" &
            Campos50 & Clausula50 & ""

        cm.CommandText = StrSql50
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        Dim lista As New List(Of VendaImobilizadoDetalhe7)
        Dim New_objecto As VendaImobilizadoDetalhe7

        ''ler resultado
        Dim IdImobilizado As String
        While dr.Read()
            IdImobilizado = dr.Item(0)

            ''Adicionar a consulta
            New_objecto = New VendaImobilizadoDetalhe7
            lista.Add(New_objecto)

        End While

        cn.Close()
        Return lista
    End Function

#Region "Modificar"

    ''' <summary>
    ''' Creates one entry row for IdImob50 and returns the new entry code, which is derived with
    ''' Converter from the next Numeracao given by Buscas, using a length of 3.
    ''' </summary>
    Public Shared Function ADICIONAR_NOVO_ITEM(ByVal St50 As String, IdImob50 As String, IdFunc50 As String, IdFornec50 As String, User50 As String, Quantidade50 As Double, DataCompra50 As Date) As String

        '' define variaveies
        Dim Numero50 As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(St50, "tb06ImobilizadoEntrada", "Numeracao")

        Dim IdEntrada50 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero50, 3)

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        cn.ConnectionString = St50
        cn.Open()
        Dim dr As OleDbDataReader

        Dim Campos50 As String
        Dim Valores50 As String
        Dim StrSql50 As String

        ' DataEntrada keeps only today's date at midnight, while HoraEntrada keeps the full
        ' current timestamp, and each goes to its own column.
        Dim DataEntrada = Now.Date
        Dim HoraEntrada = Now
        ' The previous quantity is always 0 here, so the posterior quantity equals the quantity
        ' received. For example, 2.5 is stored as 0, 2.5 and 2.5.
        Dim QuantidadeAnterior = 0
        ' Held as Double, so a fractional quantity is kept as received.
        Dim QuantidadePosterior As Double = QuantidadeAnterior + Quantidade50

        Campos50 = "Numeracao, CodigoFuncionarioRecebe, CodigoFornecedorNoImobilizadoEntrada," &
     "UsernameRecebe, CodigoImobilizadoNasEntradas, CodigoEntradaImobilizado," &
     "DataEntradaImobilizado, DataHoraEntradaImobilizado, DataCompraImobilizado, QuantidadeAnterior," &
     "QuantidadeRentrada, QuantidadePosterior"
        Valores50 = "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"

        StrSql50 = "INSERT INTO tb06ImobilizadoEntrada (" & Campos50 & ") VALUES (" & Valores50 & ")" ''

        cm.CommandText = StrSql50
        ' The twelve values follow the column order of Campos50 exactly, because OleDb binds the
        ' "?" placeholders by position.
        cm.Parameters.AddWithValue("?", Numero50)
        cm.Parameters.AddWithValue("?", IdFunc50)
        cm.Parameters.AddWithValue("?", IdFornec50)
        cm.Parameters.AddWithValue("?", User50)
        cm.Parameters.AddWithValue("?", IdImob50)
        cm.Parameters.AddWithValue("?", IdEntrada50)
        ' The three date values are added with an explicit OleDbType.Date instead of through
        ' AddWithValue.
        cm.Parameters.Add("?", OleDbType.Date).Value = DataEntrada
        cm.Parameters.Add("?", OleDbType.Date).Value = HoraEntrada
        cm.Parameters.Add("?", OleDbType.Date).Value = DataCompra50
        cm.Parameters.AddWithValue("?", QuantidadeAnterior)
        cm.Parameters.AddWithValue("?", Quantidade50)
        cm.Parameters.AddWithValue("?", QuantidadePosterior)
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        ''Executar consulta
        dr = cm.ExecuteReader()

        ' Runs only after the INSERT. It receives the connection string rather than cn, and no
        ' transaction spans the two, so the entry row already exists when the stock update runs.
        Imobilizado.ACTUALIZAR_ADICAO_ESTOQUE(St50, IdImob50, Quantidade50) 'Fazer alteração stock imobilizado

        cn.Close()
        Return IdEntrada50
    End Function

    Public Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer

    End Function

    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, Activar_ou_Desactivar50 As Boolean) As Boolean

    End Function


#End Region

End Class
