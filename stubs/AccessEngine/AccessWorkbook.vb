' Stand-in for the Jet 4.0 / ACE 12.0 Excel ISAM ("Extended Properties=Excel 8.0" or "Excel 12.0"):
' the Data Source is a workbook and SELECT * FROM [Name$] returns that sheet, first row as column
' names, read through ExcelDataReader.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class AccessWorkbook
        Friend Shared Function ReadSheet(path As String, sql As String) As OleDbDataReader
            ' Only SELECT * FROM [Name$] is accepted, unlike the Excel ISAM, which also takes
            ' column lists, WHERE clauses and ranges such as [Sheet1$A1:C9].
            Dim m = Regex.Match(sql, "^\s*SELECT\s+\*\s+FROM\s+\[([^\]]*)\$\]\s*;?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New OleDbException("Only SELECT * FROM [Sheet$] can be read from a workbook.")
            Dim sheet = m.Groups(1).Value
            Try
                Using fs = File.Open(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r = ExcelReaderFactory.CreateReader(fs)
                    Do
                        If String.Equals(r.Name, sheet, StringComparison.OrdinalIgnoreCase) Then
                            Dim names As String() = Nothing, rows As New List(Of Object())
                            While r.Read()
                                Dim vals(r.FieldCount - 1) As Object, empty = True
                                For i = 0 To r.FieldCount - 1
                                    vals(i) = If(r.GetValue(i), DBNull.Value)
                                    If Not TypeOf vals(i) Is DBNull Then empty = False
                                Next
                                ' The first row always gives the column names; Jet reads it as
                                ' data under HDR=NO.
                                If names Is Nothing Then
                                    ReDim names(vals.Length - 1)
                                    For i = 0 To vals.Length - 1
                                        names(i) = If(TypeOf vals(i) Is DBNull, "F" & (i + 1), Convert.ToString(vals(i)))
                                    Next
                                ElseIf Not empty Then
                                    rows.Add(vals)
                                End If
                            End While
                            Return New OleDbDataReader(If(names, New String() {}), Nothing, rows, -1)
                        End If
                    Loop While r.NextResult()
                End Using
            Catch ex As Exceptions.ExcelReaderException
                ' A file that is no workbook, as Jet tells it.
                Throw New OleDbException("External table is not in the expected format.", ex)
            End Try
            Throw New OleDbException("The Microsoft Jet database engine could not find the object '" & sheet & "$'. Make sure the object exists and that you spell its name and the path name correctly.")
        End Function
    End Class
End Namespace
