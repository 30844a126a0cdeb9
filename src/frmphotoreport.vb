''' <summary>
''' An empty class; the code shown gives it no members or behavior.
''' </summary>
Public Class frmphotoreport

End Class
