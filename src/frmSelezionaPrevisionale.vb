Imports System.ComponentModel

''' <summary>
''' The years of economic forecasts (PREVISIONALI_ECONOMICI) of a company: new years through
''' clsPREVISIONALI.NuoviAnni, a year's rows through clsPREVISIONALI.Edit (frmEditPrevisionale),
''' delete a year. Set ID_AZIENDA before showing. Tag "C" on confirm, "A" on cancel.
''' </summary>
Public Class frmSelezionaPrevisionale
    Dim ds As New DataSet
    Dim cIdAzienda As Long = 0

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            ' The grid reloads at once. With 0 or less, the name box keeps its text and the list
            ' shows the rows stored with that company value.
            cIdAzienda = value
            If value > 0 Then
                Dim cAzienda As New clsAZIENDE
                cAzienda.Locate(value)
                Me.txtAzienda.Text = cAzienda.AZIENDA
            End If
            AggiornaDati()
        End Set
    End Property

    ''' <summary>
    ''' One row per year; ID is the first forecast row of that year.
    ''' </summary>
    Public Sub AggiornaDati()
        ' Rows are grouped by ANNO and PREVISIONALE_TOTALE sums the whole year. For example, two
        ' 2024 rows with IDs 7 and 9 and totals 100 and 50 give one row with ID 7 and total 150.
        BindData("SELECT MIN(ID) AS ID, ANNO, SUM(PREVISIONALE_TOTALE) AS PREVISIONALE_TOTALE FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " GROUP BY ANNO ORDER BY ANNO")
    End Sub

    ''' <summary>
    ''' The row is found by ANNO because the year, not a single forecast row, is what this list
    ''' edits and deletes.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vAnno As Short)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ANNO")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vAnno))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ds.Clear()

        AggiungiTabella(ds, "documenti", vTesto)

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        ' Nothing fills ds until ID_AZIENDA is set, so Tables.Count is checked before Tables(0) is
        ' read.
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Friend Function Anno() As Short
        ' An Id of 0 means the list is empty, so Anno returns 0, which edit and delete treat as no
        ' selection.
        If Id() = 0 Then Return 0
        Return CShort(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ANNO"))
    End Function

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cPrev As New clsPREVISIONALI
        ' NuoviAnni works on the company. The list is reloaded only when it returns True.
        If cPrev.NuoviAnni(cIdAzienda) Then
            AggiornaDati()
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vAnno As Short = Anno()
        If vAnno <> 0 Then
            Dim cPrev As New clsPREVISIONALI
            ' Edit takes the company and the year rather than a row ID, because each grid row
            ' stands for a whole year.
            cPrev.Edit(cIdAzienda, vAnno, False)
            AggiornaDati()
            PuntaRecord(vAnno)
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vAnno As Short = Anno()
        If vAnno <> 0 Then
            If MsgBox("Eliminare il previsionale dell'anno " & vAnno.ToString & " ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) <> vbNo Then
                ' The year's data rows are deleted before its forecast rows. Both deletes filter
                ' on company and year, so every row of that year goes.
                EseguiSql("DELETE FROM PREVISIONALI_ECONOMICI_DATI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " AND ANNO=" & vAnno.ToString)
                EseguiSql("DELETE FROM PREVISIONALI_ECONOMICI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " AND ANNO=" & vAnno.ToString)
                AggiornaDati()
            End If
        End If
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        ' A double-click opens the year for editing instead of confirming.
        SimpleButton9_Click(sender, e)
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        ' Confirm sets "C" without checking the selection, so with an empty list the caller gets
        ' "C" while Id and Anno return 0.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
