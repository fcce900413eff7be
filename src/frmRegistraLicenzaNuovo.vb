' Lets the user activate a license on this machine, either by typing the details or by importing a
' license file. On load the form shows the value of xgl.HWID(). The request button writes that
' value and the requester's data to a file on the Desktop. The import button fills the owner,
' serial and license fields from a .lic file and then runs AttivaLicenza, the same path used for
' manual entry. The outcome is left in Me.Tag ("C" on success, "A" from the other button) when the
' form hides.
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.IO

Public Class frmRegistraLicenzaNuovo

    Private Sub frmRegistraLicenzaNuovo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtHWID.Text = xgl.HWID()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        AttivaLicenza()

    End Sub

    Sub AttivaLicenza()
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait cursor appear before the license calls run.
        Application.DoEvents()

        ' The code is registered first and only then tested. So the owner and serial checks below
        ' run against the registered license, and each mismatch calls RimuoviLicenza.
        xgl.RegistraLicenza(txtLicense.Text)
        If xgl.LicenzaValida() Then


            ' The comparison is an exact string match, so a difference in case or spacing from the
            ' licensed owner rejects the license.
            If xgl.UtenteRegistrato <> txtOwner.Text Then
                xgl.RimuoviLicenza()
                Me.Cursor = Cursors.Arrow
                Application.DoEvents()
                MsgBox("Il codice di licenza non è associato all'utente specificato", MsgBoxStyle.Critical, cApplicationName)
                Exit Sub
            End If

            If xgl.SerialNumber <> txtSerialNumber.Text Then
                xgl.RimuoviLicenza()
                Me.Cursor = Cursors.Arrow
                Application.DoEvents()
                MsgBox("Il numero di licenza non risulta corretto", MsgBoxStyle.Critical, cApplicationName)
                Exit Sub
            End If

            Me.Cursor = Cursors.Arrow
            Application.DoEvents()
            MsgBox("Licenza registrata correttamente", MsgBoxStyle.OkOnly, cApplicationName)

            ' The form is hidden rather than closed, so its Tag can still be read after it
            ' disappears.
            Me.Tag = "C"
            Me.Hide()

            Exit Sub

        End If

        Me.Cursor = Cursors.Arrow
        Application.DoEvents()

        MsgBox("Codice di licenza non valido", MsgBoxStyle.Critical, cApplicationName)

        ' Only the code field is cleared. Owner and serial stay so the user can retry.
        txtLicense.Text = ""

    End Sub

    Private Sub SimpleButton39_Click(sender As Object, e As EventArgs) Handles SimpleButton39.Click
        If Len(Trim(txtNominativo.Text)) = 0 Then
            MsgBox("Inserire il nominativo del richiedente", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        If Len(Trim(txtEmail.Text)) = 0 Then
            MsgBox("Inserire l'email registrata durante l'acquisto del prodotto", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        If Len(txtSocieta.Text) = 0 Then
            MsgBox("Il nominativo della società è vuoto. Inserire i dati dell'intestatario della fattura", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' The file name is fixed and any older file is deleted first. It holds one value per line:
        ' HWID, name, email, company, and "Licenza TS" when TERMINAL_SERVER() is true.
        Dim xNomeFileReq As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & "RichiestaLicenzaBPC.req"
        If File.Exists(xNomeFileReq) Then File.Delete(xNomeFileReq)
        Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(xNomeFileReq, False)
        objWriter.WriteLine(txtHWID.Text)
        objWriter.WriteLine(txtNominativo.Text)
        objWriter.WriteLine(txtEmail.Text)
        objWriter.WriteLine(txtSocieta.Text)
        If xgl.TERMINAL_SERVER() Then objWriter.WriteLine("Licenza TS")
        objWriter.Close()
        MsgBox("E' stato creato un file con nome RichiestaLicenzaBPC.req sul Desktop dell'utente. Inviare la richiesta alla casella email : attivazioni@licenze.example . " &
               vbNewLine & "Vi verrà inviato un file di attivazione da caricare attraverso il pulsante Importa licenza.", vbOKOnly, xApplicationName)
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        OpenFileDialog1.Filter = "File di licenza|*.lic"
        OpenFileDialog1.Title = "Seleziona il file di licenza"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                Dim sr As StreamReader = New StreamReader(OpenFileDialog1.FileName)
                Dim xRiga1 As String = ""
                Dim xRiga2 As String = ""
                Dim xRiga3 As String = ""
                ' The three lines are read in order as owner, serial and code. A missing line
                ' comes back as Nothing.
                xRiga1 = sr.ReadLine()
                xRiga2 = sr.ReadLine()
                xRiga3 = sr.ReadLine()
                sr.Close()
                txtOwner.Text = xRiga1
                txtSerialNumber.Text = xRiga2
                txtLicense.Text = xRiga3
                Application.DoEvents()
                AttivaLicenza()
            Catch ex As Exception
                MsgBox("Errore nella lettura del file di licenza", vbCritical, xApplicationName)
            End Try
        End If
    End Sub
End Class
