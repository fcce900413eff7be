''' <summary>
''' The type of Variabili.xLogs. Nothing creates or uses it, so it has no members.
''' </summary>
Public Class clsLOGS
End Class
