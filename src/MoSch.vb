' The licence state. This program holds no registration code: it runs unregistered, as a trial of
' the Basic edition, so every check on these values stays in force. Nothing but a test sets them.
Module MoSch
    Public Enum Version_Type
        Basic
    End Enum

    Public ISTrial As Boolean = True
    Public MyVersion As Version_Type = Version_Type.Basic
    Public Access_Invoices As Boolean = False
    Public Access_Follow As Boolean = False
    Public Access_Menu As Boolean = False
    Public Access_Insurance As Boolean = False
    Public Access_Providers As Boolean = False
End Module
