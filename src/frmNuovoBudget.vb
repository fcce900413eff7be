''' <summary>
''' Dialog for choosing a new budget year for a company. Confirming refuses a year that already has
''' a BUDGET row for that company; otherwise, like cancelling, it hides the form and leaves "C" or
''' "A" in Tag.
''' </summary>
Public Class frmNuovoBudget
    Private cIdAzienda As Long

    WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
        End Set
    End Property

    Private Sub frmNuovoBudget_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' The lookup filters on cIdAzienda, so ID_AZIENDA must be set before confirming, or the
        ' check runs against company 0.
        If VerificaEsistenzaSQL("SELECT ID FROM BUDGET WHERE ID_AZIENDA=" & cIdAzienda.ToString & " AND ANNO=" & intANNO.Value) = True Then
            MsgBox("Anno già esistente", vbCritical, cApplicationName)
            Exit Sub
        End If

        Me.Tag = "C" 'conferma
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A" 'annulla
        Me.Hide()
    End Sub
End Class
