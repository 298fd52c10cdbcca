Imports System.Data.OleDb
Public Class ActualizeAgora
    Shared Function NOME_DO_MOMENTO(StCon50 As String, NovoNomeDoMomento50 As String) As Boolean
        Dim ST, ST2 As String
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Dr As OleDbDataReader
        Cn.ConnectionString = StCon50
        Cn.Open()
        ST = "Valor = ?"
        Dim where As String = " WHERE Nome = '" & "NomeDoMemento" & "'"
        Dim i As Integer
        ST2 = "UPDATE tbConfVariaveisstring SET " & ST & "" & where & ""

        Cm.CommandText = ST2
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        Cm.Parameters.AddWithValue("?", If(NovoNomeDoMomento50, ""))
        Dr = Cm.ExecuteReader()
        i = Dr.RecordsAffected
        Cn.Close()
        If i = 1 Then
            Return True
        Else
            Return True

        End If
    End Function
    Shared Function CODIGO_DO_MOMENTO(StCon50 As String, NovocODIGODoMomento50 As String) As Boolean
        Dim ST, ST2 As String
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Dr As OleDbDataReader
        Cn.ConnectionString = StCon50
        Cn.Open()
        ST = "Valor = ?"
        Dim where As String = " WHERE Nome = '" & "CodigigoDoMemento" & "'"
        Dim i As Integer
        ST2 = "UPDATE tbConfVariaveisstring SET " & ST & "" & where & ""

        Cm.CommandText = ST2
        Cm.CommandType = CommandType.Text
        Cm.Connection = Cn
        Cm.Parameters.AddWithValue("?", If(NovocODIGODoMomento50, ""))
        Dr = Cm.ExecuteReader()
        i = Dr.RecordsAffected
        Cn.Close()
        If i = 1 Then
            Return True
        Else
            Return True

        End If
    End Function
End Class
