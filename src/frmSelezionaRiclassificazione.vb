''' <summary>
''' Form for choosing a single account record and showing its description and category on two button
''' editors. A timer armed in the constructor fires once after creation to open the selection
''' straight away, and clearing the chosen ID re-arms it so the user is asked again. The CE and SP
''' flags are only stored and passed to the selection call. Two buttons hide the form rather than
''' close it, leaving a one-letter code in Tag for the caller to read.
''' </summary>
Public Class frmSelezionaRiclassificazione
    Private cIdContoBPE As Long
    Private cCE As Boolean = False
    Private cSP As Boolean = False
    Private cConto As New clsBPE_PC
    Public Property ID_BPE_PC As Long
        Get
            Return cIdContoBPE
        End Get
        Set(value As Long)
            cIdContoBPE = value
            ' Only positive IDs are looked up; zero or a negative value blanks both texts and
            ' re-arms Timer1, so the picker reopens on its next tick.
            If value > 0 Then
                Dim mCat As New clsBPE_CAT()
                cConto.Locate(value)
                btnConto.Text = cConto.DESCRIZIONE
                mCat.Locate(cConto.ID_CAT)
                btnCategoria.Text = mCat.CATEGORIA
            Else
                btnConto.Text = ""
                btnCategoria.Text = ""
                Timer1.Enabled = True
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

    Private Sub frmSelezionaRiclassificazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub btnConto_EditValueChanged(sender As Object, e As EventArgs) Handles btnConto.EditValueChanged
    End Sub
    Private Sub btnConto_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnConto.ButtonClick
        SelezionaBPE()
    End Sub
    Public Sub SelezionaBPE()
        ' The ID is changed only when SELEZIONATO is true, so cancelling keeps the previous
        ' choice.
        cConto.Seleziona(xIdPdC, cCE, cSP)
        If cConto.SELEZIONATO = True Then
            ' Assigning the property rather than cIdContoBPE is what refreshes the account and
            ' category texts.
            ID_BPE_PC = cConto.ID
        End If
    End Sub
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Timer1.Enabled = True
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Tag is set before Hide so the caller can tell which button dismissed the form.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        ' Going through the property clears both texts and restarts the timer.
        ID_BPE_PC = 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first makes each arming trigger exactly one selection instead of one per
        ' interval.
        Timer1.Enabled = False

        SelezionaBPE()
    End Sub
End Class
