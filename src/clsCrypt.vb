''' <summary>
''' Keyed by the program password (frmLogin creates it with parPsw). Nothing encrypts or
''' decrypts through it, so it only keeps its key.
''' </summary>
Public Class clsCrypt
    Private mvarChiave As String = ""
    Public Sub New(ByVal vChiave As String)
        mvarChiave = vChiave
    End Sub
End Class
