Imports System.ComponentModel

''' <summary>
''' The monthly lines (BUDGET_RIGHE) of one budget; each line is changed through
''' clsBUDGET_RIGHE.Edit (frmEditRigaBudget). Setting ID_BUDGET loads the lines. Tag "C" on
''' confirm, "A" on cancel.
''' </summary>
Public Class frmEditBudget
    ''' <summary>
    ''' This DataSet is reused across reloads; the grid binds to its "documenti" table.
    ''' </summary>
    Dim ds As New DataSet
    Dim cIdBudget As Long = 0

    ''' <summary>
    ''' Only fills the company name box from the AZIENDE record; it does not filter the lines.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            Dim cAzienda As New clsAZIENDE
            cAzienda.Locate(value)
            txtAzienda.Text = cAzienda.AZIENDA
        End Set
    End Property

    ''' <summary>
    ''' Setting this loads the lines at once, so it must be set before the form is shown.
    ''' </summary>
    Public WriteOnly Property ID_BUDGET As Long
        Set(value As Long)
            cIdBudget = value
            AggiornaDati()
        End Set
    End Property

    Public WriteOnly Property ANNO As Int16
        Set(value As Int16)
            txtAnno.Text = value.ToString
        End Set
    End Property

    ''' <summary>
    ''' The LEFT OUTER JOIN keeps lines with no matching BPE_PC account. Their CONTO and DESCRIZIONE
    ''' come back as NULL.
    ''' </summary>
    Public Sub AggiornaDati()
        Dim vSQL As String

        vSQL = "SELECT dbo.BUDGET_RIGHE.*, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE
FROM dbo.BUDGET_RIGHE LEFT OUTER JOIN dbo.BPE_PC ON dbo.BUDGET_RIGHE.ID_BPE_PC = dbo.BPE_PC.ID
WHERE dbo.BUDGET_RIGHE.ID_BUDGET=" & cIdBudget.ToString & " ORDER BY dbo.BPE_PC.CONTO"

        ' Clearing first stops the reload from adding to the rows of the previous load.
        ds.Clear()
        AggiungiTabella(ds, "documenti", vSQL)

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Find returns the list index of the row with this ID, and GetRowHandle maps that index to the
    ''' grid row to focus.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    ''' <summary>
    ''' Returns 0 when the budget has no lines; otherwise the ID of the focused line.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cRiga As New clsBUDGET_RIGHE
            ' The grid is reloaded only when Edit reports a change. Focus then returns to the
            ' edited line by its ID, because the reload resets the focused row.
            If cRiga.Edit(vId) Then
                AggiornaDati()
                PuntaRecord(vId)
            End If
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton9_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Confirm only hides the form. Each line was already written by its own Edit.
    ''' </summary>
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
