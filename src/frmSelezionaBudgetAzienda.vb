' Shows the BUDGET rows of one company in a grid and lets the user pick one. Setting ID_AZIENDA
' stores the company id and reloads the grid at once through AggiornaDati and BindData, which
' refill the shared DataSet ds. Confirming, by button or double-click, sets Tag to "C" and hides
' the form only when rows exist. Cancelling sets Tag to "A". Id then reads the focused row's ID,
' or 0 when empty.
Imports System.ComponentModel

Public Class frmSelezionaBudgetAzienda
    Dim ds As New DataSet
    Dim cAziende As New clsAZIENDE
    Dim cIdAzienda As Long = 0
    Dim cAnno As Short = 0

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            AggiornaDati()
        End Set
    End Property

    Private Sub frmSelezionaBudgetAzienda_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Public Sub AggiornaDati()
        Dim cTestoFI As String = ""

        ' Single quotes in the IDCODE value are doubled. The company id is a Long, so its text is
        ' only digits and a sign. Rows are ordered by ANNO.
        cTestoFI = "select * from BUDGET where ID_AZIENDA=" + cIdAzienda.ToString + " AND (BUDGET.IDCODE='" + Replace(xAppIDCODE, "'", "''") + "') ORDER BY ANNO"

        BindData(cTestoFI)
    End Sub

    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor
        Dim RowHandle As Integer

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        ' Find gives the list index of the row whose ID equals vid, and GetRowHandle turns that
        ' index into the grid's row handle.
        RowHandle = CType(cm.List, IBindingList).Find(pd, vid)
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(RowHandle)
    End Sub
    Private Sub BindData(Optional ByVal vTesto As String = "")
        Dim cTesto As String
        ' Clear removes the old rows so each reload replaces the previous budget list instead of
        ' adding to it.
        ds.Clear()
        If (Len(vTesto) > 0) Then
            cTesto = vTesto
        Else
            cTesto = "Select * from parametri order by id"
        End If

        AggiungiTabella(ds, "documenti", cTesto)

        ' Clearing DataSource first forces the grid to rebind to the refilled DataSet.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub
    Friend Function Id() As Long
        ' With no rows there is no focused ID to read, so 0 is returned.
        If (ds.Tables(0).Rows.Count > 0) Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Conferma()
    End Sub
    Public Sub Conferma()
        Try

            ' With an empty list nothing happens and the form stays open.
            If (ds.Tables(0).Rows.Count > 0) Then
                Me.Tag = "C"
                Me.Hide()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
