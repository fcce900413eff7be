Imports System.ComponentModel

''' <summary>
''' The economic forecast rows (PREVISIONALI_ECONOMICI) of a company and year; each row's months
''' are changed through frmEditRigaPrevisionale. Set ID_AZIENDA, AZZERA_CONSUNTIVO and then ANNO,
''' which loads the rows. Tag "C" on confirm, "A" on cancel.
''' </summary>
Public Class frmEditPrevisionale
    ''' <summary>
    ''' Holds a single table, "documenti", which AggiornaDati clears and refills. Id returns 0 while
    ''' it has no rows.
    ''' </summary>
    Dim ds As New DataSet
    Dim cIdAzienda As Long = 0
    Dim cAzzeraConsuntivo As Boolean = False
    Dim cAnno As Short = 0

    ''' <summary>
    ''' Set this before ANNO, because the ANNO setter uses cIdAzienda both to reset CONSUNTIVO and
    ''' to load the rows. Here it only stores the value and shows the company name.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            Dim cAzienda As New clsAZIENDE
            cAzienda.Locate(value)
            txtAzienda.Text = cAzienda.AZIENDA
        End Set
    End Property

    ''' <summary>
    ''' True sets the CONSUNTIVO of the year's rows back to 0 when ANNO is set.
    ''' </summary>
    Public WriteOnly Property AZZERA_CONSUNTIVO As Boolean
        Set(value As Boolean)
            cAzzeraConsuntivo = value
        End Set
    End Property

    Public WriteOnly Property ANNO As Short
        Set(value As Short)
            cAnno = value
            txtAnno.Text = value.ToString
            ' The reset runs on every assignment of ANNO while the flag is True, so
            ' AZZERA_CONSUNTIVO must already be set. It writes to the database straight away, and
            ' closing the form with "A" does not undo it.
            If cAzzeraConsuntivo Then
                EseguiSql("UPDATE PREVISIONALI_ECONOMICI SET CONSUNTIVO=0 WHERE ID_AZIENDA=" & cIdAzienda.ToString & " AND ANNO=" & cAnno.ToString)
            End If
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        Dim vSQL As String

        ' The LEFT OUTER JOIN keeps forecast rows that have no matching BPE_PC account. Their
        ' CONTO and DESCRIZIONE are then null.
        vSQL = "SELECT dbo.PREVISIONALI_ECONOMICI.*, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE
FROM dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID
WHERE dbo.PREVISIONALI_ECONOMICI.ID_AZIENDA=" & cIdAzienda.ToString & " AND dbo.PREVISIONALI_ECONOMICI.ANNO=" & cAnno.ToString & " ORDER BY dbo.BPE_PC.CONTO"

        ds.Clear()
        AggiungiTabella(ds, "documenti", vSQL)

        ' Clearing DataSource first makes the grid rebind, even though the same DataSet object is
        ' assigned again.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Find returns the record's position in the bound list, and GetRowHandle turns that into the
    ''' grid's row handle. This way focus lands on the same record even when the view sorts rows
    ''' differently from the list.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' vId is read before the dialog opens, so after the reload PuntaRecord can focus the row that
    ''' was just edited. The reload happens only when the row dialog returns "C".
    ''' </summary>
    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Using fRiga As New frmEditRigaPrevisionale
                fRiga.ID_PREVISIONALE = vId
                fRiga.ShowDialog()
                If fRiga.Tag Is "C" Then
                    AggiornaDati()
                    PuntaRecord(vId)
                End If
            End Using
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton9_Click(sender, e)
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Hide rather than Close keeps the form alive, so the caller can still read Tag.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
