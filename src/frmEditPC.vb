' A dialog for editing one record. The caller sets its properties, shows the form, and then reads
' Tag, which is "C" after a confirmed save and "A" after the other button. The caller then reads
' the same properties back. Panel1's selected index picks the kind of entry, and Panel2 or Panel3
' then holds the DARE/AVERE or ATTIVO/PASSIVO side. AggiornaPannelli keeps those two panels'
' visibility in step with Panel1. Choosing a category through cCategoria sets ID_CAT and moves
' Panel1 to match that category.
Imports DevExpress.XtraEditors.Controls


Public Class frmEditPC

    ''' <summary>
    ''' Set only through ID_PDC. It stays 0 unless the caller assigns it, and it is passed unchanged
    ''' to the category picker and to the next-order lookups.
    ''' </summary>
    Private cIdPdC As Long = 0
    ''' <summary>
    ''' Stays 0 until a category is located or picked, and the confirm button refuses to close while
    ''' it is 0.
    ''' </summary>
    Private cIdCategoria As Long = 0
    Private cCategoria As New clsBPE_CAT
    Private cPdCVer As New clsBPE_VER

    WriteOnly Property ID_PDC As Long
        Set(value As Long)
            cIdPdC = value
        End Set
    End Property

    Property CE As Boolean
        Get
            If Panel1.SelectedIndex = 0 Then Return True Else Return False
        End Get
        Set(value As Boolean)
            ' Assigning False does nothing, so the selection can only be moved by assigning True
            ' to one of CE, SP or ALTRO.
            If value = True Then
                Panel1.SelectedIndex = 0
                AggiornaPannelli()
            End If
        End Set
    End Property

    Property SP As Boolean
        Get
            If Panel1.SelectedIndex = 1 Then Return True Else Return False
        End Get
        Set(value As Boolean)
            If value = True Then
                Panel1.SelectedIndex = 1
                AggiornaPannelli()
            End If
        End Set
    End Property

    Property ALTRO As Boolean
        Get
            If Panel1.SelectedIndex = 2 Then Return True Else Return False
        End Get
        Set(value As Boolean)
            ' For index 2, AggiornaPannelli changes neither sub-panel, so Panel2 and Panel3 keep
            ' whatever visibility they already had.
            If value = True Then
                Panel1.SelectedIndex = 2
            End If
        End Set
    End Property

    Property PREVISIONALE As Boolean
        Get
            Return chkPREVISIONALE.Checked
        End Get
        Set(value As Boolean)
            chkPREVISIONALE.Checked = value
        End Set
    End Property

    Property TIPO As String
        Get
            ' Any index other than 0, including 2 for ALTRO, reads Panel3, so an ALTRO entry
            ' reports ATTIVO or PASSIVO.
            If Panel1.SelectedIndex = 0 Then
                If Panel2.SelectedIndex = 0 Then
                    Return "DARE"
                Else
                    Return "AVERE"
                End If
            Else
                If Panel3.SelectedIndex = 0 Then
                    Return "ATTIVO"
                Else
                    Return "PASSIVO"
                End If
            End If
        End Get
        Set(value As String)
            ' Only the matching sub-panel is moved and Panel1 is left alone, so the caller sets CE
            ' or SP separately. Any value other than these four is ignored.
            Select Case value
                Case "DARE" : Panel2.SelectedIndex = 0
                Case "AVERE" : Panel2.SelectedIndex = 1
                Case "ATTIVO" : Panel3.SelectedIndex = 0
                Case "PASSIVO" : Panel3.SelectedIndex = 1
            End Select
        End Set
    End Property

    Property ORDINE As Integer
        Get
            Return intOrdine.Value
        End Get
        Set(value As Integer)
            intOrdine.Value = value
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

    Property BUDGET As Boolean
        Get
            Return chkBudget.Checked
        End Get
        Set(value As Boolean)
            chkBudget.Checked = value
        End Set
    End Property

    Property FLG01 As Boolean
        Get
            Return chkFLG01.Checked
        End Get
        Set(value As Boolean)
            chkFLG01.Checked = value
        End Set
    End Property

    Property ID_CAT As Long
        Get
            Return cIdCategoria
        End Get
        Set(value As Long)
            ' If Locate does not leave a selected category, both the id and the button text keep
            ' their previous values.
            cCategoria.Locate(value)
            If cCategoria.SELEZIONATO Then
                cIdCategoria = value
                btnCategoria.Text = cCategoria.CATEGORIA
            End If
        End Set
    End Property

    Property RIC4DIR As String
        Get
            Return txtRIC4DIR.Text
        End Get
        Set(value As String)
            txtRIC4DIR.Text = value
        End Set
    End Property

    Private Sub frmEditPC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'sopra (nella prima JD, credo dovuto al solo visibile) , dopo il InitializeComponent(), gli elementi risultano scombinati, li ordino, allineo le `X` e imposto invisibile il pannello 3 che verrà visualizzato solo utilizzando il radiobutton
        Panel3.Left = Panel2.Left
        Panel3.Top = Panel3.Top
        ' Panel3 starts hidden, and AggiornaPannelli then shows whichever sub-panel matches
        ' Panel1's initial index.
        Panel3.Visible = False
        AggiornaPannelli()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If cIdCategoria = 0 Then
            MsgBox("Selezionare la categoria di appartenenza", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Variabili.cApplicationName)
            Exit Sub
        End If
        ' Hide rather than Close keeps the instance and its controls alive, so the caller can
        ' still read the properties after ShowDialog returns.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub btnCategoria_EditValueChanged(sender As Object, e As EventArgs) Handles btnCategoria.EditValueChanged

    End Sub

    Private Sub btnCategoria_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnCategoria.ButtonClick
        If Panel1.SelectedIndex = 0 Then
            ' The flags passed to Seleziona follow Panel1. Index 2 takes the Else branch, the same
            ' as index 1.
            cCategoria.Seleziona(cIdPdC, True, False, True)
        Else
            cCategoria.Seleziona(cIdPdC, False, True, True)
        End If
        ' After a pick, Panel1 is forced to 0 or 1 from the category's CE flag. This raises
        ' SelectedIndexChanged and so refreshes the sub-panels.
        If cCategoria.SELEZIONATO Then
            ID_CAT = cCategoria.ID
            If cCategoria.CE Then
                Panel1.SelectedIndex = 0
            Else
                Panel1.SelectedIndex = 1
            End If
        End If
    End Sub

    Private Sub Panel1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Panel1.SelectedIndexChanged
        AggiornaPannelli()
    End Sub

    Sub AggiornaPannelli()
        If Panel1.SelectedIndex = 0 Then
            Panel2.Visible = True
            Panel3.Visible = False
        End If
        If Panel1.SelectedIndex = 1 Then
            Panel2.Visible = False
            Panel3.Visible = True
        End If
    End Sub

    Private Sub SimpleButton38_Click(sender As Object, e As EventArgs) Handles SimpleButton38.Click
        ' Fills the order field with the next value that cPdCVer gives for this record id. For
        ' index 2 neither branch runs and the field is left unchanged.
        If Panel1.SelectedIndex = 0 Then
            intOrdine.Value = cPdCVer.NEXT_CE(cIdPdC)
        ElseIf Panel1.SelectedIndex = 1 Then
            intOrdine.Value = cPdCVer.NEXT_SP(cIdPdC)
        End If
    End Sub
End Class
