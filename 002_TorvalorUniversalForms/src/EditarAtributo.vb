' Alters the schema of an OLE DB database given by a connection string: widening
' tb100TiposDocAGT.CodigoSerieAplicacao to TEXT(200), dropping its link to the series table, and
' converting a named column to DOUBLE. Each shared function opens its own connection, runs ALTER
' TABLE statements and reports failure in a message box. ALTERAR_TAMANHO_SERIE_APLICACAO drops the
' link, widens the column and relinks it, in that order, on one connection.
Imports System.Data.OleDb
Public Class EditarAtributo
    ''' <summary>
    ''' Widens the column in one statement and leaves any constraint on it untouched.
    ''' </summary>
    Public Shared Function ALTERAR_TAMANHO_SERIE_APLICACAO_SO(ByVal StConecaoRemota50 As String) As Boolean
        Try
            Dim sql As String = "ALTER TABLE " & "tb100TiposDocAGT ALTER COLUMN CodigoSerieAplicacao" & " TEXT(200)"
            Using oleCnt As New OleDb.OleDbConnection(StConecaoRemota50)
                Using oleCmd As New OleDb.OleDbCommand(sql, oleCnt)
                    oleCnt.Open()
                    oleCmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            Dim Linha1 As String
            Dim Linha2 As String
            Dim Mensagem As String
            Linha1 = "Não é possível actualizar o campo SÉRIES." & vbCrLf
            Linha2 = "sE VAI USAR facturação electrónica, contacte o Desenvolvedor." & vbCrLf
            Mensagem = Linha1 & Linha2
            MessageBox.Show(Mensagem)
            Return True
        End Try

    End Function


    ''' <summary>
    ''' Drops only the relationship named tb00SerieDeDocumentostb00TiposDocAGT; if that name is
    ''' absent the provider message is shown and False returned.
    ''' </summary>
    Public Shared Function REMOVER_RELACAO_SERIE(ByVal StConecaoRemota50 As String) As Boolean
        Dim relacao50 As String
        Try
            relacao50 = "tb00SerieDeDocumentostb00TiposDocAGT"
            Dim DropConstraint As String = "ALTER TABLE " & "tb100TiposDocAGT DROP CONSTRAINT [" & relacao50 & "]"

            Using oleCnt As New OleDb.OleDbConnection(StConecaoRemota50)
                Using oleCmd As New OleDb.OleDbCommand(DropConstraint, oleCnt)
                    oleCnt.Open()
                    oleCmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show("Não foi possível remover a relação." & vbCrLf & ex.Message)
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Drops the series relationship, widens the column, then adds the foreign key back, all on one
    ''' open connection.
    ''' </summary>
    Public Shared Function ALTERAR_TAMANHO_SERIE_APLICACAO(ByVal St50 As String) As Boolean
        'tb100TiposDocAGT.CodigoSerieAplicacao
        Dim cmdSql50 As String
        Dim cmd4 As String
        Dim cmd5 As String
        Dim messagem50 As String
        Try

            Using cnn As New OleDb.OleDbConnection(St50)
                cnn.Open()
                ' The relationship may exist under either of two names, so the tb100 name is tried
                ' first and the tb00 name only if that drop throws.
                Try
                    cmd4 = "ALTER TABLE tb100TiposDocAGT DROP CONSTRAINT [tb100SerieDeDocumentostb100TiposDocAGT]"
                    Using cmd3 As New OleDb.OleDbCommand(cmd4, cnn)
                        cmd3.ExecuteNonQuery()
                    End Using

                Catch ex As Exception
                    Try
                        cmd4 = "ALTER TABLE tb100TiposDocAGT DROP CONSTRAINT [tb00SerieDeDocumentostb00TiposDocAGT]"
                        Using cmd3 As New OleDb.OleDbCommand(cmd4, cnn)
                            cmd3.ExecuteNonQuery()
                        End Using
                    Catch exxx As Exception
                        ' This failure is only reported, and execution still goes on to the column
                        ' change.
                        MessageBox.Show("FALHA AO DESFAZER A LIGAÇÃO DAS SÉRIES: " & vbCrLf & exxx.Message)
                    End Try
                End Try
                ' If this throws, the outer handler returns False and the foreign key is not added
                ' back.
                cmdSql50 = "ALTER TABLE tb100TiposDocAGT ALTER COLUMN CodigoSerieAplicacao TEXT(200)"
                Using cmd24 As New OleDb.OleDbCommand(cmdSql50, cnn)
                    cmd24.ExecuteNonQuery()
                End Using

                ' The key always returns under the tb100 name, whichever name was dropped;
                ' existing CodigoSerieAplicacao values must match CodigoSerie in
                ' tb100SerieDeDocumentos or this throws.
                cmd5 = "ALTER TABLE tb100TiposDocAGT ADD CONSTRAINT [tb100SerieDeDocumentostb100TiposDocAGT] FOREIGN KEY (CodigoSerieAplicacao) REFERENCES tb100SerieDeDocumentos(CodigoSerie)"
                Using liga5 As New OleDb.OleDbCommand(cmd5, cnn)
                    liga5.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            messagem50 = "Não foi possível corrigir o problema das séries"
            MessageBox.Show(messagem50, "SIGENATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Issues the ALTER without reading the current type, so it runs even when the column is
    ''' already DOUBLE; names enter the SQL unbracketed.
    ''' </summary>
    Public Shared Function BUDAR_ATRIBUTO_PARA_DOUBLE_SEM_VERIFICACAO(ByVal St50 As String, ByVal Tabela50 As String, ByVal Atributo50 As String) As Boolean
        Dim cmdSql50 As String
        Dim StMensagem50 As String
        Try
            cmdSql50 = "ALTER TABLE " & Tabela50 & " ALTER COLUMN " & Atributo50 & " DOUBLE"
            Using cnn As New OleDb.OleDbConnection(St50)
                Using cmd23 As New OleDb.OleDbCommand(cmdSql50, cnn)
                    cnn.Open()
                    cmd23.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            StMensagem50 = "Não foi possível editar o tipo de dados!"
            MessageBox.Show(StMensagem50)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reads the column type from the schema first and skips the ALTER when it is already DOUBLE.
    ''' </summary>
    Public Shared Function MUDAR_ATRIBUTO_PARA_DOUBLE_COM_VERIFICACAO(ByVal St50 As String, ByVal Tabela50 As String, ByVal Atributo50 As String) As Boolean
        Dim cmdSql50 As String
        Try
            Using cnn As New OleDbConnection(St50)
                cnn.Open()

                ' Restrictions are catalog, schema, table and column; the two null entries leave
                ' catalog and schema unfiltered.
                Dim dt As System.Data.DataTable = cnn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, New Object() {vbNullString, vbNullString, Tabela50, Atributo50})
                If dt IsNot Nothing AndAlso dt.Rows.Count() > 0 Then
                    Dim tipoDado = Convert.ToInt32(dt.Rows(0).Item("DATA_TYPE"))
                    If tipoDado = OleDbType.Double Then
                        Return True
                    End If
                Else
                    ' An unknown table or column returns False with no message, unlike a failed
                    ' ALTER.
                    Return False
                End If
                ' Brackets let names containing spaces or reserved words pass through.
                cmdSql50 = "ALTER TABLE [" & Tabela50 & "] ALTER COLUMN [" & Atributo50 & "] DOUBLE"
                Using cmd22 As New OleDb.OleDbCommand(cmdSql50, cnn)
                    cmd22.ExecuteNonQuery()
                End Using

            End Using
            Return True
        Catch ex As Exception
            MessageBox.Show("Não foi possível editar o tipo de dados!")
            Return False
        End Try

    End Function
End Class
