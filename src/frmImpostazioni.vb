' Lets the user choose whether update checks are ignored at startup, kept as a "1" or "0" string
' in the current user's registry. The constructor loads it into the checkbox after
' InitializeComponent creates the controls; the save button writes it back, sets Tag to "C" and
' hides the form.
Imports DevExpress.Export.Xl
Public Class frmImpostazioni
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        SalvaImpostazioni()
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub frmImpostazioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        LeggiImpostazioni()
    End Sub

    Public Sub LeggiImpostazioni()
        If IsNothing(My.Computer.Registry.CurrentUser.GetValue(parRegPreferencesDenyUpdateStartup)) Then
            Me.chkIgnoraAggiornamenti.Checked = False
        Else
            Dim xret As Short
            ' GetValue returns the stored text, defaulting to "0"; CShort converts it and only 1
            ' checks the box.
            xret = CShort(My.Computer.Registry.CurrentUser.GetValue(parRegPreferencesDenyUpdateStartup, "0"))
            If xret = 1 Then
                Me.chkIgnoraAggiornamenti.Checked = True
            Else
                Me.chkIgnoraAggiornamenti.Checked = False
            End If
        End If
    End Sub
    Public Sub SalvaImpostazioni()
        My.Computer.Registry.CurrentUser.SetValue(parRegPreferencesDenyUpdateStartup, IIf(Me.chkIgnoraAggiornamenti.Checked = True, "1", "0"))
    End Sub
End Class
