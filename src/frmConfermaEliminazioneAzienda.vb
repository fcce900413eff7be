''' <summary>
''' Deletion confirmation dialog: setting AZIENDA appends the name to the checkbox caption.
''' Confirming sets Tag to "C" only when that box is ticked, and the other button sets "A"; both
''' hide the form rather than close it.
''' </summary>
Public Class frmConfermaEliminazioneAzienda

    Private Sub frmConfermaEliminazioneAzienda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Public WriteOnly Property AZIENDA As String
        Set(value As String)
            chkCancella.Text &= " " & value
        End Set
    End Property

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If chkCancella.Checked = False Then
            MsgBox("Per eliminare l'azienda selezionare l'opzione relativa", vbCritical + vbOKOnly, cApplicationName)
        Else
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
