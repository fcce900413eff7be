''' <summary>
''' Dialog for a workstation code and a PCP flag: confirming with a blank code shows an error and
''' keeps it open, otherwise Tag becomes "C"; the other button sets "A"; both hide rather than
''' close.
''' </summary>
Public Class frmEditPostazione
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' Trim makes a code made only of spaces count as empty.
        If Len(Trim(txtPostazione.Text)) = 0 Then

            MsgBox("Il codice postazione non può essere vuoto", MsgBoxStyle.Critical, Variabili.cApplicationName)

            Exit Sub

        End If

        Me.Tag = "C"

        Me.Hide()

    End Sub

    Public Property PCP As Boolean
        Get
            Return chkPCP.Checked
        End Get
        Set(value As Boolean)
            chkPCP.Checked = value
        End Set
    End Property

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub frmEditPostazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
