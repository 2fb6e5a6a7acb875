''' <summary>
''' Shared globals hold one saved signature and its modes, which frmSignDisplay shows and reloads
''' into AxSigPlus1.
''' </summary>
Module SignVars
    Public strSignature As String
    Public strEncData As String
    Public intCompressionMode As Integer
    Public intEncryptionMode As Integer
End Module
