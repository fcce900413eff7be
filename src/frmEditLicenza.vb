' Lets a caller fill in or read back one licence's details: an identification code, user, expiry
' date, expired flag and two authorisation fields. Each public property reads or writes its
' control directly, so the form keeps no separate copy of the values. Both buttons set Tag and
' hide the form rather than closing it, so the caller can read Tag and the properties afterwards.
' The import button fills the code, user and expiry from a .dlc text file.
Imports System.IO

Public Class frmEditLicenza

    Public Property IDCODE As String
        Get
            Return txtIDCODE.Text
        End Get
        Set(ByVal value As String)
            txtIDCODE.Text = value
        End Set
    End Property

    Public Property SCADENZA As Date
        Get
            Return dtScadenza.DateTime
        End Get
        Set(ByVal value As Date)
            dtScadenza.DateTime = value
        End Set
    End Property

    Public Property SCADUTO As Boolean
        Get
            ' IIf returns an Object, which is converted back to Boolean here; an indeterminate
            ' check state reads as False.
            Return IIf(chkScaduto.CheckState = CheckState.Checked, True, False)
        End Get
        Set(ByVal value As Boolean)
            chkScaduto.CheckState = IIf(value = True, CheckState.Checked, CheckState.Unchecked)
        End Set
    End Property

    Public Property UTENZA As String
        Get
            Return txtUtenza.Text
        End Get
        Set(ByVal value As String)
            txtUtenza.Text = value
        End Set
    End Property

    Public Property AUTH_IDCODE As String
        Get
            Return txtAUTH_IDCODE.Text
        End Get
        Set(ByVal value As String)
            txtAUTH_IDCODE.Text = value
        End Set
    End Property

    Public Property AUTH_UTENZA As String
        Get
            Return Me.txtAuth_Utenza.Text
        End Get
        Set(ByVal value As String)
            Me.txtAuth_Utenza.Text = value
        End Set
    End Property

    Private Sub frmEditLicenza_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' The expiry starts at today's date with the time part at midnight, so a new licence never
        ' opens with an empty date.
        Me.dtScadenza.DateTime = Now.Date
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The caller tells the two buttons apart only by the Tag value, "C" here and "A" below.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub cmdImporta_Click(sender As Object, e As EventArgs) Handles cmdImporta.Click
        Dim CartellaFiles As String = ""
        CartellaFiles = xAppUserDocument
        OpenFileDialog1.InitialDirectory = CartellaFiles
        OpenFileDialog1.Filter = "Dati di Licenza|*.dlc"
        OpenFileDialog1.Title = "Seleziona il file con i dati della licenza"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim sr As New StreamReader(OpenFileDialog1.FileName)
                Dim nomeutenza As String = ""
                Dim scadenza As String = ""
                Dim idcode As String = ""

                ' The file must hold the user, the expiry and the code, one per line and in that
                ' order.
                nomeutenza = sr.ReadLine
                scadenza = sr.ReadLine
                idcode = sr.ReadLine
                sr.Close()

                txtIDCODE.Text = idcode
                txtUtenza.Text = nomeutenza
                ' The text is converted to a Date using the current culture. A missing or
                ' malformed line raises an exception that the Catch reports, after the code and
                ' user boxes are already overwritten.
                dtScadenza.DateTime = scadenza

                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception
                MsgBox("Errore nella lettura del file con i dati di licenza", MsgBoxStyle.Critical, xApplicationName)
            End Try

        End If

    End Sub
End Class
