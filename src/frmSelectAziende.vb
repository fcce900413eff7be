Imports System.ComponentModel

''' <summary>
''' Companies of the current IDCODE. New, edit and delete go through clsAZIENDE; Tag "C" on
''' confirm, "A" on cancel, and the form is hidden so the caller can read Id.
''' </summary>
Public Class frmSelectAziende

    ''' <summary>
    ''' One DataSet is reused across reloads and bound to the grid through BindData.
    ''' </summary>
    Dim ds As New DataSet

    Public Sub New()
        InitializeComponent()
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        ' Only companies of xAppIDCODE are listed, by name; single quotes are doubled so the value
        ' stays one SQL literal, e.g. ab'c becomes ab''c.
        BindData("SELECT * FROM AZIENDE WHERE IDCODE='" & Replace(xAppIDCODE, "'", "''") & "' ORDER BY AZIENDA")
    End Sub

    Private Sub PuntaRecord(ByVal vid As Long)
        ' Focuses the row whose ID equals vid by turning its index in the bound list into a grid
        ' row handle.
        Dim cm As CurrencyManager = DirectCast(Me.BindingContext(Me.GridControl1.DataSource, Me.GridControl1.DataMember), CurrencyManager)
        Dim pd As PropertyDescriptor = cm.GetItemProperties()("ID")
        Me.GridView1.FocusedRowHandle = Me.GridView1.GetRowHandle(DirectCast(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ' Clear removes all rows before the query fills "documenti" again, and the DataSource is
        ' reset so the grid rebinds.
        ds.Clear()
        AggiungiTabella(ds, "documenti", vTesto)
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        ' Returns 0 when no companies are listed, so the callers below do nothing.
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Confirming closes the form only when a row with a positive ID is focused.
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click acts as confirm.
        SimpleButton10_Click(sender, e)
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        ' Tag "A" tells the caller the choice was cancelled.
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cAZ As New clsAZIENDE
        ' Same limit as the ribbon's Nuova Azienda.
        If xAppLicenzaBase AndAlso cAZ.ConteggioAziende >= 10 Then
            ' With a base licence, 10 existing companies block an 11th; without it, this check
            ' does not apply.
            MsgBox("La licenza attuale non permette di gestire più di 10 aziende contemporaneamente." & vbNewLine &
                   "Eliminare prima un'azienda esistente.", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' Nuovo returns the new company's ID; 0 or less is taken as nothing created, and the list
        ' is left as it was.
        Dim vId As Long = cAZ.Nuovo()
        If vId > 0 Then
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cAZ As New clsAZIENDE
            ' After Edit, the list is reloaded and refocused on the same company.
            cAZ.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId = 0 Then Exit Sub
        Dim cAZ As New clsAZIENDE
        ' The company is located so that its name can be shown in the confirmation form.
        cAZ.Locate(vId)
        Using f As New frmConfermaEliminazioneAzienda
            f.AZIENDA = cAZ.AZIENDA
            f.ShowDialog()
            If f.Tag Is "C" Then
                ' Unless kept, the company's own templates go with it (clsTEMPLATE.Elimina also
                ' removes their rows).
                If Not f.chkTemplate.Checked Then
                    Dim dt As New DataTable
                    Dim cT As New clsTEMPLATE
                    ' The query selects only templates flagged AZIENDALE=1 that belong to this
                    ' company; each one is deleted by its ID.
                    RiempiDataTable(dt, "SELECT ID FROM TEMPLATE WHERE AZIENDALE=1 AND ID_AZIENDA=" & vId.ToString)
                    For Each r As DataRow In dt.Rows
                        cT.Elimina(CLng(r("ID")))
                    Next
                End If
                ' The company row is deleted only after its templates have been handled.
                cAZ.Elimina(vId)
                ' If the deleted company was the current one, xIdAzienda is reset to 0 so that it
                ' no longer holds a removed ID.
                If xIdAzienda = vId Then xIdAzienda = 0
                AggiornaDati()
            End If
        End Using
    End Sub
End Class
