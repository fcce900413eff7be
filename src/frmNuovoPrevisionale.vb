' Lets the user confirm a year for the company set through ID_AZIENDA, which should be set before
' the confirm button is used; the form hides itself and leaves Me.Tag as "C" or "A" for the caller
' to read.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.DirectXPaint.Svg
Imports DevExpress.XtraEditors

Public Class frmNuovoPrevisionale

    Public WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal value As Long)
            cIdAzienda = value
        End Set
    End Property
    Private cIdAzienda As Long

    Private Sub frmNuovoPrevisionale_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click

        ' When PREVISIONALI_ECONOMICI already has a row for this company and year, the form stays
        ' open and Tag keeps its old value.
        If Not FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & _
                cIdAzienda.ToString & " AND ANNO=" & Me.intANNO.Value) Then
        Else
            MsgBox("Anno già presente", vbCritical, cApplicationName)
            Exit Sub
        End If

        Me.Tag = "C"
        Me.Hide()

    End Sub
    

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()

    End Sub
End Class
