Imports System.ComponentModel

''' <summary>
''' The budgets of a company (BUDGET): pick one, or create, edit, regenerate, clean, delete and
''' export them. Set ID_AZIENDA before showing. Tag "C" on confirm, "A" on cancel; the form is
''' hidden, so the caller reads Id afterwards.
''' </summary>
Public Class frmSelezionaBudget
    Dim ds As New DataSet
    ''' <summary>
    ''' cIdAzienda is 0 until ID_AZIENDA is set; the query and new budgets both use it.
    ''' </summary>
    Dim cIdAzienda As Long = 0

    ''' <summary>
    ''' Each assignment reloads the grid immediately.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        ' Lists the company's budgets, oldest ANNO first.
        BindData("SELECT * FROM BUDGET WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY ANNO")
    End Sub

    ''' <summary>
    ''' Focuses the row whose ID equals vid: Find gives its index in the bound list, and
    ''' GetRowHandle maps that index to the grid row.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ds.Clear()

        AggiungiTabella(ds, "documenti", vTesto)

        ' Clearing DataSource first forces a full rebind to the reused DataSet.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Returns the focused budget's ID, or 0 when the list is empty or not yet loaded.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cBudget As New clsBUDGET
        ' Nuovo creates a budget for this company and returns its ID; 0 or less leaves the list
        ' untouched.
        Dim vId As Long = cBudget.Nuovo(cIdAzienda)
        If vId > 0 Then
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cBudget As New clsBUDGET
            ' Whatever happens in Edit, the list is reloaded and refocused on the budget.
            cBudget.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            ' The default button is No; any other answer goes ahead with the deletion.
            If MsgBox("Eliminare il budget selezionato ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) <> vbNo Then
                Dim cBudget As New clsBUDGET
                ' BUDGET_RIGHE rows are deleted before the budget header, so no row is left
                ' pointing at a removed budget.
                EseguiSql("DELETE FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vId.ToString)
                cBudget.Elimina(vId)
                AggiornaDati()
            End If
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cBudget As New clsBUDGET
            ' Recupera runs on the focused budget; no reload follows here.
            cBudget.Recupera(vId)
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cBudget As New clsBUDGET
            ' A False result from Pulisce is only reported with a message; the grid is not
            ' reloaded.
            If Not cBudget.Pulisce(vId) Then
                MsgBox("Errore nella pulizia del budget", vbCritical, Variabili.cApplicationName)
            End If
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim vId As Long = Id()
        If vId = 0 Then Exit Sub

        Dim cBudget As New clsBUDGET
        Dim cAziende As New clsAZIENDE
        ' The budget is located for its ANNO, and the company for its name and default folder;
        ' both prefill the save dialog.
        cBudget.Locate(vId)
        cAziende.Locate(cIdAzienda)

        ' A blank or whitespace-only default folder falls back to the user's desktop.
        If Len(Trim(cAziende.CARTELLA_PREDEFINITA)) > 0 Then
            SaveFileDialog1.InitialDirectory = cAziende.CARTELLA_PREDEFINITA
        Else
            SaveFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        End If
        ' For example, company Alfa with ANNO 1 suggests "Alfa - Budget 1".
        SaveFileDialog1.FileName = cAziende.AZIENDA & " - Budget " & cBudget.ANNO.ToString
        SaveFileDialog1.Filter = "File excel|*.xlsx"
        SaveFileDialog1.Title = "Esporta il budget"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The budget model is copied over the chosen path, so frmEsportaBudget opens an existing file.
            Try
                ' The model is read from the program's startup folder; any copy error shows a
                ' message and ends the export before frmEsportaBudget opens.
                FileSystem.FileCopy(Application.StartupPath & "\" & Variabili.xNomeFileModelloBudget, SaveFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("Errore nell'esportazione del file", vbCritical, Variabili.xApplicationName)
                Exit Sub
            End Try

            ' The export form receives the target path and the budget ID before it is shown
            ' modally.
            Dim frmExport As New frmEsportaBudget
            frmExport.NOME_FILE = SaveFileDialog1.FileName
            frmExport.ID_BUDGET = vId
            frmExport.ShowDialog()

            ' The completion message is shown once the export form closes, whatever it did.
            MsgBox("Esportazione completata", vbOKOnly, Variabili.cApplicationName)
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' With no rows the dialog stays open.
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        ' Tag "A" tells the caller the choice was cancelled.
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click acts as confirm.
        SimpleButton10_Click(sender, e)
    End Sub
End Class
