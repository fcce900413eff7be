''' <summary>
''' Keeps valIMPORTO equal to valValore plus valDare minus valAvere whenever either of the last two
''' is edited, and hides the form with Tag set to "C" or "A" to record which button closed it.
''' </summary>
Public Class frmEditRettifica
    Private Sub frmEditRettifica_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub valDare_EditValueChanged(sender As Object, e As EventArgs) Handles valDare.EditValueChanged

        Ricalcola()
    End Sub

    Sub Ricalcola()
        ' For example, valore 100, dare 20 and avere 5 give an importo of 115.
        valIMPORTO.Value = valValore.Value + valDare.Value - valAvere.Value
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub valAvere_EditValueChanged(sender As Object, e As EventArgs) Handles valAvere.EditValueChanged
        Ricalcola()
    End Sub
End Class
