''' <summary>
''' Shows the application version, license tier, machine and registration details, and which
''' optional modules are enabled. The fields are filled once, by a one-shot timer started on load.
''' The user can delete the current license, which ends the whole process. Otherwise the form closes
''' by hiding itself after setting Tag to "A".
''' </summary>
Public Class frmInfoLicenzaNuova

    Private Sub frmInfoLicenzaNuova_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Filling the fields from this 300 ms timer rather than in Load lets the form appear
        ' before the slower queries run.
        Timer1.Interval = 300
        Timer1.Enabled = True

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the fill runs only once.
        Timer1.Enabled = False

        Dim xVersione As String = My.Application.Info.Version.ToString

        lblVersione.Text = xApplicationName & " - versione " & xVersione

        ' The tier checks run in sequence, so the last true flag wins: with Base and Pro both true
        ' the label reads "Licenza Professional". The Developer check further down overrides all
        ' of them.
        If xAppLicenzaBase = True Then
            lblLicenza.Text = "Licenza Base"
        End If
        If xAppLicenzaPro = True Then
            lblLicenza.Text = "Licenza Professional"
        End If
        If xAppLicenzaProPlus = True Then
            lblLicenza.Text = "Licenza Professional +"
        End If

        ' DoEvents lets the wait cursor paint before the xgl calls occupy the UI thread.
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        txtHWID.Text = xgl.HWID()
        txtOwner.Text = xgl.UtenteRegistrato()
        txtSerialNumber.Text = xgl.SerialNumber()

        ' For a license without expiry, the date and days boxes are hidden instead of filled.
        If xgl.LicenzaTemporale() = False Then
            txtDataScadenza.Visible = False
            txtGiorni.Visible = False
        Else
            txtDataScadenza.Text = Format(xgl.DataScadenza(), "dd/MM/yyyy")
            txtGiorni.Text = xgl.day2end().ToString
        End If

        If xAppLicenzaDeveloper Then
            lblLicenza.ForeColor = Color.DarkRed
            lblLicenza.Text = "Developer"
        End If

        If opzPianoOro Then
            chkPianoOro.Checked = True
        End If

        If opzChekupAziendale Then
            chkCheckUp.Checked = True
        End If

        ' Semplificata ticks the budget box as well, whether or not opzBudgetTesoreria is set.
        If opzSemplificata Then
            chkSemplificata.Checked = True
            chkBudget.Checked = True
        End If


        If opzBudgetTesoreria Then
            chkBudget.Checked = True
        End If


        If opzBudgetTesoreria Then
            chkBudget.Checked = True
        End If

        If opzPianoIndustriale Then
            chkPianoIndustriale.Checked = True
        End If

        If opzValutazioneAzienda Then
            chkValutazione.Checked = True
        End If

        If opzConsolidato Then
            chkConsolidato.Checked = True
        End If

        If opzBilancioAbbreviato Then
            chkBilancioAbbreviato.Checked = True
        End If

        If xAppPianoConti Then
            chkPianoDeiConti.Checked = True
        End If

        If opzMonitoraggioAziendale Then
            chkMonitoraggio.Checked = True
        End If

        ' There is no else branch, so the panel keeps its designer color unless the flag is true.
        If xgl.TERMINAL_SERVER() Then
            panelTS.BackColor = Color.Red
        End If

        If xAppSviluppatore Then
            PanelSviluppatore.BackColor = Color.Red
        End If

        Me.Cursor = Cursors.Arrow
        Application.DoEvents()

    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click

        ' Only Yes proceeds; No leaves the license untouched.
        If MsgBox("Eliminare la licenza attualmente presente ?" & vbNewLine &
                  "Non sarà possibile utilizzare il programma senza inserire una nuova licenza" & vbNewLine &
                  "Procedere all'eliminazione ?", MsgBoxStyle.YesNo, cApplicationName) = MsgBoxResult.No Then
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            xgl.RimuoviLicenza()
            Me.Cursor = Cursors.Arrow
            Application.DoEvents()
            ' After the user acknowledges, End stops the process at once, without the normal
            ' form-closing events.
            MsgBox("Licenza cancellata." & vbNewLine &
                   "Il programma verrà chiuso", MsgBoxStyle.OkOnly, cApplicationName)
            End
        End If

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

        ' Tag is set before Hide so that the code that opened the form can read it afterwards;
        ' Hide keeps the form instance alive.
        Me.Tag = "A"
        Me.Hide()

    End Sub


End Class
