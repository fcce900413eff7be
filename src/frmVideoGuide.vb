''' <summary>
''' A help window with four pictures, each of which opens a fixed online video through the system
''' shell when clicked. A close button sets Tag to "C" and hides the form, so the caller can tell
''' how it was closed. The value-changed and load handlers are empty.
''' </summary>
Public Class frmVideoGuide

  Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
    ' Hide rather than Close keeps the form instance alive, so the caller can still read Tag after
    ' the dialog ends.
    Me.Tag = "C"
    Me.Hide()
  End Sub

  Private Sub PictureEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit1.EditValueChanged

  End Sub

  Private Sub PictureEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit2.EditValueChanged

  End Sub

  Private Sub PictureEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit3.EditValueChanged

  End Sub

  Private Sub PictureEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit4.EditValueChanged

  End Sub

  Private Sub frmVideoGuide_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  End Sub

  Private Sub PictureEdit4_Click(sender As Object, e As EventArgs) Handles PictureEdit4.Click
    Process.Start("https://youtu.be/xlsVge7v0Rs")
  End Sub

  Private Sub PictureEdit3_Click(sender As Object, e As EventArgs) Handles PictureEdit3.Click
    Process.Start("https://youtu.be/ejLDEtKeBMw")
  End Sub

  Private Sub PictureEdit2_Click(sender As Object, e As EventArgs) Handles PictureEdit2.Click
    Process.Start("https://youtu.be/zlyK6fvS8Xc")
  End Sub

  Private Sub PictureEdit1_Click(sender As Object, e As EventArgs) Handles PictureEdit1.Click
    Process.Start("https://youtu.be/UcjN8MEoKlQ")
  End Sub
End Class
