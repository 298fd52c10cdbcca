''' <summary>
''' Registers one more licence as FrmRegistoDeLicenca does, for the module and validation code in
''' the footer; the public key of the pair is shown beside the private one.
''' </summary>
Public Class FrmRegistoMAIS
End Class
