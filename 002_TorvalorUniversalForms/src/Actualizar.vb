' Two shared functions each open an OLE DB connection from the given connection string and run one
' parameterized UPDATE. The UPDATE sets four fixed column values on the rows matching the supplied
' code, in tb01Clientes or tb01Fornecedores. Each returns True only when exactly one row changed.
Imports System.Data.OleDb
Public Class Actualizar
    Shared Function ACTUALIZAR_UM_ATRIBUTO_CLIENTE(St50 As String, CodigoCliente50 As String) As Boolean

        Dim Sql As String
        Dim ST As String

        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Dr As OleDbDataReader


        Cn.ConnectionString = St50
        ' Open sits outside the Try, so an exception from it reaches the caller directly.
        Cn.Open()


        Sql = "IdAutoFacturacao = 'Inactivo', CodigoProvincia = 'UIG', CodigoMunicipio = 'UIG16', CodigoPais = 'AO'"
        Dim where As String = " WHERE CodigoCliente = ?"

        ST = "UPDATE tb01Clientes SET " & Sql & "" & where & ""

        ST = ST


        Cm.CommandText = ST
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        ' OLE DB binds "?" by position, not by name. A Nothing code becomes an empty string,
        ' matching only rows whose code is empty.
        Cm.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
        Dim Tot As Integer
        Try
            Dr = Cm.ExecuteReader()
            ' RecordsAffected counts the rows the UPDATE changed: 0 when no client matches, 2 if
            ' the code appears twice.
            Tot = Dr.RecordsAffected
        Finally
            Cn.Close()
        End Try
        ' Any count other than 1 returns False, though rows changed by a multi-row update stay
        ' changed.
        If Tot = 1 Then
            Return Tot = 1
        Else
            Return False
        End If
    End Function
    Shared Function ACTUALIZAR_UM_ATRIBUTO_FORNECEDOR(St50 As String, CodigoFornecedor50 As String) As Boolean

        Dim Sql As String
        Dim ST As String

        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Dr As OleDbDataReader


        Cn.ConnectionString = St50
        Cn.Open()


        Sql = "IdAutoFacturacao = 'Inactivo', CodigoProvincia = 'UIG', CodigoMunicipio = 'UIG16', CodigoPais = 'AO'"
        Dim where As String = " WHERE CodigoFornecedor = ?"

        ST = "UPDATE tb01Fornecedores SET " & Sql & "" & where & ""

        ST = ST


        Cm.CommandText = ST
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        ' Binding and Nothing handling are the same as in the client update.
        Cm.Parameters.AddWithValue("?", If(CodigoFornecedor50, ""))
        Dim Tot As Integer
        Try
            Dr = Cm.ExecuteReader()
            Tot = Dr.RecordsAffected
        Finally
            Cn.Close()
        End Try
        If Tot = 1 Then
            Return Tot = 1
        Else
            Return False
        End If
    End Function
End Class
