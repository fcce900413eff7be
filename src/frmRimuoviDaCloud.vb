''' <summary>
''' Deletes from the database every record tied to the IDCODE typed on the form, once the button
''' handler has checked that the trimmed code is 10 characters long. EliminaDati first walks each
''' AZIENDE row with that IDCODE. For each one it removes its budgets, then its imports and the
''' ELABORAZIONI records that share the import IDs, and then the company itself. After that it
''' removes templates and BPE_VER versions matched on IDCODE directly. Each level resets its own
''' progress bar to its row count, and Application.DoEvents keeps the form repainting between
''' statements.
''' </summary>
Public Class frmRimuoviDaCloud
    Private Sub SimpleButton35_Click(sender As Object, e As EventArgs) Handles SimpleButton35.Click
        ' The trimmed text must be exactly 10 characters, so " AB12345678 " passes but a
        ' 9-character code is rejected before any delete runs.
        If Len(Trim(txtIDCODE.Text)) = 0 Or Not Len(Trim(txtIDCODE.Text)) = 10 Then
            MsgBox("Inserire un IDCODE corretto", vbCritical, cApplicationName)
            Exit Sub
        End If

        ' This runs synchronously, so the completion message appears only after every delete loop
        ' has finished.
        EliminaDati()

        MsgBox("Procedura completata", vbOKOnly, cApplicationName)
    End Sub
    Public Sub EliminaDati()
        Dim Tabella As New DataTable
        Dim Budget As New DataTable
        Dim Importazioni As New DataTable
        Dim PdC As New DataTable
        Dim Template As New DataTable
        Dim PdCVersione As New DataTable

        Dim rw As DataRow
        Dim rwB As DataRow
        Dim rwImp As DataRow
        Dim rwtemplate As DataRow
        Dim rwPDC As DataRow
        ' Single quotes are doubled so the typed code stays inside the SQL string literal; the
        ' untrimmed text is what gets matched.
        RiempiDataTable(Tabella, "SELECT ID FROM AZIENDE WHERE IDCODE='" & Replace(txtIDCODE.Text, "'", "''") & "'")

        pbAziende.EditValue = 0
        ' Maximum equals the row count, so each PerformStep advances one company. With zero rows
        ' the loop is skipped and the bar stays at 0.
        pbAziende.Properties.Maximum = Tabella.Rows.Count
        pbAziende.Properties.Minimum = 0
        pbAziende.Properties.Step = 1
        pbAziende.Properties.PercentView = True

        For Each rw In Tabella.Rows
            ' The reused table is emptied so it holds only the current company's budgets, not
            ' those of earlier iterations.
            Budget.Clear()
            RiempiDataTable(Budget, "SELECT ID FROM BUDGET WHERE ID_AZIENDA=" & rw("ID").ToString)

            pbBudget.EditValue = 0
            pbBudget.Properties.Maximum = Budget.Rows.Count
            pbBudget.Properties.Minimum = 0
            pbBudget.Properties.Step = 1
            pbBudget.Properties.PercentView = True
            Application.DoEvents()

            For Each rwB In Budget.Rows
                '----- Budget ------------------------------------------------------------------------------
                EseguiSql("DELETE FROM BUDGET_RIGHE WHERE ID_BUDGET=" & rwB("ID").ToString)
                ' The budget header is deleted only after its BUDGET_RIGHE rows, so child rows go
                ' before their parent.
                EseguiSql("DELETE FROM BUDGET WHERE ID=" & rwB("ID").ToString)
                pbBudget.PerformStep()
                Application.DoEvents()
            Next
            '------Importazioni --------------------------------------------------------
            Importazioni.Clear()
            RiempiDataTable(Importazioni, "SELECT ID FROM IMPORTAZIONI WHERE ID_AZIENDA=" & rw("ID").ToString)

            pbImportazioni.EditValue = 0
            pbImportazioni.Properties.Maximum = Importazioni.Rows.Count
            pbImportazioni.Properties.Minimum = 0
            pbImportazioni.Properties.Step = 1
            pbImportazioni.Properties.PercentView = True
            Application.DoEvents()

            For Each rwImp In Importazioni.Rows
                EseguiSql("DELETE FROM IMPORTAZIONI_RIGHE WHERE ID_IMPORTAZIONE=" & rwImp("ID").ToString)
                ' ELABORAZIONI_RIGHE and ELABORAZIONI are matched by the import's ID, so only
                ' processing records sharing a key with this company's imports are removed.
                EseguiSql("DELETE FROM ELABORAZIONI_RIGHE WHERE ID_ELABORAZIONE=" & rwImp("ID").ToString)
                EseguiSql("DELETE FROM IMPORTAZIONI WHERE ID=" & rwImp("ID").ToString)
                EseguiSql("DELETE FROM ELABORAZIONI WHERE ID=" & rwImp("ID").ToString)
                pbImportazioni.PerformStep()
                Application.DoEvents()
            Next
            ' The company row goes last, after all its budgets and imports.
            EseguiSql("DELETE FROM AZIENDE WHERE ID=" & rw("ID").ToString)
            pbAziende.PerformStep()
            Application.DoEvents()
        Next


        ' Templates and chart versions are selected by IDCODE, not through company IDs, so they
        ' are removed even when no AZIENDE row matched.
        RiempiDataTable(Template, "SELECT ID FROM TEMPLATE WHERE IDCODE='" & Replace(txtIDCODE.Text, "'", "''") & "'")

        pbTemplate.EditValue = 0
        pbTemplate.Properties.Maximum = Template.Rows.Count
        pbTemplate.Properties.Minimum = 0
        pbTemplate.Properties.Step = 1
        pbTemplate.Properties.PercentView = True
        Application.DoEvents()


        For Each rwtemplate In Template.Rows
            EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & rwtemplate("ID").ToString)
            EseguiSql("DELETE FROM TEMPLATE WHERE ID=" & rwtemplate("ID").ToString)
            pbTemplate.PerformStep()
            Application.DoEvents()
        Next

        'rimuove piano dei conti
        If Len(Trim(txtIDCODE.Text)) > 0 Then
            RiempiDataTable(PdCVersione, "SELECT ID FROM BPE_VER WHERE IDCODE='" & Replace(txtIDCODE.Text, "'", "''") & "'")
            pbPDC.EditValue = 0
            pbPDC.Properties.Maximum = PdCVersione.Rows.Count
            pbPDC.Properties.Minimum = 0
            pbPDC.Properties.Step = 1
            pbPDC.Properties.PercentView = True
            Application.DoEvents()


            For Each rwPDC In PdCVersione.Rows
                ' Categories and accounts of a version are deleted before the BPE_VER row itself.
                EseguiSql("DELETE FROM BPE_CAT WHERE ID_BPE_VER=" & rwPDC("ID").ToString)
                EseguiSql("DELETE FROM BPE_PC WHERE ID_BPE_VER=" & rwPDC("ID").ToString)
                EseguiSql("DELETE FROM BPE_VER WHERE ID=" & rwPDC("ID").ToString)
                pbPDC.PerformStep()
                Application.DoEvents()
            Next
        End If

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Tag is set to "C" before hiding, and the instance is kept rather than disposed, so code
        ' holding the form can read it afterwards.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub frmRimuoviDaCloud_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
