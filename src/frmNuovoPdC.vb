''' <summary>
''' Reports the user's choice through Tag: confirming with a non-blank description sets "C",
''' cancelling sets "A", and both paths hide the form rather than close it.
''' </summary>
Public Class frmNuovoPdC

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Whitespace-only text counts as empty, so the form stays open and Tag is left unchanged.
        If Len(Trim(txtPdC.Text)) = 0 Then
            MsgBox("Inserire una descrizione valida", vbCritical, Variabili.cApplicationName)
            Exit Sub
        End If
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
