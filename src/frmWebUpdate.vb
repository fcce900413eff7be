Imports System.Net

''' <summary>
''' Downloads FileRequest (a URL) into FileDestinazione with its progress. Set the three
''' properties, call Attiva, then ShowDialog: Tag "C" when the file is downloaded, "A" on error
''' or cancel.
''' </summary>
Public Class frmWebUpdate
    Dim cFileRequest As String = ""
    Dim cFileDestinazione As String = ""
    Dim WithEvents cClient As New WebClient

    Public WriteOnly Property FileRequest As String
        Set(value As String)
            cFileRequest = value
        End Set
    End Property

    Public WriteOnly Property FileDestinazione As String
        Set(value As String)
            cFileDestinazione = value
        End Set
    End Property

    Public WriteOnly Property Info As String
        Set(value As String)
            lblInfo.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The download starts on the first tick, once the dialog is shown.
    ''' </summary>
    Public Sub Attiva()
        pb1.Properties.Minimum = 0
        pb1.Properties.Maximum = 100
        pb1.EditValue = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            cClient.DownloadFileAsync(New Uri(cFileRequest), cFileDestinazione)
        Catch ex As Exception
            Me.Tag = "A"
            Me.Hide()
        End Try
    End Sub

    Private Sub cClient_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles cClient.DownloadProgressChanged
        pb1.EditValue = e.ProgressPercentage
    End Sub

    Private Sub cClient_DownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs) Handles cClient.DownloadFileCompleted
        If e.Error Is Nothing And Not e.Cancelled Then
            pb1.EditValue = 100
            Me.Tag = "C"
        Else
            Me.Tag = "A"
        End If
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        If cClient.IsBusy Then
            cClient.CancelAsync()
        Else
            Me.Tag = "A"
            Me.Hide()
        End If
    End Sub
End Class
