Imports System.ComponentModel

''' <summary>
''' Reclassification templates of the current IDCODE. Tag "C" on confirm, "A" on cancel; the form
''' is hidden, so the caller reads Id afterwards.
''' </summary>
Public Class frmSelezionaTemplate

    Private ds As New DataSet
    ''' <summary>
    ''' Company used to filter the list while chkAzienda is checked. Defaults to 0.
    ''' </summary>
    Private cIdAzienda As Long = 0

    ''' <summary>
    ''' Lists only the templates of this company (chkAzienda); Load fills the grid.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            ' Checking the box raises chkAzienda_CheckedChanged. While the form is not yet
            ' visible, that handler skips the reload and Load fills the grid instead.
            chkAzienda.Checked = True
        End Set
    End Property

    Private Sub frmSelezionaTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        Dim cTesto As String

        ' The LEFT JOIN keeps templates that belong to no company, and their AZIENDA is NULL.
        cTesto = "SELECT dbo.TEMPLATE.*, dbo.AZIENDE.AZIENDA FROM dbo.TEMPLATE LEFT OUTER JOIN dbo.AZIENDE ON dbo.TEMPLATE.ID_AZIENDA = dbo.AZIENDE.ID"
        ' Single quotes in xAppIDCODE are doubled so the value stays one SQL string literal.
        cTesto += " WHERE dbo.TEMPLATE.IDCODE='" + Replace(xAppIDCODE, "'", "''") + "'"
        ' Unchecked lists every template; checked only those of the company (0: of no company).
        If chkAzienda.Checked Then
            cTesto += " AND dbo.TEMPLATE.ID_AZIENDA=" + cIdAzienda.ToString
        End If
        cTesto += " ORDER BY dbo.TEMPLATE.DESCRIZIONE"

        BindData(cTesto)
    End Sub

    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        ' Find on the ID property of the bound list gives the list index of the template, and
        ' GetRowHandle turns it into the grid row to focus.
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

    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cTemplate As New clsTEMPLATE
        Dim vId As Long = cTemplate.Nuovo()
        ' Nuovo returns the new ID. A value of 0 or less means nothing was created, so the list is
        ' left as it is.
        If vId > 0 Then
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cTemplate As New clsTEMPLATE
        Dim vId As Long = Id()
        If vId <> 0 Then
            cTemplate.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId = 0 Then Exit Sub

        ' No is the default button. Answering No stops before the usage check.
        If MsgBox("Eliminare il template selezionato ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) = vbNo Then Exit Sub
        ' A template assigned to a company is kept.
        If FunzionidiBase.VerificaEsistenzaSQL("SELECT ID FROM AZIENDE WHERE ID_TEMPLATE=" & vId.ToString) Then
            MsgBox("Il template è attualmente utilizzato da un'azienda." & vbCrLf & "Non è possibile cancellarlo", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If
        Dim cTemplate As New clsTEMPLATE
        cTemplate.Elimina(vId)
        AggiornaDati()
    End Sub

    ''' <summary>
    ''' Imports the rows of another template into a new one, named through frmImportTemplate.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim cOrigine As New clsTEMPLATE
        ' Seleziona lets the user pick the source template. When nothing is picked, the method
        ' exits before the name dialog is created.
        cOrigine.Seleziona()
        If Not cOrigine.SELEZIONATO Then Exit Sub

        Dim fNome As New frmImportTemplate
        fNome.ShowDialog()
        If fNome.Tag Is "C" Then
            Dim cNuovo As New clsTEMPLATE
            cNuovo.DESCRIZIONE = fNome.txtTemplate.Text
            cNuovo.IDCODE = xAppIDCODE
            ' The new template gets the typed description and the current IDCODE. Rows are copied
            ' only when Inserisci returns a positive ID.
            Dim vId As Long = cNuovo.Inserisci(0)
            If vId > 0 Then
                Dim dsRighe As New DataSet
                ' The source rows are loaded in ID order into a separate DataSet.
                ' frmElaboraImportazioneTemplate receives them together with the new template's
                ' ID.
                AggiungiTabella(dsRighe, "RIGHE", "SELECT * FROM dbo.TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & cOrigine.ID.ToString & " ORDER BY ID")
                Dim fElabora As New frmElaboraImportazioneTemplate
                fElabora.DS = dsRighe
                fElabora.ID_NUOVO = vId
                fElabora.ShowDialog()
                fElabora.Close()
                ' The list is reloaded after the import, and the new template is focused by its
                ' ID.
                AggiornaDati()
                PuntaRecord(vId)
            End If
        End If
        ' The name dialog is closed on every path after a source has been picked, whether or not a
        ' template was created.
        fNome.Close()
    End Sub

    Public Sub Conferma()
        ' Only a positive ID confirms. With an empty list the dialog stays open.
        If Id() > 0 Then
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

    Private Sub chkAzienda_CheckedChanged(sender As Object, e As EventArgs) Handles chkAzienda.CheckedChanged
        ' Before the form shows, Load fills the grid.
        If Visible Then AggiornaDati()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
