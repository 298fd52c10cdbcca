' Holds application-wide settings as plain values set at initialization. Shared properties hold
' one process-wide value each: the internal database path and the ACE OLE DB connection string
' built from it, the backup extension, the proforma suffix, several fixed caption texts, the
' training-mode name and message, the exemption reason and the activity codes. Instance properties
' carry per-object options such as the version text, the trial length and the footer text. Nothing
' here validates or persists any value.
Imports iTextSharp.text
Imports Microsoft.Reporting.WinForms


Public Class AGORAMEMO


    Public Sub New()
    End Sub

    '''''''''''''''''''''''''''''''PARAMETROS DA CONTABILIDADE'''''''''''''''''''''''''
    Public Shared Property Imagem_actual As iTextSharp.text.Image

    '########################################################################
    '<====--->   INSTALACAO DO SIGENATA 
    '#######################################3
    Public Shared Property Extensao_do_ficheiro_de_Back_up As String = "torvalor"
    ''' <summary>
    ''' Resolved once from Application.StartupPath when the class's shared members are first
    ''' initialized, giving the executable folder followed by /TorvalorSystem.accdb.
    ''' </summary>
    Public Shared Property Caminho_do_Banco_Interno80 As String = Application.StartupPath & "/TorvalorSystem.accdb"
    ''' <summary>
    ''' Shared initializers run in declaration order, so this concatenation sees the path only
    ''' because that property is declared above it; assigning a new path later does not rebuild this
    ''' string.
    ''' </summary>
    Public Shared String_de_Conexao80 As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_Banco_Interno80 & "'"
    Public Shared Property SenhaZip As String = "<zip-password>"
    Public Shared Property Sufixo_para_proforma As String = "ProF"
    Public Shared Property Actualizacao As String = "Resposta"
    Public Shared Property Insercao As String = "Notificação"
    Public Shared Property Eleminacao As String = "Confirmação"
    Public Shared Property Validacao_de_dados As String = "Validação"
    Public Shared Property O_Recibo_Multicaixa_eh_dinhairo As Boolean = True
    Public Shared Property Mode_de_uso As String = "Formação"
    Public Shared Property Mensagem_de_Modo_de_uso As String = "Documento emitido para fins de formação"
    Public Shared Property Motivo_da_Isencao As String = "NÃO ADERIRU"
    Public Shared Property Codigo_da_Actividade_venda As String = "B"
    Public Shared Property Codigo_da_Actividade_PS As String = "C"
    Public Shared Property Documento_VD As Boolean = True

    Public Function CONTROLO_DA_COPIA_DE_SEGURANCA() As Boolean


    End Function

    ''' <summary>
    ''' Lancamento vendas diarias vai significar Lancar as retencoes diarias dum 
    ''' cliente na contabilidade por uma vez apesar que fora lancadas diariamente
    ''' </summary>
    Public Property Lancar_vendas_diarias_duma_vez_na_contabilidade As Boolean = False


    ''' <summary>
    ''' Versao do sistema
    ''' </summary>
    Public Property Versao_do_SIGENATA As String = "3.0.0"


    ''' <summary>
    ''' An instance property, so each new AGORAMEMO starts at 60 and a change on one object does not
    ''' affect others.
    ''' </summary>
    Public Property TEMPO_DO_TRIAL As Integer = 60

    Public Property Mostrar_Adjectivo_nas_SMS As Boolean = True
    Public Property Rodape_Publicidade_SIGENATA As String = "Processado por software SIGENATA (Sistema Integrado de Gestão Empresarial[900000000/911111111])"
    Public Function definir_rodape_publicidade(ByVal Quatro_Digitos_do_Hash50 As String) As String


    End Function

End Class
