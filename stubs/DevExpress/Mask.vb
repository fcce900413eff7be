' Stand-in for DevExpress's editor masks (DevExpress.XtraEditors.Mask and DevExpress.Data.Mask.Internal): the
' mask is kept as a .NET format string ("c2", "n0") that the numeric editors use to show and round their value.

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        Numeric
        RegEx
        Simple
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace

Namespace DevExpress.Data.Mask.Internal

    ''' <summary>Mask settings by name, e.g. Set("mask", "c2").</summary>
    Public Class MaskSettings(Of T)
        Private ReadOnly mValori As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub [Set](name As String, value As Object)
            mValori(name) = value
        End Sub

        Friend Function Valore(name As String) As Object
            Dim v As Object = Nothing
            mValori.TryGetValue(name, v)
            Return v
        End Function
    End Class

End Namespace
