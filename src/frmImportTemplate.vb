''' <summary>
''' Collects a new template name, rejecting blank names or ones already in the TEMPLATE table, and
''' reports the choice through Tag, "C" on confirm or "A" on cancel.
''' </summary>
Public Class frmImportTemplate

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If Len(Trim(txtTemplate.Text)) = 0 Then
            MsgBox("Inserisci un nome per il template", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If
        ' Single quotes are doubled so a name like O'Neil stays one literal in the query.
        If FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM dbo.TEMPLATE WHERE (DESCRIZIONE = N'" & Replace(txtTemplate.Text, "'", "''") & "')") Then
            MsgBox("Esiste già un template con lo stesso nome. Si prega di modificarlo", MsgBoxStyle.Critical, Variabili.cApplicationName)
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
