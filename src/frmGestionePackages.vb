Imports System.ComponentModel

''' <summary>
''' The update packages (SYS_PACKAGES): new and edit through frmEditPackage, delete with the
''' archive stored under the package code. Tag "C" when closed.
''' </summary>
Public Class frmGestionePackages
    ''' <summary>
    ''' One DataSet is reused across reloads; the grid is bound to its "documenti" table.
    ''' </summary>
    Dim ds As New DataSet

    Public Sub New()
        InitializeComponent()
        ' The list is loaded in the constructor, so the grid already has data when the form is
        ' shown.
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        ' Clear removes the rows of every table before AggiungiTabella fills "documenti" again.
        ds.Clear()

        AggiungiTabella(ds, "documenti", "SELECT * FROM SYS_PACKAGES ORDER BY CODICE")

        ' Setting DataSource to Nothing first makes the grid rebind to the same DataSet.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Focuses the row whose ID equals vid: Find on the bound list gives its list index, and
    ''' GetRowHandle turns that index into the grid's row handle.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    ''' <summary>
    ''' Returns the ID of the focused row, or 0 when nothing is loaded; callers treat 0 as no
    ''' selection.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        ' The new package's ID is taken from xSys.GetNextTicket(0) before the editor opens, so the
        ' list can be refocused on it afterwards.
        Dim vId As Long = xSys.GetNextTicket(0)
        Using f As New frmEditPackage
            ' NUOVO goes before ID, so the new id is not looked up.
            f.NUOVO = True
            f.ID = vId
            f.ShowDialog()
            ' Only a confirmed editor leads to a reload and focus on the new record.
            If f.Tag Is "C" Then
                AggiornaDati()
                PuntaRecord(vId)
            End If
        End Using
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Using f As New frmEditPackage
                f.NUOVO = False
                f.ID = vId
                f.ShowDialog()
            End Using
            ' After an edit, the list is reloaded and refocused on the edited row whatever Tag the
            ' editor set.
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            ' The default button is No, and any answer other than No deletes.
            If MsgBox("Eliminare il package selezionato ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, cApplicationName) <> vbNo Then
                Dim cPackage As New clsSYS_PACKAGES
                Dim cFile As New clsFILESTORAGE
                ' The package is located first because its CODICE is the key of the stored
                ' archive; the archive is removed before the package row.
                cPackage.Locate(vId)
                cFile.Elimina(cPackage.CODICE)
                cPackage.Elimina(vId)
                AggiornaDati()
            End If
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click opens the focused package for editing.
        SimpleButton9_Click(sender, e)
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Tag "C" marks the form as closed; it is hidden, not disposed.
        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
