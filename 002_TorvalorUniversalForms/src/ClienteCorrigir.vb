' Reads client rows from tb01Clientes into ClienteCorrigir objects, fills the country, province,
' municipality and category combos, and writes corrected codes back to one client. The location
' combos work as a cascade: each child list holds the rows whose parent code matches the code of
' the name shown in the parent combo. On save, the shown names go back into codes through
' per-table lookups, and one parameterized UPDATE writes them. Each query opens its own OleDb
' connection from the given connection string and closes it on the normal path, so no connection
' is shared between calls. The accounting type is normalized to "O" or "D" both when reading and
' when writing.
Imports System.Data.OleDb
Imports System.Data.Sql
''' <summary>
''' One client row as shown for correction, holding codes and the client name rather than the names
''' of the country, province, municipality or category.
''' </summary>
Public Class ClienteCorrigir
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property CodigoPais As String
    Public Property Codigoprovincia As String
    Public Property CodigoMunicipio As String
    Public Property CodigoCategoria As String
    ''' <summary>
    ''' Holds "O" or "D" after loading, or stays Nothing when the stored text matches neither
    ''' accepted spelling.
    ''' </summary>
    Public Property tIPOcONTABILIDADE As String
    ''' <summary>
    ''' Reads every client ordered by Designacao. ToString on a DBNull column gives "", so null
    ''' codes arrive as empty strings, not Nothing.
    ''' </summary>
    Public Shared Function LISTAR_CLIENTES_CORRIGIR(St50 As String) As List(Of ClienteCorrigir)
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        Dim Campos, Sql As String

        Campos = "CodigoCliente, Designacao, CodigoCategoriaCliente, CodigoProvincia, CodigoMunicipio, CodigoPais, TipoDeContabilidade"

        Sql = "SELECT " & Campos & " FROM tb01Clientes order by Designacao"

        MeuComando.CommandText = Sql
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
        Dim ElementosEncontrados As New List(Of ClienteCorrigir)
        Do While Registos.Read = True
            Dim umCLiente As New ClienteCorrigir
            umCLiente.CodigoCliente = Registos("CodigoCliente").ToString
            umCLiente.NomeCliente = Registos("Designacao").ToString
            umCLiente.CodigoCategoria = Registos("CodigoCategoriaCliente").ToString
            umCLiente.Codigoprovincia = Registos("CodigoProvincia").ToString
            umCLiente.CodigoMunicipio = Registos("CodigoMunicipio").ToString
            umCLiente.CodigoPais = Registos("CodigoPais").ToString
            Dim Contabilidade As String = Registos("TipoDeContabilidade").ToString
            ' UCase makes the match case-insensitive: "organizada" or "o" give "O", and
            ' "Desorganizada" gives "D". Any other text, "Vazio" included, reaches the empty Else
            ' and leaves tIPOcONTABILIDADE as Nothing.
            If UCase(Contabilidade) = "CONTABILIDADE ORGANIZADA" Or UCase(Contabilidade) = "ORGANIZADA" Or UCase(Contabilidade) = "O" Then
                umCLiente.tIPOcONTABILIDADE = "O"
            ElseIf UCase(Contabilidade) = "CONTABILIDADE NÃO ORGANIZADA" Or UCase(Contabilidade) = "DESORGANIZADA" Or UCase(Contabilidade) = "D" Then
                umCLiente.tIPOcONTABILIDADE = "D"
            Else

            End If
            ElementosEncontrados.Add(umCLiente)
        Loop
        MinhaConexão.Close()

        Return ElementosEncontrados

    End Function
    ''' <summary>
    ''' Looks up the four codes from the names shown in the combos, then writes them to the client
    ''' row. Returns True only when exactly one row changed, so an unknown client code (0 rows) or a
    ''' duplicated one (2 or more) gives False.
    ''' </summary>
    Public Shared Function ACTUALIZAR_UM_CLIENTE(St50 As String, IdCliente50 As String, TipoContabil50 As String, Pais50 As ComboBox, Provincia50 As ComboBox, Municipio50 As ComboBox, Categoria50 As ComboBox) As Boolean
        ' Each lookup opens its own connection, before the update connection is opened, and gives
        ' "" if the name has no match.
        Dim CodigoMunicipio As String = BUSCAR_CODIGO_MUNICIPIO_POR_NOME(St50, Municipio50.Text)
        Dim CodigoProvincia As String = BUSCAR_CODIGO_PROVINCIA_POR_NOME(St50, Provincia50.Text)
        Dim CodigoPais As String = BUSCAR_CODIGO_PAIS_POR_NOME(St50, Pais50.Text)
        Dim CodigoCategoria As String = Buscas.BUSCAR_TEXTO_POR_UM_TEXTO(St50, "tb01CategoriaClientes", "CodigoCategoriaCliente", "Designacao", Categoria50.Text)
        ' The municipality's shown name is also stored as NomeCidade, alongside its code.
        Dim NomeCidade As String = Municipio50.Text
        ' "Vazio" is only a starting value, since every Case branch below assigns the variable.
        ' Example: "organizada" becomes "ORGANIZADA" and gives "O". Unrecognized text such as ""
        ' shows a message and still saves "D".
        Dim TipoContabilidade As String = "Vazio"
        Select Case UCase(TipoContabil50)
            Case "CONTABILIDADE ORGANIZADA", "ORGANIZADA", "O"
                TipoContabilidade = "O"

            Case "CONTABILIDADE NÃO ORGANIZADA", "DESORGANIZADA", "VAZIO", "D"
                TipoContabilidade = "D"
            Case Else
                MessageBox.Show("O tipo de Contabilidade Não foi definida!")
                TipoContabilidade = "D"
        End Select

        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        Dim Campos, Campos1, Campos2, Condição, Sql As String
        ' Campos ends with a comma and no space, and Campos2 starts with one. Joined, they give
        ' seven placeholders: six in SET, then the client code in WHERE.
        Campos = "CodigoPais = ?, " &
            "CodigoProvincia = ?, " &
            "CodigoMunicipio = ?,"

        Campos1 = "NomeCidade = ?, " &
            "TipoDeContabilidade = ?"

        Campos2 = ", CodigoCategoriaCliente = ?"
        Campos = Campos & Campos1 & Campos2

        Condição = " WHERE CodigoCliente = ?"
        Sql = "UPDATE tb01Clientes SET " & Campos & "" & Condição & ""
        Sql = Sql
        MeuComando.CommandText = Sql
        ' OleDb binds "?" placeholders by position, not by name. These seven Adds must stay in the
        ' same order as the SET list and the WHERE clause.
        MeuComando.Parameters.AddWithValue("@CodigoPais", If(CodigoPais, ""))
        MeuComando.Parameters.AddWithValue("@CodigoProvincia", If(CodigoProvincia, ""))
        MeuComando.Parameters.AddWithValue("@CodigoMunicipio", If(CodigoMunicipio, ""))
        MeuComando.Parameters.AddWithValue("@NomeCidade", If(NomeCidade, ""))
        MeuComando.Parameters.AddWithValue("@TipoDeContabilidade", If(TipoContabilidade, ""))
        MeuComando.Parameters.AddWithValue("@CodigoCategoriaCliente", If(CodigoCategoria, ""))
        MeuComando.Parameters.AddWithValue("@CodigoCliente", If(IdCliente50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão

        ' ExecuteReader runs the UPDATE. RecordsAffected gives the count of changed rows, read
        ' before the connection is closed.
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
        Dim RegistosAlterados As Integer = Registos.RecordsAffected
        MinhaConexão.Close()
        If RegistosAlterados = 1 Then
            Return True

        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the code of the first municipality with this exact name, or "" when no row has
    ''' that name.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_MUNICIPIO_POR_NOME(St50 As String, NomeMunicipio50 As String) As String
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        MeuComando.CommandText = ("SELECT CodigoMunicipio FROM Tb00Municipios WHERE Designacao = ?")
        ' If(…, "") turns a Nothing name into "", so the parameter always carries a string, and a
        ' blank name simply finds no row.
        MeuComando.Parameters.AddWithValue("@Designacao", If(NomeMunicipio50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader 'Usar esta expressão enquanto espero de um valor exacto
        Dim Resultado As String = ""
        If Registos.Read() Then Resultado = Registos("CodigoMunicipio").ToString 'Abre a primeira linha
        MinhaConexão.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Same lookup against Tb00Provincias.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_PROVINCIA_POR_NOME(St50 As String, NomeProvincia50 As String) As String
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        MeuComando.CommandText = ("SELECT CodigoProvincia FROM Tb00Provincias WHERE Designacao = ?")
        MeuComando.Parameters.AddWithValue("@Designacao", If(NomeProvincia50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader 'Usar esta expressão enquanto espero de um valor exacto
        Dim Resultado As String = ""
        If Registos.Read() Then Resultado = Registos("CodigoProvincia").ToString 'Abre a primeira linha
        MinhaConexão.Close()
        Return Resultado
    End Function
    ''' <summary>
    ''' Same lookup against Tb00Paises.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_PAIS_POR_NOME(St50 As String, NomePais50 As String) As String
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        MeuComando.CommandText = ("SELECT CodigoPais FROM Tb00Paises WHERE Designacao = ?")
        MeuComando.Parameters.AddWithValue("@Designacao", If(NomePais50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader 'Usar esta expressão enquanto espero de um valor exacto
        Dim Resultado As String = ""
        If Registos.Read() Then Resultado = Registos("CodigoPais").ToString 'Abre a primeira linha
        MinhaConexão.Close()
        Return Resultado
    End Function


    ''' <summary>
    ''' The names go straight into the combo's Items, which are cleared first so that repeated calls
    ''' do not duplicate entries. With no ORDER BY, the list order is whatever the provider returns.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES_DE_PAISES(St50 As String, ComboPaises50 As ComboBox) As List(Of String)
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()

        MeuComando.CommandText = "SELECT Designacao FROM Tb00Paises"
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
        Dim ListaDePaises As New List(Of String)
        ComboPaises50.Items.Clear()

        Do While Registos.Read = True

            ComboPaises50.Items.Add(Registos("Designacao").ToString)

        Loop
        MinhaConexão.Close()

        Return ListaDePaises
    End Function
    ''' <summary>
    ''' Fills the category combo the same way, clearing its Items first so that repeated calls do
    ''' not duplicate entries. With no ORDER BY, the list order is whatever the provider returns.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_NOMES_DE_CATEGORIAS(St50 As String, ComboCategorias50 As ComboBox) As List(Of String)
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()

        MeuComando.CommandText = "SELECT Designacao FROM tb01CategoriaClientes"
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão
        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
        Dim ListaDeCategorias As New List(Of String)
        ComboCategorias50.Items.Clear()

        Do While Registos.Read = True

            ComboCategorias50.Items.Add(Registos("Designacao").ToString)

        Loop
        MinhaConexão.Close()

        Return ListaDeCategorias
    End Function

    ''' <summary>
    ''' Runs only when a country is selected. With none selected, the province combo is left
    ''' untouched and an empty list is returned.
    ''' </summary>
    Public Shared Function LISTAR_NOMES_DE_PROVINCIAS_DESTE_PAIS(St50 As String, ComboProvincia50 As ComboBox, ComboPais50 As ComboBox) As List(Of String)
        If (Not (ComboPais50.SelectedIndex = -1)) Then
            ' Dropping the province selection before reloading keeps a province of the previous
            ' country from staying chosen.
            ComboProvincia50.SelectedIndex = -1

            Dim MinhaConexão As New OleDbConnection
            Dim MeuComando As New OleDbCommand
            MinhaConexão.ConnectionString = St50
            MinhaConexão.Open()
            ' The subquery turns the country's shown name into its code. Only provinces with that
            ' CodigoPais are listed, so a name with no match yields an empty combo.
            Dim Condição As String = " WHERE CodigoPais = (SELECT CodigoPais FROM Tb00Paises WHERE Designacao = ?)"
            MeuComando.CommandText = "SELECT Designacao FROM Tb00Provincias" & Condição & ""
            MeuComando.Parameters.AddWithValue("@Designacao", If(ComboPais50.Text, ""))
            MeuComando.CommandType = CommandType.Text
            MeuComando.Connection = MinhaConexão
            Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
            Dim ListaDeProvincias As New List(Of String)
            ComboProvincia50.Items.Clear()

            Do While Registos.Read = True

                ComboProvincia50.Items.Add(Registos("Designacao").ToString)

            Loop
            MinhaConexão.Close()

            Return ListaDeProvincias
        Else
            Dim ListaVazia As New List(Of String)
            Return ListaVazia
        End If


    End Function
    ''' <summary>
    ''' Same cascade one level down. It needs a selected province, clears the municipality
    ''' selection, and loads the municipalities whose CodigoProvincia matches the code of the shown
    ''' province name.
    ''' </summary>
    Public Shared Function LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA(St50 As String, ComboMunicipio50 As ComboBox, ComboProvincia50 As ComboBox) As List(Of String)
        If (Not (ComboProvincia50.SelectedIndex = -1)) Then
            ComboMunicipio50.SelectedIndex = -1

            Dim MinhaConexão As New OleDbConnection
            Dim MeuComando As New OleDbCommand
            MinhaConexão.ConnectionString = St50
            MinhaConexão.Open()
            Dim Condição As String = " WHERE CodigoProvincia = (SELECT CodigoProvincia FROM Tb00Provincias WHERE Designacao = ?)"
            MeuComando.CommandText = "SELECT Designacao FROM Tb00Municipios" & Condição & ""
            MeuComando.Parameters.AddWithValue("@Designacao", If(ComboProvincia50.Text, ""))
            MeuComando.CommandType = CommandType.Text
            MeuComando.Connection = MinhaConexão
            Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
            Dim ListaDeMunicipios As New List(Of String)
            ComboMunicipio50.Items.Clear()

            Do While Registos.Read = True

                ComboMunicipio50.Items.Add(Registos("Designacao").ToString)

            Loop
            MinhaConexão.Close()

            Return ListaDeMunicipios
        Else
            Dim ListaVazia As New List(Of String)
            Return ListaVazia
        End If


    End Function
    ''' <summary>
    ''' Returns True when at least one row has the value in the given column. Example:
    ''' ("tb01Clientes", "CodigoCliente", "C001") runs SELECT CodigoCliente FROM tb01Clientes WHERE
    ''' CodigoCliente = ? with "C001" bound.
    ''' </summary>
    Public Shared Function ESTE_CODIGO_EXISTE_NA_TABELA(St50 As String, Tabela50 As String, Atributo50 As String, ValorAtributo50 As String) As Boolean
        Dim MinhaConexão As New OleDbConnection
        Dim MeuComando As New OleDbCommand
        MinhaConexão.ConnectionString = St50
        MinhaConexão.Open()
        ' The table and column names are placed into the SQL text as given, and only the value is
        ' a parameter. Tabela50 and Atributo50 must therefore be plain identifiers.
        MeuComando.CommandText = "SELECT " & Atributo50 & " FROM " & Tabela50 & " WHERE " & Atributo50 & " = ?"
        MeuComando.Parameters.AddWithValue("@Valor", If(ValorAtributo50, ""))
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexão

        Dim Registos As OleDbDataReader = MeuComando.ExecuteReader
        Dim Existencia As Boolean

        If Registos.Read = True Then
            Existencia = True
        Else
            Existencia = False
        End If


        MinhaConexão.Close()
        Return Existencia
    End Function



End Class
