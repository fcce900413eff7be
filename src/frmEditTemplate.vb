''' <summary>
''' Edit dialog for one TEMPLATE row, with its TEMPLATE_RIGHE. The caller sets the properties,
''' shows the form, then reads Tag ("C"/"A") and the properties back, because the form is hidden.
''' </summary>
Public Class frmEditTemplate

    ''' <summary>
    ''' Holds a single table, "documenti", which AggiornaDati clears and refills with the current
    ''' template's rows.
    ''' </summary>
    Private ds As New DataSet
    Private cIdAzienda As Long = 0
    Private cIdTemplate As Long = 0

    Public Property DESCRIZIONE As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property

    Public Property GENERALE As Boolean
        Get
            Return chkGenerale.Checked
        End Get
        Set(value As Boolean)
            chkGenerale.Checked = value
        End Set
    End Property

    Public Property AZIENDALE As Boolean
        Get
            Return chkAziendale.Checked
        End Get
        Set(value As Boolean)
            chkAziendale.Checked = value
        End Set
    End Property

    Public Property MASTER As Boolean
        Get
            Return chkMaster.Checked
        End Get
        Set(value As Boolean)
            chkMaster.Checked = value
        End Set
    End Property

    Public Property ID_AZIENDA As Long
        Get
            Return cIdAzienda
        End Get
        Set(value As Long)
            ' The text is cleared first, so a value of 0 or less leaves the button empty. A
            ' positive value shows the name of the located company.
            cIdAzienda = value
            btnAzienda.Text = ""
            If value > 0 Then
                Dim cAzienda As New clsAZIENDE
                cAzienda.Locate(value)
                btnAzienda.Text = cAzienda.AZIENDA
            End If
        End Set
    End Property

    ''' <summary>
    ''' Loads the rows of the template. A new template (0) has none, so importing stays disabled.
    ''' </summary>
    Public WriteOnly Property ID_TEMPLATE As Long
        Set(value As Long)
            cIdTemplate = value
            ' Importing needs a saved template id to copy into or to empty.
            SimpleButton1.Enabled = value > 0
            AggiornaDati()
        End Set
    End Property

    Public Sub AggiornaDati()
        Dim vSQL As String

        ' The LEFT OUTER JOIN keeps template rows that are not linked to a BPE_PC account. Their
        ' CONTO_BPE and DESCRIZIONE_BPE are then null.
        vSQL = "SELECT dbo.TEMPLATE_RIGHE.ID, dbo.TEMPLATE_RIGHE.CONTO, dbo.TEMPLATE_RIGHE.DESCRIZIONE, dbo.TEMPLATE_RIGHE.INVERTI_SEGNO, dbo.BPE_PC.CONTO AS CONTO_BPE, dbo.BPE_PC.DESCRIZIONE AS DESCRIZIONE_BPE
FROM dbo.TEMPLATE_RIGHE LEFT OUTER JOIN dbo.BPE_PC ON dbo.TEMPLATE_RIGHE.ID_PC_BPEXCEL = dbo.BPE_PC.ID
WHERE dbo.TEMPLATE_RIGHE.ID_TEMPLATE=" & cIdTemplate.ToString & " ORDER BY dbo.TEMPLATE_RIGHE.CONTO"

        ds.Clear()
        AggiungiTabella(ds, "documenti", vSQL)

        ' Clearing DataSource first makes the grid rebind, even though the same DataSet object is
        ' assigned again.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Private Sub btnAzienda_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnAzienda.ButtonClick
        Dim cAzienda As New clsAZIENDE
        cAzienda.Seleziona()
        If cAzienda.SELEZIONATO Then
            ' Going through the property rather than the field also refreshes the button text.
            ID_AZIENDA = cAzienda.ID
        End If
    End Sub

    ''' <summary>
    ''' frmAggiornaTemplate picks the template to import from ("C"), or asks to empty this one ("E").
    ''' The rows are written at once, whatever this dialog ends with.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim fAggiorna As New frmAggiornaTemplate
        fAggiorna.IdTemplate = cIdTemplate
        fAggiorna.ShowDialog()
        If fAggiorna.Tag Is "C" Then
            frmElaboraAggiornaTemplate.Copia(fAggiorna.IdTemplateImportazione, cIdTemplate)
        ElseIf fAggiorna.Tag Is "E" Then
            EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & cIdTemplate.ToString)
        End If
        ' The form is shown without Using, so it is closed here after its Tag has been read. Any
        ' Tag other than "C" or "E" leaves the rows unchanged.
        fAggiorna.Close()
        ' The grid is reloaded in every case, so it shows the rows just copied or deleted.
        AggiornaDati()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Trim rejects a description made only of spaces. The form stays open so the user can
        ' correct it.
        If Len(Trim(txtDescrizione.Text)) = 0 Then
            MsgBox("Inserire la descrizione del template", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If
        ' Hide rather than Close keeps the controls alive, so the caller can read Tag and the
        ' properties afterwards.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
