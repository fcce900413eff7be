' Dialog for choosing the import mode, in which a checkbox selects custom import and a button
' editor shows and picks an importer through frmSelezionaImportatore. The chosen id is stored, but
' it is exposed only while the checkbox is ticked.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Controls
Imports DevExpress.XtraEditors.Controls
Public Class frmModalitaImportazione

    Dim cIdImportatore As Long = 0

    Private Sub frmModalitaImportazione_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Property ID_IMPORTATORE As Long
        Get
            If chkPersonalizzato.Checked Then
                Return cIdImportatore
            Else
                Return 0
            End If
        End Get
        Set(value As Long)
            ' A value above zero looks up the description with clsIMPORTATORI.Locate and ticks the
            ' checkbox; zero or less just clears the text.
            ButtonImportatore.Text = ""
            cIdImportatore = value
            If value > 0 Then

                Dim imp As clsIMPORTATORI = New clsIMPORTATORI
                imp.Locate(value)
                ButtonImportatore.Text = imp.DESCRIZIONE

                chkPersonalizzato.Checked = True
            End If
        End Set
    End Property

    Private Sub ButtonImportatore_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonImportatore.EditValueChanged

    End Sub

    Private Sub ButtonImportatore_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonImportatore.ButtonClick

        Dim frm As New frmSelezionaImportatore
        frm.ShowDialog()
        ' The selection form's Id is applied only when its Tag is "C".
        If frm.Tag Is "C" Then
            ID_IMPORTATORE = frm.Id()

        End If
        frm.Close()
        frm.Dispose()

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' Hides rather than closes, so the caller can still read ID_IMPORTATORE.
        Me.Hide()

    End Sub
End Class
