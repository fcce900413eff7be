' Stand-in for DevExpress.LookAndFeel: skins are not painted, the settings are kept.

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace
