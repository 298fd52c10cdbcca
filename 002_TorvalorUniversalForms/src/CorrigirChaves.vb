' Adds a foreign key from a child table column to a parent table column through the ADOX catalog
' of an ADODB connection, and reports the outcome as a status string. It first scans the child
' table's keys and returns "Já Existe" when a foreign key to the parent is already present.
' Otherwise it appends a key named "FK_child_parent" with cascading delete and update. A failure
' while building or appending the key gives "Insucesso", and a failure opening or reading the
' catalog gives "Outro Erro".
Imports ADOX
Public Class CorrigirChaves
    Public Shared Function CRIAR(St50 As String, TabelaFilha50 As String, CampoFilha50 As String, TabelaPai50 As String, CampoPai50 As String) As String
        Dim conn As ADODB.Connection
        Dim ctlg As Catalog
        Dim tbl As Table
        Dim chave As Key
        conn = New ADODB.Connection
        ctlg = New ADOX.Catalog
        Try
            conn.Open(St50, "", "", ADODB.ConnectOptionEnum.adConnectUnspecified)
            ctlg.ActiveConnection = conn

            For Each tbl In ctlg.Tables
                If tbl.Name = TabelaFilha50 Then
                    For Each chave In tbl.Keys
                        ' Only the related table is compared, so a foreign key to the same parent
                        ' on any other column also counts as existing.
                        If chave.Type = KeyTypeEnum.adKeyForeign AndAlso chave.RelatedTable = TabelaPai50 Then
                            conn.Close()
                            Return "Já Existe"
                        End If
                    Next
                End If
            Next
            Try
                chave = New Key
                With chave
                    .Name = "FK_" & TabelaFilha50 & "_" & TabelaPai50
                    .Type = KeyTypeEnum.adKeyForeign
                    .RelatedTable = TabelaPai50
                    .Columns.Append(CampoFilha50, DataTypeEnum.adVarWChar)
                    .Columns(CampoFilha50).RelatedColumn = CampoPai50
                    .DeleteRule = RuleEnum.adRICascade
                    .UpdateRule = RuleEnum.adRICascade
                End With
                ctlg.Tables(TabelaFilha50).Keys.Append(chave)
                conn.Close()
                Return "Sucesso"
            Catch
                conn.Close()
                Return "Insucesso"
            End Try
        Catch
            Try
                conn.Close()
            Catch

            End Try

            Return "Outro Erro"
        End Try

    End Function
End Class
