' A dialog for entering or editing a company record: its name, four free-text parameters, a
' default documents folder, a template, an importer and a chart-of-accounts label. The caller sets
' the properties, shows the form, and then reads Tag ("C" for confirmed, "A" for abandoned) and
' the properties. Confirming checks three things in order: the name is not blank, a template is
' chosen, and no other AZIENDE row has the same name. The form is hidden rather than closed, so
' its values stay readable.
Imports System.Data.OleDb

Public Class frmEditAzienda
    ''' <summary>
    ''' Zero means no template is chosen, and confirmation refuses it.
    ''' </summary>
    Private cIdTemplate As Int64
    Private cPercorso As String = ""
    ''' <summary>
    ''' Set only through ID and zero until then. It excludes the record itself from the
    ''' duplicate-name check and is passed to template selection.
    ''' </summary>
    Private cIdAzienda As Int64
    ''' <summary>
    ''' One instance is shared by the ID_TEMPLATE setter and the template picker.
    ''' </summary>
    Private cTemplate As New clsTEMPLATE
    Private cIdImportatore As Int64

    Public Sub New()
        InitializeComponent()
        ' The importer button is enabled only when at least one active IMPORTATORI row matches
        ' xAppIDCODE. Single quotes are doubled so the code fits inside the SQL literal.
        If RowCountSqlGenerico("SELECT ID FROM dbo.IMPORTATORI WHERE ATTIVO=1 AND IDCODE='" & Replace(xAppIDCODE, "'", "''") & "'") > 0 Then
            ButtonImportatore.Enabled = True
        Else
            ButtonImportatore.Enabled = False
        End If
    End Sub

    Public Property ID_IMPORTATORE() As Int64
        Get
            Return cIdImportatore
        End Get
        Set(ByVal value As Int64)
            ' The text is cleared first, so a value of zero or less leaves the button blank.
            ButtonImportatore.Text = ""
            cIdImportatore = value
            If value > 0 Then
                Dim mImportatore As New clsIMPORTATORI
                mImportatore.Locate(value)
                ButtonImportatore.Text = mImportatore.DESCRIZIONE
            End If
        End Set
    End Property
    Public Property PAR01() As String
        Get
            Return txtPAR01.Text
        End Get
        Set(ByVal value As String)
            txtPAR01.Text = value
        End Set
    End Property
    Public Property PAR02() As String
        Get
            Return txtPAR02.Text
        End Get
        Set(ByVal value As String)
            txtPAR02.Text = value
        End Set
    End Property
    Public Property PAR03() As String
        Get
            Return txtPAR03.Text
        End Get
        Set(ByVal value As String)
            txtPAR03.Text = value
        End Set
    End Property
    Public Property PAR04() As String
        Get
            Return txtPAR04.Text
        End Get
        Set(ByVal value As String)
            txtPAR04.Text = value
        End Set
    End Property
    Public WriteOnly Property ID() As Int64
        Set(ByVal value As Int64)
            cIdAzienda = value
        End Set
    End Property
    Public Property AZIENDA() As String
        Get
            Return txtAzienda.Text
        End Get
        Set(ByVal value As String)
            txtAzienda.Text = value
        End Set
    End Property
    Public Property CARTELLA_PREDEFINITA() As String
        Get
            Return cPercorso
        End Get
        Set(ByVal value As String)
            cPercorso = value
            btnCartella.Text = cPercorso
        End Set
    End Property
    Public Property ID_TEMPLATE() As Int64
        Get
            Return cIdTemplate
        End Get
        Set(ByVal value As Int64)
            cIdTemplate = value
            If value <> 0 Then
                cTemplate.Locate(value)
                btnTemplate.Text = cTemplate.DESCRIZIONE
            End If
        End Set
    End Property
    Public WriteOnly Property ID_BPE_VER() As Int64
        Set(ByVal value As Int64)
            ' A value of 1 shows a fixed label. Other values change the label only when the
            ' located record reports SELEZIONATO; otherwise the previous text stays.
            If value = 1 Then
                btnPianodeiconti.Text = "PIANO DEI CONTI BPEXCEL"
            Else
                Dim mBpever As New clsBPE_VER
                mBpever.Locate(value)
                If mBpever.SELEZIONATO Then
                    btnPianodeiconti.Text = mBpever.DESCRIZIONE
                End If
            End If
        End Set
    End Property
    Private Sub btnCartella_EditValueChanged(sender As Object, e As EventArgs) Handles btnCartella.EditValueChanged

    End Sub
    Private Sub btnCartella_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnCartella.ButtonClick
        FolderBrowserDialog1.Description = "Cartella dei documenti dell'azienda"
        FolderBrowserDialog1.ShowNewFolderButton = True
        ' Any dialog result other than Cancel accepts the chosen path.
        If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Me.CARTELLA_PREDEFINITA = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim cSql As String
        ' For example, the name O'Brien with ID 5 gives WHERE (AZIENDA = N'O''Brien') AND (ID<>5).
        ' With ID 0, every existing row with that name counts as a duplicate.
        cSql = "SELECT ID FROM dbo.AZIENDE WHERE (AZIENDA = N'" & Replace(txtAzienda.Text, "'", "''") & "')"
        cSql = cSql & " AND (ID<>" & cIdAzienda.ToString & ")"
        ' The query is built above but runs only after the blank-name and template checks pass.
        If Len(Trim(txtAzienda.Text)) = 0 Then
            MsgBox("Inserire il nome dell'azienda", vbCritical, cApplicationName)
            Return
        End If
        If cIdTemplate = 0 Then
            MsgBox("Selezionare un template per l'azienda", vbCritical, cApplicationName)
            Return
        End If
        If VerificaEsistenzaSQL(cSql) Then
            MsgBox("Esiste già un'azienda con la stessa identificazione. Si prega di modificarne il nome", vbCritical, cApplicationName)
            Return
        End If
        ' The form is hidden instead of closed, so the caller can still read Tag and the edited
        ' properties.
        Me.Tag = "C"
        Me.Hide()
    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub
    Private Sub frmEditAzienda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Me.CARTELLA_PREDEFINITA = ""
    End Sub

    Private Sub btnTemplate_EditValueChanged(sender As Object, e As EventArgs) Handles btnTemplate.EditValueChanged

    End Sub

    Private Sub btnTemplate_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnTemplate.ButtonClick
        ' Selection is scoped by cIdAzienda. Only a confirmed selection is applied, and it goes
        ' through ID_TEMPLATE so the button text refreshes.
        cTemplate.Seleziona(False, True, cIdAzienda)
        If cTemplate.SELEZIONATO Then
            Me.ID_TEMPLATE = cTemplate.ID
        End If
    End Sub

    Private Sub SimpleButton21_Click(sender As Object, e As EventArgs) Handles SimpleButton21.Click
        Dim mEdit As New frmAggiornaTemplate
        mEdit.IdTemplate = cIdTemplate
        mEdit.ShowDialog()
        ' "E" deletes every TEMPLATE_RIGHE row of the current template. "C" copies from the chosen
        ' import template into the current one. "A" changes nothing.
        Select Case mEdit.Tag.ToString
            Case "E"
                EseguiSql("DELETE FROM TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & cIdTemplate)
                MsgBox("Tutta le riclassificazioni presenti nel template sono state eliminate", vbOKOnly, cApplicationName)
            Case "C"
                frmElaboraAggiornaTemplate.Copia(mEdit.IdTemplateImportazione, cIdTemplate)
            Case "A"
        End Select
    End Sub

    Private Sub ButtonImportatore_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonImportatore.EditValueChanged

    End Sub

    Private Sub ButtonImportatore_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonImportatore.ButtonClick
        Dim mImportatore As New frmSelezionaImportatore
        mImportatore.ShowDialog()
        If mImportatore.Tag Is "C" Then
            ' Going through the property also refreshes the button text with the importer's
            ' description.
            ID_IMPORTATORE = mImportatore.Id
        End If
        ' The selection form is closed whatever the user chose.
        mImportatore.Close()
    End Sub
End Class
