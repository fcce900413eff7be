' Edit form for a bank financing entry whose properties read and write the active flag,
' description and date range directly on the controls. The caller fills the properties, shows the
' form, then reads Tag: "C" after a confirmed save, "A" after cancel. Both buttons hide rather
' than close the form, so values stay readable afterwards.
Imports DevExpress.XtraEditors.Controls
Public Class frmEditPrevFinanziamentoBancario
    Private Sub fmeEditPrevFinanziamentoBancario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub New()
        InitializeComponent()
        ' Both dates start at today, giving a one-day range until changed.
        dtDataFinale.DateTime = Now.Date
        dtDataIniziale.DateTime = Now.Date
    End Sub
    Public Property ATTIVO() As Boolean
        Get
            Return chkAttivo.Checked
        End Get
        Set(value As Boolean)
            chkAttivo.Checked = value
        End Set
    End Property
    Public Property DESCRIZIONE() As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property
    Public Property DATA_INIZIALE() As Date
        Get
            Return dtDataIniziale.DateTime
        End Get
        Set(value As Date)
            dtDataIniziale.DateTime = value
        End Set
    End Property
    Public Property DATA_FINALE() As Date
        Get
            Return dtDataFinale.DateTime
        End Get
        Set(value As Date)
            dtDataFinale.DateTime = value
        End Set
    End Property
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Trimming first makes a description of only spaces count as empty; the form then stays
        ' open with Tag unchanged.
        If Len(Trim(txtDescrizione.Text)) = 0 Then
            MsgBox("Inserire la descrizione del finanziamento bancario", MsgBoxStyle.Critical, Variabili.cApplicationName)
            Exit Sub
        End If

        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' "A" lets the caller tell cancel apart from the confirmed "C".
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
