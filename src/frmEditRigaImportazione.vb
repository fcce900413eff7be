''' <summary>
''' Dialog for editing one imported row: it shows the account code, the description and the amounts,
''' and links the row to an account entry held in a clsBPE_PC. Setting ID_BPE_PC loads that
''' account's description and category into the two buttons. Setting it to zero clears them and,
''' unless AISearch is on, arms Timer1 to open the account picker. SimpleButton1 picks an account by
''' matching the description and sets AI_POWERED, while manual picking or unlinking clears that
''' flag. The close buttons only hide the form and leave "C" or "A" in Tag, so the caller can still
''' read the properties afterwards.
''' </summary>
Public Class frmEditRigaImportazione
    Private cIdContoBPE As Long
    Private cCE As Boolean = False
    Private cSP As Boolean = False
    Private cConto As New clsBPE_PC
    ''' <summary>
    ''' Identifies the template whose row is deleted when the link is removed.
    ''' </summary>
    Private cIdTemplate As Long = 0
    Private cIdPdC As Long = 0
    Private cAISearch As Boolean = False
    ''' <summary>
    ''' Becomes true only after SimpleButton1 finds a match, and is reset by SelezionaBPE and
    ''' SimpleButton11.
    ''' </summary>
    Private cAIPowered As Boolean = False
    Private cAISearchFull As Boolean = False
    Public WriteOnly Property AISearchFull As Boolean
        Set(value As Boolean)
            cAISearchFull = value
        End Set
    End Property
    Property AI_POWERED As Boolean
        Get
            Return cAIPowered
        End Get
        Set(value As Boolean)
            cAIPowered = value '//-->serve per dire che e' stato suggerito in automatico il conto e bisogna salvarlo nel template
        End Set
    End Property
    WriteOnly Property AISearch As Boolean
        Set(value As Boolean)
            cAISearch = value
            ' The suggestion button is usable only while AISearch is true, and the same flag stops
            ' the picker from opening by itself.
            SimpleButton1.Enabled = value
        End Set
    End Property
    WriteOnly Property ID_PDC As Long
        Set(value As Long)
            cIdPdC = value
        End Set
    End Property

    WriteOnly Property ID_TEMPLATE As Long
        Set(value As Long)
            cIdTemplate = value
        End Set
    End Property

    Property CONTO As String
        Get
            Return txtConto.Text
        End Get
        Set(value As String)
            txtConto.Text = value
        End Set
    End Property

    Property DESCRIZIONE As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property

    Property VALORE As Decimal
        Get
            Return valValore.Value
        End Get
        Set(value As Decimal)
            valValore.Value = value
        End Set
    End Property
    Property DARE As Decimal
        Get
            Return valDare.Value
        End Get
        Set(value As Decimal)
            valDare.Value = value
        End Set
    End Property
    Property AVERE As Decimal
        Get
            Return valAvere.Value
        End Get
        Set(value As Decimal)
            valAvere.Value = value
        End Set
    End Property
    Property IMPORTO As Decimal
        Get
            Return valIMPORTO.Value
        End Get
        Set(value As Decimal)
            valIMPORTO.Value = value
        End Set
    End Property

    Public Property ID_BPE_PC As Long
        Get
            Return cIdContoBPE
        End Get
        Set(value As Long)
            cIdContoBPE = value

            ' Two lookups run here: the account by id, then its category through the account's
            ' ID_CAT.
            If value > 0 Then
                Dim cCat As New clsBPE_CAT
                cConto.Locate(value)
                btnConto.Text = cConto.DESCRIZIONE
                cCat.Locate(cConto.ID_CAT)
                btnCategoria.Text = cCat.CATEGORIA
            Else
                btnConto.Text = ""
                btnCategoria.Text = ""
                If cAISearch = False Then
                    ' The picker opens on the timer tick, from the message loop, rather than
                    ' inside this setter.
                    Timer1.Enabled = True
                End If
            End If
        End Set
    End Property

    Public Property CE As Boolean
        Get
            Return cCE
        End Get
        Set(value As Boolean)
            cCE = value
        End Set
    End Property

    Public Property SP As Boolean
        Get
            Return cSP
        End Get
        Set(value As Boolean)
            cSP = value
        End Set
    End Property
    Private Sub frmEditRigaImportazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub


    Private Sub btnConto_EditValueChanged(sender As Object, e As EventArgs) Handles btnConto.EditValueChanged

    End Sub

    Private Sub btnConto_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnConto.ButtonClick
        SelezionaBPE()

    End Sub
    Public Sub SelezionaBPE()
        ' The account list is filtered by the global Variabili.xIdPdC, not by cIdPdC, and by the
        ' CE/SP flags.
        cConto.Seleziona(Variabili.xIdPdC, cCE, cSP)
        If cConto.SELEZIONATO = True Then
            ' Assigning through the property, not the field, refreshes the account and category
            ' labels.
            ID_BPE_PC = cConto.ID
            cAIPowered = False
        End If
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Tag carries the result, and Hide keeps the instance alive for the caller.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        ' No is the default button, so pressing Enter keeps the link.
        Dim nRis As MsgBoxResult = MsgBox("Eliminare l'abbinamento selezionato ? Verra eliminata anche l'informazione sul template", vbYesNo Or vbDefaultButton2, Variabili.cApplicationName)
        If nRis = vbNo Then Exit Sub
        If ID_BPE_PC > 0 Then
            Dim c As New clsTEMPLATE_RIGHE
            ' The template row is matched by the account code text within cIdTemplate, and it is
            ' deleted only if found.
            c.LocateConto(txtConto.Text, cIdTemplate, False, False)
            If c.SELEZIONATO = True Then
                Dim nID = c.ID
                c.Elimina(nID)
            End If
        End If
        cAIPowered = False
        ' Going through the setter clears both labels, and with AISearch off it reopens the
        ' picker.
        ID_BPE_PC = 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so that each arming gives exactly one picker.
        Timer1.Enabled = False
        SelezionaBPE()
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles valIMPORTO.EditValueChanged
    End Sub

    Private Sub valDare_EditValueChanged(sender As Object, e As EventArgs) Handles valDare.EditValueChanged
        Ricalcola()
    End Sub
    Public Sub Ricalcola()
        ' For example, value 100, debit 20 and credit 5 give an amount of 115. Only debit or
        ' credit edits trigger this, so changing the value alone does not.
        valIMPORTO.Value = valValore.Value + valDare.Value - valAvere.Value
    End Sub
    Private Sub valAvere_EditValueChanged(sender As Object, e As EventArgs) Handles valAvere.EditValueChanged
        Ricalcola()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        SplashScreenManager1.ShowWaitForm()
        SplashScreenManager1.SetWaitFormCaption("Ricerca descrizione")
        Dim nCon As Long = Moduli.FindMostSimilarText(txtDescrizione.Text, cCE, cSP, cIdPdC, cAISearchFull)
        SplashScreenManager1.CloseWaitForm()
        ' A non-positive result leaves the current link and flag untouched.
        If nCon > 0 Then
            ID_BPE_PC = nCon
            cAIPowered = True
        End If
    End Sub
End Class
