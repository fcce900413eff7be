''' <summary>
''' A dialog that gathers the settings for a new company: its name, a documents folder, an optional
''' template, a standard or custom chart of accounts and an optional importer. Each picker button
''' opens a selection, and the matching property setter stores the chosen id and shows that record's
''' description on the button. Confirming validates the input, checks that the name is not already
''' used, sets Tag to "C" and hides the form; cancelling sets Tag to "A". Hiding rather than closing
''' keeps the properties readable afterwards. The cPC object serves both chart-of-accounts setters,
''' so it holds whichever record was located last.
''' </summary>
Public Class frmNuovaAzienda

    ''' <summary>
    ''' Zero means no template has been chosen, and the confirm check relies on that.
    ''' </summary>
    Private cIdTemplate As Long = 0
    Private cPercorso As String = ""
    Private cIdBpC As Long = 0
    Private cTemplate As New clsTEMPLATE
    Private cPC As New clsBPE_VER
    ''' <summary>
    ''' Starts at 1, and the constructor pushes it through ID_BPE_VER_STANDARD so the standard
    ''' button shows a description from the start.
    ''' </summary>
    Private cIdBpcStandard As Long = 1
    Private cIdImportatore As Long = 0
    Public Sub New()
        InitializeComponent()
        ' The custom chart option and its picker are usable only when xAppPianoConti is set.
        If xAppPianoConti Then
            optPersonalizzato.Enabled = True
            ButtonEdit1.Enabled = True

        Else
            optPersonalizzato.Enabled = False
            ButtonEdit1.Enabled = False
        End If
        ' Assigning through the property rather than the field runs the lookup and fills
        ' ButtonPDCStandard with the description of record 1.
        ID_BPE_VER_STANDARD = cIdBpcStandard
        ' The importer picker is enabled only if at least one active importer exists for the
        ' current IDCODE. Quotes are doubled to keep the SQL literal intact.
        If RowCountSqlGenerico("SELECT ID FROM dbo.IMPORTATORI WHERE ATTIVO=1 AND IDCODE='" & Replace(xAppIDCODE, "'", "''") & "'") > 0 Then
            ButtonImportatore.Enabled = True
        Else
            ButtonImportatore.Enabled = False
        End If

    End Sub
    Public Property ID_IMPORTATORE() As Long
        Get
            Return cIdImportatore
        End Get

        Set(ByVal Value As Long)

            ' The text is cleared first, so a value of zero or less leaves the button blank.
            ButtonImportatore.Text = ""
            cIdImportatore = Value

            If Value > 0 Then
                Dim mBpc = New clsIMPORTATORI
                mBpc.Locate(Value)

                ButtonImportatore.Text = mBpc.DESCRIZIONE

            End If

        End Set
    End Property
    Public Property ID_BPE_VER_STANDARD() As Long
        Get
            Return cIdBpcStandard
        End Get

        Set(ByVal Value As Long)

            cIdBpcStandard = Value

            ' This reuses the cPC object that ID_BPE_VER also uses, so afterwards cPC holds the
            ' standard record.
            cPC.Locate(Value)

            ButtonPDCStandard.Text = cPC.DESCRIZIONE


        End Set
    End Property

    Public Property AZIENDA() As String
        Get
            Return txtAzienda.Text
        End Get

        Set(ByVal Value As String)
            txtAzienda.Text = Value
        End Set
    End Property
    Public Property CARTELLA_PREDEFINITA() As String
        Get
            Return cPercorso
        End Get

        Set(ByVal Value As String)
            cPercorso = Value
            btnCartella.Text = cPercorso

        End Set
    End Property
    Public Property ID_TEMPLATE() As Long
        Get

            ' Option 0 always reports no template, even if one was picked earlier. Switching back
            ' to it discards the choice without clearing cIdTemplate.
            If optModello.SelectedIndex = 0 Then
                Return 0

            Else

                Return cIdTemplate
            End If
        End Get

        Set(ByVal Value As Long)

            cIdTemplate = Value

            ' Zero or a negative value stores the id but keeps the previous description on the
            ' button.
            If Value > 0 Then

                cTemplate.Locate(Value)
                btnTemplate.Text = cTemplate.DESCRIZIONE

            End If

        End Set
    End Property
    Public Property ID_BPE_VER() As Long
        Get
            Return cIdBpC
        End Get

        Set(ByVal Value As Long)

            cIdBpC = Value

            cPC.Locate(Value)

            ButtonEdit1.Text = cPC.DESCRIZIONE


        End Set
    End Property

    Private Sub optModello_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optModello.SelectedIndexChanged

        ' The template panel is shown for any option other than the first.
        If CType(sender, DevExpress.XtraEditors.RadioGroup).SelectedIndex = 0 Then
            panSelezionaModello.Visible = False

        Else
            panSelezionaModello.Visible = True

        End If

    End Sub

    Private Sub btnCartella_EditValueChanged(sender As Object, e As EventArgs) Handles btnCartella.EditValueChanged

    End Sub

    Private Sub btnCartella_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnCartella.ButtonClick
        FolderBrowserDialog1.Description = "Cartella dei documenti dell'azienda"
        FolderBrowserDialog1.ShowNewFolderButton = False
        ' Any result other than Cancel stores the path. New folders cannot be created here, so
        ' only existing folders can be picked.
        If FolderBrowserDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            CARTELLA_PREDEFINITA = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' The N prefix makes the name a Unicode literal. The duplicate check matches both the name
        ' and the current IDCODE.
        Dim mSql As String = "SELECT ID FROM dbo.AZIENDE WHERE (AZIENDA = N'"
        mSql = mSql & Replace(txtAzienda.Text, "'", "''")
        mSql = mSql & "') AND IDCODE='" & Replace(xAppIDCODE, "'", "''") & "'"

        If Len(Trim(txtAzienda.Text)) = 0 Then
            MsgBox("Inserire il nome dell'azienda", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        ' Choosing option 1 requires that a template has actually been picked.
        If optModello.SelectedIndex = 1 And cIdTemplate = 0 Then
            MsgBox("Selezionare un template per l'azienda", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If


        If cIdBpC = 0 And optPersonalizzato.Checked = True Then
            MsgBox("Selezionare un piano dei conti personalizzato per l'azienda", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If


        ' An existing company with the same name and IDCODE blocks creation.
        If VerificaEsistenzaSQL(mSql) Then
            MsgBox("Esiste già un'azienda con la stessa identificazione. Si prega di modificarne il nome", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        ' With the base plan chosen, the custom id is overwritten so that ID_BPE_VER always
        ' returns the plan to use. For example, with standard 1 and a custom 7 picked earlier,
        ' ID_BPE_VER returns 1.
        If optPianoBase.Checked Then
            cIdBpC = cIdBpcStandard
        End If

        ' "C" marks a confirmed dialog and "A" a cancelled one.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()

    End Sub

    Private Sub frmNuovaAzienda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        ' Clears both the stored path and the button text through the property.
        CARTELLA_PREDEFINITA = ""
    End Sub

    Private Sub btnTemplate_EditValueChanged(sender As Object, e As EventArgs) Handles btnTemplate.EditValueChanged

    End Sub

    Private Sub btnTemplate_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnTemplate.ButtonClick

        cTemplate.Seleziona(False, False, 0)

        If cTemplate.SELEZIONATO Then
            ID_TEMPLATE = cTemplate.ID

        End If
    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick

        ' The picker runs only when xAppPianoConti is set, matching the constructor's enabling
        ' rule.
        If xAppPianoConti Then
            cPC.Seleziona(False)

            If cPC.SELEZIONATO Then
                ID_BPE_VER = cPC.ID
                ' Picking a custom plan also checks the custom option, so the confirm check
                ' passes.
                optPersonalizzato.Checked = True


            End If
        End If

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles optPersonalizzato.CheckedChanged

    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub ButtonPDCStandard_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonPDCStandard.EditValueChanged

    End Sub

    Private Sub ButtonPDCStandard_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonPDCStandard.ButtonClick
        cPC.Seleziona(True)

        If cPC.SELEZIONATO Then
            ID_BPE_VER_STANDARD = cPC.ID


        End If
    End Sub

    Private Sub ButtonEdit1_EnabledChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EnabledChanged

    End Sub

    Private Sub ButtonImportatore_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonImportatore.EditValueChanged

    End Sub

    Private Sub ButtonImportatore_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonImportatore.ButtonClick
        Dim mForm As New frmSelezionaImportatore
        mForm.ShowDialog()
        ' The importer id is read only when the selection form's Tag passes this check.
        If mForm.Tag Is "C" Then

            ID_IMPORTATORE = mForm.Id()
        End If
        ' The modal form is closed explicitly once its result has been read.
        mForm.Close()
    End Sub
End Class
