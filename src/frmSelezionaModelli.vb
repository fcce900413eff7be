' Lists the MODELLI rows by description in a grid bound to the DataSet table "documenti", loaded
' on Load and reloaded after each new or edited model. After a reload, PuntaRecord puts the focus
' back on the row of the model just created or edited. Buttons and double click confirm only when
' the focused row gives a non-empty code.
Imports System.ComponentModel

''' <summary>
''' Report models (MODELLI), keyed by a text code. Tag "C" on confirm, "A" on cancel; the form is
''' hidden, so the caller reads Id afterwards.
''' </summary>
Public Class frmSelezionaModelli

    Private ds As New DataSet

    Private Sub frmSelezionaModelli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        BindData("SELECT * FROM MODELLI ORDER BY DESCRIZIONE")
    End Sub

    Private Sub PuntaRecord(ByVal vid As String)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        ' Find gives the index of the row whose ID equals vid in the bound list, and GetRowHandle
        ' maps that list index to the grid's row handle, so focus lands on that row whatever order
        ' the view shows.
        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ' Clearing first matters because filling a table that already has rows adds to them, which
        ' would list every model twice.
        ds.Clear()

        AggiungiTabella(ds, "documenti", vTesto)

        ' Setting Nothing first makes the grid let go of the old binding before it binds the same
        ' DataSet again.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' The model code of the focused row, or "" when the list is empty.
    ''' </summary>
    Friend Function Id() As String
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CStr(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return ""
        End If
    End Function

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cModello As New clsMODELLI
        ' "" on cancel, "0" when the insert failed.
        Dim vId As String = cModello.Nuovo()
        If vId <> "" AndAlso vId <> "0" Then
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cModello As New clsMODELLI
        Dim vId As String = Id()
        If vId <> "" Then
            ' The grid is rebuilt after editing, so the focus is set again by code.
            cModello.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Public Sub Conferma()
        If Id() <> "" Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Conferma()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
