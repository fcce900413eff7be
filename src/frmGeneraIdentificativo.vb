''' <summary>
''' Shows an identifier computed at construction from the application ID code. A double-click copies
''' it to the clipboard, and the button closes by setting Tag to "C" and hiding.
''' </summary>
Public Class frmGeneraIdentificativo

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub frmGeneraIdentificativo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The field is set here, after InitializeComponent has created the control it writes to.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        txtGuid.Text = Moduli.StoreIdCodeinGuid(Variabili.xAppIDCODE)

    End Sub

    Private Sub txtGuid_EditValueChanged(sender As Object, e As EventArgs) Handles txtGuid.EditValueChanged

    End Sub

    Private Sub txtGuid_DoubleClick(sender As Object, e As EventArgs) Handles txtGuid.DoubleClick
        System.Windows.Forms.Clipboard.SetText(txtGuid.Text)

        MsgBox("Codice copiato negli appunti", MsgBoxStyle.OkOnly, Variabili.cApplicationName)

    End Sub
End Class
