Imports System.ComponentModel

''' <summary>
''' Imports of a company with their elaboration (ELABORAZIONI.ID is the import's ID). Elabora turns
''' the focused import into an elaboration, Esporta sends it to Excel, Rettifiche enters DARE and
''' AVERE on one of its accounts through frmEditRettifica. SOLOPRONTE lists only the
''' elaborated ones. Tag "C" on confirm, "A" on cancel, then Hide.
''' </summary>
Public Class frmSelezionaEsportazioni

    ''' <summary>
    ''' One DataSet is reused across reloads and bound to the grid in AggiornaDati.
    ''' </summary>
    Dim ds As New DataSet
    Dim cIdAzienda As Long = 0
    ''' <summary>
    ''' While cSoloPronte is False, which is the default, every import of the company is listed.
    ''' </summary>
    Dim cSoloPronte As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' The constructor binds to the current company xIdAzienda, which loads the list once;
        ' later assignments load it again.
        ID_AZIENDA = xIdAzienda
    End Sub

    ''' <summary>
    ''' Setting the company shows its name on btnAzienda and reloads the imports.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            Dim cAzienda As New clsAZIENDE
            cAzienda.Locate(value)
            btnAzienda.Text = cAzienda.AZIENDA
            AggiornaDati()
        End Set
    End Property

    ''' <summary>
    ''' Set before ID_AZIENDA, which reloads the list.
    ''' </summary>
    Public WriteOnly Property SOLOPRONTE As Boolean
        Set(value As Boolean)
            cSoloPronte = value
        End Set
    End Property

    Public WriteOnly Property BLOCCAAZIENDA As Boolean
        Set(value As Boolean)
            ' True disables the company picker, so the list stays on the company that was given.
            btnAzienda.Enabled = Not value
        End Set
    End Property

    Public Sub AggiornaDati()
        Dim vSql As String
        If cSoloPronte Then
            ' The inner join keeps only imports that have an ELABORAZIONI row with the same ID;
            ' both queries show the newest DATA first.
            vSql = "SELECT dbo.IMPORTAZIONI.* FROM dbo.IMPORTAZIONI INNER JOIN dbo.ELABORAZIONI ON dbo.IMPORTAZIONI.ID = dbo.ELABORAZIONI.ID WHERE dbo.IMPORTAZIONI.ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY dbo.IMPORTAZIONI.DATA DESC"
        Else
            vSql = "SELECT * FROM IMPORTAZIONI WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DATA DESC"
        End If
        ds.Clear()
        AggiungiTabella(ds, "documenti", vSql)
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Focuses the row whose ID equals vid by mapping its index in the bound list to a grid row
    ''' handle.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager = DirectCast(Me.BindingContext(Me.GridControl1.DataSource, Me.GridControl1.DataMember), CurrencyManager)
        Dim pd As PropertyDescriptor = cm.GetItemProperties()("ID")
        Me.GridView1.FocusedRowHandle = Me.GridView1.GetRowHandle(DirectCast(cm.List, IBindingList).Find(pd, vid))
    End Sub

    ''' <summary>
    ''' Returns 0 when no imports are listed, which the callers below treat as no selection.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub btnAzienda_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnAzienda.ButtonClick
        Dim cA As New clsAZIENDE
        ' A cancelled pick leaves the current company and list unchanged.
        cA.Seleziona()
        If cA.SELEZIONATO Then ID_AZIENDA = cA.ID
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim vId As Long = Id()
        If vId = 0 Then Exit Sub
        Dim cImp As New clsIMPORTAZIONI
        ' The import is located to read its CE and SP flags and their ELABORABILE states.
        cImp.Locate(vId)
        ' Every imported part (CE, SP) must have all its rows matched to an account.
        If Not (cImp.CE Or cImp.SP) Or (cImp.CE And Not cImp.CE_ELABORABILE) Or (cImp.SP And Not cImp.SP_ELABORABILE) Then
            ' E.g. CE=True with CE_ELABORABILE=False blocks the import even when SP is fine, and
            ' CE=False with SP=False always blocks it.
            MsgBox("L'importazione non è elaborabile: abbinare prima tutti i conti importati", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' The elaboration header carries the import's ID, date and description.
        Dim cEla As New clsELABORAZIONI
        ' Locate reports whether the header exists: an existing one is updated with Registra,
        ' otherwise it is inserted under the import's ID, so a rerun overwrites it instead of
        ' adding a second one.
        Dim esiste As Boolean = cEla.Locate(vId)
        cEla.DATA = cImp.DATA
        cEla.DESCRIZIONE = cImp.DESCRIZIONE
        cEla.CE = cImp.CE
        cEla.SP = cImp.SP
        cEla.IDCODE = xAppIDCODE
        If esiste Then cEla.Registra() Else cEla.Inserisci(vId)
        Dim cAzienda As New clsAZIENDE
        cAzienda.Locate(cIdAzienda)
        Dim frm As New frmElaboraImportazione
        ' The elaboration uses the company's ID_BPE_VER as its chart of accounts.
        frm.ID_PDC = cAzienda.ID_BPE_VER
        frm.CE = cImp.CE
        frm.SP = cImp.SP
        frm.ID_IMPORTAZIONE = vId
        frm.ShowDialog()
        ' After the dialog, the imported parts are marked elaborated however it closed; the list
        ' is then reloaded and refocused on this import.
        cImp.CE_ELABORATO = cImp.CE
        cImp.SP_ELABORATO = cImp.SP
        cImp.Registra()
        AggiornaDati()
        PuntaRecord(vId)
    End Sub

    ''' <summary>
    ''' The focused import when it has been elaborated; otherwise 0, with a message when one is focused.
    ''' </summary>
    Private Function IdElaborato() As Long
        ' Export and adjustments both start here, so neither runs on an import without an
        ' elaboration.
        Dim vId As Long = Id()
        If vId = 0 Then Return 0
        Dim cEla As New clsELABORAZIONI
        If Not cEla.Locate(vId) Then
            MsgBox("Elaborare prima l'importazione selezionata", MsgBoxStyle.Critical, cApplicationName)
            Return 0
        End If
        Return vId
    End Function

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim vId As Long = IdElaborato()
        If vId = 0 Then Exit Sub
        Dim frm As New frmEsportaXLS
        ' The elaboration ID is the import ID, which is passed with the company and BLOCCA set.
        frm.ID_AZIENDA = cIdAzienda
        frm.ID_ELABORAZIONE = vId
        frm.BLOCCA = True
        frm.ShowDialog()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim vId As Long = IdElaborato()
        If vId = 0 Then Exit Sub
        Dim cAzienda As New clsAZIENDE
        cAzienda.Locate(cIdAzienda)
        Dim cConto As New clsBPE_PC
        ' The account is chosen from the company's chart; if none is picked, nothing happens.
        cConto.Seleziona(cAzienda.ID_BPE_VER)
        If Not cConto.SELEZIONATO Then Exit Sub
        ' The run holds one row per account of the chart, written by frmElaboraImportazione.
        Dim vIdRiga As Object
        Using conn As New SqlClient.SqlConnection(FileConfig)
            ' Finds this elaboration's row for the chosen account through a parameterised query.
            Using cmd As New SqlClient.SqlCommand("SELECT ID FROM ELABORAZIONI_RIGHE WHERE ID_ELABORAZIONE=@idElaborazione AND ID_BPE_PC=@idConto", conn)
                cmd.Parameters.AddWithValue("@idElaborazione", vId)
                cmd.Parameters.AddWithValue("@idConto", cConto.ID)
                conn.Open()
                vIdRiga = cmd.ExecuteScalar()
            End Using
        End Using
        ' ExecuteScalar gives Nothing when no row matches, so an account without a row in this run
        ' opens no editor.
        If vIdRiga Is Nothing Then Exit Sub
        Dim cRiga As New clsELABORAZIONI_RIGHE
        cRiga.Locate(CLng(vIdRiga))
        Using frm As New frmEditRettifica
            frm.txtConto.Text = cConto.CONTO
            frm.txtDescrizione.Text = cConto.DESCRIZIONE
            ' VALORE is shown only; on confirm, DARE, AVERE and IMPORTO are written back.
            frm.valValore.Value = cRiga.VALORE
            frm.valIMPORTO.Value = cRiga.IMPORTO
            frm.valDare.Value = cRiga.DARE
            frm.valAvere.Value = cRiga.AVERE
            frm.ShowDialog()
            ' Only a confirmed editor saves the row.
            If frm.Tag Is "C" Then
                cRiga.DARE = frm.valDare.Value
                cRiga.AVERE = frm.valAvere.Value
                cRiga.IMPORTO = frm.valIMPORTO.Value
                cRiga.Registra()
            End If
        End Using
    End Sub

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
End Class
