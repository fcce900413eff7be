' Lets the user pick a category from BPE_CAT rows filtered by the version id in cIdPdC and by the
' CE/SP choice in optTipo, showing them in a grid ordered by ORDINE. Adding, editing and deleting
' go through TALVOVEX.clsBPE_CAT, after which the grid is reloaded and, for add and edit, the
' affected row is focused again. The form never closes itself: it hides with Tag "C" on confirm or
' "A" on cancel, and the caller reads IdCategoria afterwards. ID_PDC should be set before the form
' loads, because Load runs the first query with cIdPdC.
Imports System.ComponentModel

Public Class frmSelezionaCAT

    ''' <summary>
    ''' Holds a single table named "documenti" with the current list; BindDataCategorie clears and
    ''' refills it, while Conferma and IdCategoria read it.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Version filter used in every query; it stays 1 until ID_PDC is set.
    ''' </summary>
    Private cIdPdC As Long = 1

    ''' <summary>
    ''' Enables the delete, add and edit buttons; the result is always True.
    ''' </summary>
    Friend Function Sblocca() As Boolean
        SimpleButton6.Enabled = True
        SimpleButton7.Enabled = True
        SimpleButton9.Enabled = True

        Return True
    End Function


    Public WriteOnly Property ID_PDC() As Long

        Set(ByVal value As Long)
            cIdPdC = value
        End Set

    End Property

    ''' <summary>
    ''' Only True has an effect, selecting the CE-only filter; False keeps the current selection. SP
    ''' works the same way with index 2.
    ''' </summary>
    Public WriteOnly Property CE() As Boolean

        Set(ByVal value As Boolean)
            If value Then
                optTipo.SelectedIndex = 1
            End If
        End Set

    End Property

    Public WriteOnly Property SP() As Boolean

        Set(ByVal value As Boolean)
            If value Then
                optTipo.SelectedIndex = 2
            End If

        End Set

    End Property

    Private Sub frmSelezionaCAT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiornaDatiCategorie()
    End Sub

    ''' <summary>
    ''' Example: optTipo index 1 and cIdPdC 3 give "select * from BPE_CAT where id&gt;0  AND CE=1
    ''' AND ID_BPE_VER=3 order by ORDINE". Index 0, or any other index, adds no type filter.
    ''' </summary>
    Public Sub AggiornaDatiCategorie()
        Dim strSQL As String = ""

        strSQL = "select * from BPE_CAT where id>0 "
        Select Case optTipo.SelectedIndex
            Case 1
                strSQL += " AND CE=1"
            Case 2
                strSQL += " AND SP=1"
            Case 0
                'tutti
        End Select
        strSQL += " AND ID_BPE_VER=" & cIdPdC.ToString
        strSQL += " order by ORDINE"
        BindDataCategorie(strSQL)

    End Sub

    ''' <summary>
    ''' Searches the bound list for the row whose ID equals vid and focuses that row in the grid, so
    ''' it depends on the binding made by BindDataCategorie.
    ''' </summary>
    Private Sub PuntaRecordCategorie(ByVal vid As Long)


        Dim cm As CurrencyManager
        Dim itmProp As PropertyDescriptor
        Dim intPos As Integer

        cm = CType(BindingContext.Item(GridControlCategorie.DataSource, GridControlCategorie.DataMember), CurrencyManager)
        itmProp = cm.GetItemProperties()("ID")
        intPos = CType(cm.List, IBindingList).Find(itmProp, vid)
        GridViewCategorie.FocusedRowHandle = GridViewCategorie.GetRowHandle(intPos)

    End Sub

    ''' <summary>
    ''' An empty argument falls back to a query on parametri.
    ''' </summary>
    Private Sub BindDataCategorie(Optional ByVal vTesto As String = "")


        ds.Clear()
        Dim sSQL As String

        If Len(vTesto) > 0 Then
            sSQL = vTesto
        Else
            sSQL = "Select * from parametri order by id"
        End If

        FunzionidiBase.AggiungiTabella(ds, "documenti", sSQL)

        ' Clearing DataSource first makes the grid rebind to the refilled DataSet instead of
        ' keeping its old binding.
        Me.GridControlCategorie.DataSource = Nothing
        Me.GridControlCategorie.DataSource = ds
        Me.GridControlCategorie.DataMember = "documenti"
        Me.GridControlCategorie.Views(0).RefreshData()


    End Sub


    ''' <summary>
    ''' Returns 0 when the list is empty; otherwise it returns the ID of the focused grid row.
    ''' </summary>
    Friend Function IdCategoria() As Long

        If ds.Tables(0).Rows.Count > 0 Then
            IdCategoria = CLng(GridViewCategorie.GetRowCellValue(GridViewCategorie.FocusedRowHandle, "ID"))
        Else
            IdCategoria = 0
        End If
    End Function


    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        '   Aggiunge una categoria nella tabella  BPE_CAT

        Dim IdCat As Long


        Dim cValore As New TALVOVEX.clsBPE_CAT
        ' Nuovo returns the new row's id, and only a positive value counts as success.
        IdCat = cValore.Nuovo(cIdPdC)
        If IdCat > 0 Then
            'Con successo !
            AggiornaDatiCategorie()
            PuntaRecordCategorie(IdCat)
        End If

    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cValore As New TALVOVEX.clsBPE_CAT
        Dim IdCat As Long

        IdCat = CLng(GridViewCategorie.GetRowCellValue(GridViewCategorie.FocusedRowHandle, "ID"))

        If IdCat <> 0 Then
            cValore.Locate(IdCat)
            cValore.Edit()


            ' Reloading after Edit makes the changes visible; refocusing keeps the edited row
            ' selected.
            AggiornaDatiCategorie()
            PuntaRecordCategorie(IdCat)

            cValore = Nothing
        End If


    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click

        ' Deletion needs two confirmations, OK/Cancel here and Yes/No below, and both default to
        ' the negative button.
        If MsgBox("Eliminare il parametro selezionato ?", MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, Variabili.cApplicationName) = MsgBoxResult.Cancel Then Exit Sub

        Dim cBPE_CAT As New TALVOVEX.clsBPE_CAT
        Dim Id As Long

        Id = CInt(GridViewCategorie.GetRowCellValue(GridViewCategorie.FocusedRowHandle, "ID"))

        If Id = 0 Then
            Exit Sub
        End If

        If MsgBox("Eliminare la categoria selezionata ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, Variabili.cApplicationName) = MsgBoxResult.No Then
            Exit Sub
        Else
            ' Deletion is refused while any BPE_PC row references this category.
            If FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM BPE_PC WHERE ID_CAT=" & Id.ToString) = True Then
                MsgBox("La categoria è attualmente utilizzato in un conto." & vbCrLf & "Non è possibile cancellarla", MsgBoxStyle.Critical, Variabili.cApplicationName)
                Exit Sub
            End If
            cBPE_CAT.Elimina(Id)
        End If

        AggiornaDatiCategorie()

    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click

        Conferma()

    End Sub

    ''' <summary>
    ''' Hides only when the list has rows; Tag "C" tells the caller a category was confirmed.
    ''' Exceptions are swallowed, so the form stays open.
    ''' </summary>
    Public Sub Conferma()

        Try
            If ds.Tables(0).Rows.Count > 0 Then
                'ds contiene categoria selezionata

                Me.Tag = "C"
                Me.Hide()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        ' Tag "A" tells the caller the selection was cancelled.
        Me.Tag = "A"
        Me.Hide()

    End Sub

    Private Sub optTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optTipo.SelectedIndexChanged
        AggiornaDatiCategorie()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControlCategorie.Click

    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControlCategorie.DoubleClick
        Dim IdPDC_Da_Selezione As Long
        IdPDC_Da_Selezione = IdCategoria()
        ' A double click confirms only when the focused row has a positive ID.
        If IdPDC_Da_Selezione <= 0 Then Exit Sub

        Conferma()


    End Sub
End Class
