Imports System.IO

''' <summary>
''' Reading and writing text files, and finding files and folders.
''' </summary>
Public Class Ficheiro

    ''' <summary>
    ''' The whole text of the file, or "" when there is no such file.
    ''' </summary>
    Public Shared Function LER_FICHEIRO(ByVal Caminho50 As String) As String
        If Not File.Exists(Caminho50) Then Return ""
        Return File.ReadAllText(Caminho50)
    End Function

    ''' <summary>
    ''' Writes the text as the whole content of the file, which is made or replaced.
    ''' </summary>
    Public Shared Sub GRAVAR_FICHEIRO(ByVal Caminho50 As String, ByVal Texto50 As String)
        File.WriteAllText(Caminho50, Texto50)
    End Sub

    ''' <summary>
    ''' Writes the JSON text to Ficheiro.json in the current folder (the program's, when started
    ''' from it); True when it was written, False when it could not be.
    ''' </summary>
    Public Shared Function GRAVAR_FICHEIRO_JSON(ByVal Conteudo50 As String) As Boolean
        Try
            GRAVAR_FICHEIRO("Ficheiro.json", Conteudo50)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The folder that holds the file whose full path is given (NomeDoFicheiro50 is that file's
    ''' own name, which the folder does not need); "" for a bare name or none (B1 of the screen
    ''' leaves none when its dialog is cancelled).
    ''' </summary>
    Public Shared Function BUSCAR_COMPLETO_DA_PASTA_DESTE_FICHEIRO(ByVal CaminhoDoFicheiro50 As String, ByVal NomeDoFicheiro50 As String) As String
        If CaminhoDoFicheiro50 = "" Then Return ""
        Return Path.GetDirectoryName(CaminhoDoFicheiro50)
    End Function

    ''' <summary>
    ''' Asks for a folder of this computer; its full path, or "" when the person cancels.
    ''' </summary>
    Public Shared Function BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC() As String
        Dim dialogo As New FolderBrowserDialog
        If dialogo.ShowDialog() <> DialogResult.OK Then Return ""
        Return dialogo.SelectedPath
    End Function

End Class
