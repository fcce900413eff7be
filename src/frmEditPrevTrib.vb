' A dialog for editing a description and a start/end date range. The properties read and write the
' editor controls directly, and each of the two buttons hides the form after setting Tag to "C" or
' "A", so the caller can tell them apart by Tag and then read the values.
Imports DevExpress.XtraEditors

Public Class frmEditPrevTrib
    Inherits XtraForm

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni nell'istruzione successiva a InitializeComponent().
        dtDataFinale.DateTime = Now.Date()
        dtDataIniziale.DateTime = Now.Date
    End Sub

    Property DESCRIZIONE As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property
    Property DATA_INIZIALE As Date
        Get
            Return dtDataIniziale.DateTime
        End Get
        Set(value As Date)
            dtDataIniziale.DateTime = value
        End Set
    End Property
    Property DATA_FINALE As Date
        Get
            Return dtDataFinale.DateTime
        End Get
        Set(value As Date)
            dtDataFinale.DateTime = value
        End Set
    End Property

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        'verifico che siano stati compilati tutti i dati necessari
        If Len(Trim(txtDescrizione.Text)) = 0 Then
            MsgBox("Inserire la descrizione della rateizzazione tributaria", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If
        Me.Tag = "C"
        ' Hiding instead of closing keeps the controls alive, so the properties can still be read.
        Me.Hide()
    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' This path sets Tag with no validation.
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
