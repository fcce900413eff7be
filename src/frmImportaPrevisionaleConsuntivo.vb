' Dialog for choosing an elaboration belonging to a company and splitting a total across twelve
' percentage editors, m01 to m12, with m12 taking whatever the first eleven leave. The caller sets
' ID_AZIENDA before showing the form. Each editor change runs Calcolapercentuale, which refills
' m12, colours the panel and stores the total in cTotalePercentuale. The confirm button checks
' that total and the chosen elaboration, then sets Tag to "C" and hides the form; the other button
' sets Tag to "A" and hides it. The caller then reads Tag and ID_ELABORAZIONE.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class frmImportaPrevisionaleConsuntivo

    Private cIdAzienda As Long = 0
    ''' <summary>
    ''' Stays 0 until an elaboration is picked, and the confirm button refuses to close while it is
    ''' 0.
    ''' </summary>
    Private cIdElaborazione As Long = 0

    ''' <summary>
    ''' Starts at 100, so the total check passes if no editor has changed since the form opened.
    ''' </summary>
    Private cTotalePercentuale As Int16 = 100

    Public WriteOnly Property ID_AZIENDA As Long
        Set(ByVal value As Long)
            cIdAzienda = value
        End Set
    End Property

    Public ReadOnly Property ID_ELABORAZIONE As Long
        Get
            Return cIdElaborazione
        End Get
    End Property

    Private Sub frmImportaPrevisionaleConsuntivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Makes m12 the remainder of the first eleven editors. For example, eleven values of 8 sum to
    ''' 88, so m12 becomes 12, the total is 100 and the panel turns green. If they sum to 110, m12
    ''' becomes 0, the panel turns red and the stored total of 110 blocks confirmation.
    ''' </summary>
    Public Sub Calcolapercentuale()

        Dim mTotale As Single = CType(m01.Value + m02.Value + m03.Value + _
                             m04.Value + m05.Value + m06.Value + _
                             m07.Value + m08.Value + m09.Value + _
                             m10.Value + m11.Value, Single)

        cTotalePercentuale = CShort(mTotale)

        If mTotale <= 100 Then
            m12.Value = 100 - (m01.Value + m02.Value + m03.Value + _
                             m04.Value + m05.Value + m06.Value + _
                             m07.Value + m08.Value + m09.Value + _
                             m10.Value + m11.Value)
            pan.BackColor = Color.Green
        Else
            m12.Value = 0
            pan.BackColor = Color.Red
        End If

        ' Recomputed with m12 included, so the total is exactly 100 whenever the first eleven stay
        ' at or below 100.
        cTotalePercentuale = m01.Value + m02.Value + m03.Value + _
                             m04.Value + m05.Value + m06.Value + _
                             m07.Value + m08.Value + m09.Value + _
                             m10.Value + m11.Value + m12.Value

    End Sub

    Private Sub m01_EditValueChanged(sender As Object, e As EventArgs) Handles m01.EditValueChanged

        Call Calcolapercentuale()

    End Sub

    Private Sub ButtonConsuntivo_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonConsuntivo.EditValueChanged


    End Sub

    ''' <summary>
    ''' Opens the selection for the current company. Only a completed selection replaces the stored
    ''' ID and the text shown, so cancelling keeps any earlier choice.
    ''' </summary>
    Private Sub ButtonConsuntivo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonConsuntivo.ButtonClick
        Dim mConsuntivi As New clsELABORAZIONI

        Call mConsuntivi.SelezionaPronte(cIdAzienda, True)
        If mConsuntivi.SELEZIONATO Then
            cIdElaborazione = mConsuntivi.ID
            ButtonConsuntivo.Text = mConsuntivi.DESCRIZIONE
        End If

    End Sub

    Private Sub m02_EditValueChanged(sender As Object, e As EventArgs) Handles m02.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m03_EditValueChanged(sender As Object, e As EventArgs) Handles m03.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m04_EditValueChanged(sender As Object, e As EventArgs) Handles m04.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m05_EditValueChanged(sender As Object, e As EventArgs) Handles m05.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m06_EditValueChanged(sender As Object, e As EventArgs) Handles m06.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m07_EditValueChanged(sender As Object, e As EventArgs) Handles m07.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m08_EditValueChanged(sender As Object, e As EventArgs) Handles m08.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m09_EditValueChanged(sender As Object, e As EventArgs) Handles m09.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m10_EditValueChanged(sender As Object, e As EventArgs) Handles m10.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m11_EditValueChanged(sender As Object, e As EventArgs) Handles m11.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub m12_EditValueChanged(sender As Object, e As EventArgs) Handles m12.EditValueChanged
        Call Calcolapercentuale()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The total is checked first, then the elaboration, and only then does the user get the
        ' yes/no prompt.
        If cTotalePercentuale <> 100 Then
            MsgBox("La percentuale di ripartizione deve essere del 100%", MsgBoxStyle.Exclamation, cApplicationName)
            Exit Sub
        End If

        If cIdElaborazione = 0 Then
            MsgBox("Selezionare un consuntivo", MsgBoxStyle.Exclamation, cApplicationName)
            Exit Sub
        End If

        If MsgBox("Confermi l'importazione del consuntivo?", MsgBoxStyle.YesNo, cApplicationName) = vbNo Then
            Exit Sub
        End If

        Me.Tag = "C"

        ' Hide rather than Close leaves the instance alive, so the caller can still read Tag and
        ' ID_ELABORAZIONE.
        Me.Hide()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' "A" marks that the user left without importing; ID_ELABORAZIONE may still hold a
        ' selection.
        Me.Tag = "A"

        Me.Hide()

    End Sub

End Class
