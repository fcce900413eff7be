' Copies every row of the supplied DataSet's "RIGHE" table into template rows tagged with the new
' template ID, showing each row and a progress bar. Setting ID_NUOVO enables the timer, whose tick
' runs the import once, so DS must be set first. When finished, the form sets Tag to "C" and hides
' itself.
Imports DevExpress.Utils.Win
Public Class frmElaboraImportazioneTemplate
    Private cIdNuovo As Long = 0

    Public WriteOnly Property ID_NUOVO() As Long
        Set(value As Long)
            cIdNuovo = value
            Me.Timer1.Enabled = True
        End Set
    End Property
    Private cDS As DataSet

    Public WriteOnly Property DS As DataSet
        Set(value As DataSet)
            cDS = value
        End Set
    End Property
    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled before importing so the tick runs ElaboraDati only once.
        Me.Timer1.Enabled = False
        ElaboraDati()
    End Sub

    Public Sub ElaboraDati()
        Dim n As DataRow
        Dim oDbt_New As clsTEMPLATE_RIGHE
        Dim dt As New DataTable
        ' A single object is reused for all rows, with each field overwritten before Inserisci.
        oDbt_New = New clsTEMPLATE_RIGHE
        dt = cDS.Tables("RIGHE")
        pb1.EditValue = 0
        ' Maximum equals the row count, so with 4 rows each PerformStep adds 25%.
        pb1.Properties.Maximum = dt.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True
        For Each n In dt.Rows
            oDbt_New.ID_TEMPLATE = cIdNuovo
            oDbt_New.CONTO = CStr(n("CONTO"))
            oDbt_New.DESCRIZIONE = CStr(n("DESCRIZIONE"))
            oDbt_New.ID_PC_BPEXCEL = CLng(n("ID_PC_BPEXCEL"))
            oDbt_New.INVERTI_SEGNO = CBool(n("INVERTI_SEGNO"))
            oDbt_New.Inserisci(0)
            txtConto.Text = CStr(n("CONTO"))
            txtDescrizione.Text = CStr(n("DESCRIZIONE"))
            txtCategoria.Text = n("ID_PC_BPEXCEL").ToString()
            pb1.PerformStep()
            ' Lets the form repaint the text boxes and progress bar while the loop runs.
            Application.DoEvents()
        Next
        Me.Tag = "C"
        Me.Hide()
    End Sub

End Class
