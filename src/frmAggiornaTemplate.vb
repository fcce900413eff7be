' A dialog that picks a source template whose data will be imported into the template given
' through IdTemplate. It reports the choice to the caller through Tag: "C" confirms the import,
' "A" cancels and "E" asks for the template's entries to be erased after two confirmations. The
' form hides rather than closes, so the caller can still read Tag and IdTemplateImportazione.
Imports DevExpress.XtraEditors.Controls

Public Class frmAggiornaTemplate
    Dim cTemplate As New clsTEMPLATE
    Dim cIdTemplate As Long = 0
    Dim cIdTemplateImportazione As Long = 0
    Public WriteOnly Property IdTemplate() As Long
        Set(value As Long)
            cIdTemplate = value
            ' The same cTemplate is reused by the picker, so after a source is chosen its fields
            ' hold the source; cIdTemplate keeps the target id.
            cTemplate.Locate(cIdTemplate)
            ' The description is appended each time the property is set, so setting it twice adds
            ' it to the caption twice.
            Me.Text = Me.Text & " | " & cTemplate.DESCRIZIONE
        End Set
    End Property
    Public ReadOnly Property IdTemplateImportazione() As Long
        Get
            Return cIdTemplateImportazione
        End Get
    End Property

    Private Sub AggiornaTemplate_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' A confirmed import needs a source, so Tag stays unset until one is picked.
        If cIdTemplateImportazione = 0 Then
            MsgBox("Non è stato selezionato un template da cui importare i dati. Impossibile proseguire", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Return
        End If

        Dim Risposta = MsgBox("Confermi ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Variabili.cApplicationName)
        If Risposta = MsgBoxResult.No Then Return
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Dim Risposta = MsgBox("Confermi la cancellazione di tutte le voci del template originale ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Variabili.cApplicationName)
        If Risposta = MsgBoxResult.No Then Return
        Risposta = MsgBox("Ultima conferma. Procedere alla cancellazione dei dati del template ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Variabili.cApplicationName)
        If Risposta = MsgBoxResult.No Then Return

        Me.Tag = "E"
        Me.Hide()

    End Sub

    Private Sub btnTemplate_EditValueChanged(sender As Object, e As EventArgs) Handles btnTemplate.EditValueChanged

    End Sub
    Private Sub btnTemplate_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnTemplate.ButtonClick
        cTemplate.Seleziona
        If cTemplate.SELEZIONATO Then
            ' The id is kept only when the picker was confirmed; a cancelled pick leaves the
            ' earlier choice in place.
            cIdTemplateImportazione = cTemplate.ID
            btnTemplate.Text = cTemplate.DESCRIZIONE
        End If
    End Sub
End Class
