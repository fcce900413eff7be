''' <summary>
''' XBRL imports (BILANCI_SEMP) of one company, edited and deleted through clsBILANCI_SEMP. Tag "C"
''' on confirm, "A" on cancel, then Hide.
''' </summary>
Public Class frmSelezionaImportazioneXBRL

    ''' <summary>
    ''' Refilled in place by AggiornaDati. Its single table "documenti" is what Id reads as
    ''' Tables(0).
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Company whose imports are listed. It stays 0 until ID_AZIENDA is set, so the first fill in
    ''' the constructor queries ID_AZIENDA=0.
    ''' </summary>
    Dim cIdAzienda As Long = 0

    Public Sub New()
        InitializeComponent()
        ' Filling here means Tables(0) already exists when Id is first called, even before
        ' ID_AZIENDA is set.
        AggiornaDati()
    End Sub

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            ' The value is stored before AggiornaDati runs, so the reload queries the new company.
            ' With 0 or less, the name box is left as it was but the grid is still reloaded for
            ' that value.
            cIdAzienda = value
            If value > 0 Then
                Dim cAzienda As New clsAZIENDE
                cAzienda.Locate(value)
                Me.txtAzienda.Text = cAzienda.AZIENDA
            End If
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        ds.Clear()
        AggiungiTabella(ds, "documenti", "SELECT * FROM BILANCI_SEMP WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY ANNO DESC")
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Confirm, edit and delete all act on this value. It is 0 when the list is empty.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Confirm needs a row with a positive ID. Otherwise the dialog stays open and Tag keeps
        ' its previous value.
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton10_Click(sender, e)
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cRecord As New clsBILANCI_SEMP
            cRecord.Edit(vId)
            AggiornaDati()
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            ' Any answer other than No deletes, and No is the default button.
            If MsgBox("Eliminare l'importazione XBRL selezionata ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) <> vbNo Then
                ' The import's rows are deleted first, so no BILANCI_SEMP_RIGHE row is left
                ' pointing at an ID_BILANCIO that Elimina has already removed.
                EseguiSql("DELETE FROM BILANCI_SEMP_RIGHE WHERE ID_BILANCIO=" & vId.ToString)
                Dim cRecord As New clsBILANCI_SEMP
                cRecord.Elimina(vId)
                AggiornaDati()
            End If
        End If
    End Sub
End Class
