''' <summary>
''' Shared startup flag set when activation passes, plus password strings; WPassOff opens
''' winoff.sys.
''' </summary>
Module RegModule
    Public GoROCProceed As Boolean = False
    Public MstrPswd As String = "<MASTER_PASSWORD>"
    Public WPassOff As String = "<DATABASE_PASSWORD>"
    Public STaxPswd As String = "<STAX_PASSWORD>"
    Public SoftRunPs As String = "<SOFTWARE_RUN_PASSWORD>"
End Module
