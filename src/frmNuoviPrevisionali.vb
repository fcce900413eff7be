''' <summary>
''' Both buttons hide the form rather than close it, leaving Me.Tag as "C" or "A" so the caller can
''' tell which was pressed.
''' </summary>
Public Class frmNuoviPrevisionali

    Private Sub frmNuoviPrevisionali_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
