''' <summary>
''' Holds two program-wide values: a key string and an integer identifier.
''' </summary>
Module ModuleInfosPrg
    Public SoftKey As String = "{SOFT-KEY-PLACEHOLDER}"
    Public ID As Integer = 8
End Module
