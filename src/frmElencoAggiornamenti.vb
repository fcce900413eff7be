Public Class frmElencoAggiornamenti

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Aggiorna()
        Dim FileAgg As String = Application.StartupPath & "\LOG\elencoaggiornamenti.rtf"
        ' Removing the old copy first means a failed download leaves no stale notes file behind.
        If IO.File.Exists(FileAgg) Then
            IO.File.Delete(FileAgg)
        End If
        Dim Storage As New clsFILESTORAGE
        ' On failure the viewer keeps its current content.
        If Storage.DownloadFile("LOG", FileAgg, True) Then
            RichEditControl1.LoadDocument(FileAgg)
        End If

    End Sub

    Private Sub RichEditControl1_Click(sender As Object, e As EventArgs) Handles RichEditControl1.Click

    End Sub
End Class
