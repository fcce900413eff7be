''' <summary>
''' The packages listed for this workstation (SYS_PACKAGES_LISTA, made by
''' clsSYS_PACKAGES.CreaListaAggiornamentiPostazione). "Installa" installs them in CODICE order
''' with clsSYS_PACKAGES.InstallaPackage. Set HWID before showing. Tag "C" once installed, "A" on
''' cancel.
''' </summary>
Public Class frmSelezionaAggiornamenti
    Dim ds As New DataSet
    Dim cHwId As String = ""

    Public WriteOnly Property HWID As String
        Set(value As String)
            cHwId = value
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        ds.Clear()
        Using conn As New SqlClient.SqlConnection(FileConfig)
            Using da As New SqlClient.SqlDataAdapter("SELECT dbo.SYS_PACKAGES_LISTA.ID, dbo.SYS_PACKAGES_LISTA.ID_PACKAGE, dbo.SYS_PACKAGES.CODICE, dbo.SYS_PACKAGES.DESCRIZIONE, dbo.SYS_PACKAGES.RIAVVIA
FROM dbo.SYS_PACKAGES_LISTA INNER JOIN dbo.SYS_PACKAGES ON dbo.SYS_PACKAGES_LISTA.ID_PACKAGE = dbo.SYS_PACKAGES.ID
WHERE dbo.SYS_PACKAGES_LISTA.HWID=@HWID ORDER BY dbo.SYS_PACKAGES.CODICE", conn)
                da.SelectCommand.Parameters.AddWithValue("@HWID", cHwId)
                da.Fill(ds, "documenti")
            End Using
        End Using

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Installs the listed packages in order and removes each installed one from the list; the
    ''' first failure stops, leaving it and the ones after it listed.
    ''' </summary>
    Public Sub Installa()
        Dim cPackage As New clsSYS_PACKAGES
        Dim cLista As New clsSYS_PACKAGES_LISTA
        Dim vRiavvia As Boolean = False

        For Each vRiga As DataRow In ds.Tables("documenti").Rows
            If Not cPackage.InstallaPackage(CLng(vRiga("ID_PACKAGE"))) Then Exit For
            cLista.Elimina(CLng(vRiga("ID")))
            If Not IsDBNull(vRiga("RIAVVIA")) AndAlso CBool(vRiga("RIAVVIA")) Then vRiavvia = True
        Next
        AggiornaDati()

        If vRiavvia Then
            MsgBox("Aggiornamenti installati" & vbNewLine & "Riavviare il programma per completare l'installazione.", MsgBoxStyle.OkOnly, cApplicationName)
        End If
        If ds.Tables("documenti").Rows.Count = 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Installa()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
