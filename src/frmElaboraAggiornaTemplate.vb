' Copies the rows of one template into another and shows progress while it does so. Copia loads
' the source rows into a RIGHE table, passes it in through DS, sets the target ID and shows this
' form modally. Setting ID_NUOVO enables Timer1, so ElaboraDati runs on the first tick after the
' dialog appears. When it finishes, it hides the form, which returns control to Copia.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmElaboraAggiornaTemplate
    Dim cIdNuovo As Long = 0
    Dim cDS As DataSet
    Public WriteOnly Property ID_NUOVO As Long
        Set(value As Long)
            cIdNuovo = value
            ' Starting the timer here delays the copy until the form's message loop runs, so DS
            ' must already hold the RIGHE table by then.
            Timer1.Enabled = True
        End Set
    End Property
    Public WriteOnly Property DS As DataSet
        Set(value As DataSet)
            cDS = value
        End Set
    End Property
    ''' <summary>
    ''' Copies the rows of template vIdOrigine into template vIdNuovo, showing the progress.
    ''' </summary>
    Friend Shared Sub Copia(ByVal vIdOrigine As Long, ByVal vIdNuovo As Long)
        Dim dsRighe As New DataSet
        Using da As New SqlDataAdapter("SELECT * FROM dbo.TEMPLATE_RIGHE WHERE ID_TEMPLATE=@id ORDER BY ID", FileConfig)
            da.SelectCommand.Parameters.AddWithValue("@id", vIdOrigine)
            da.Fill(dsRighe, "RIGHE")
        End Using
        Dim fElabora As New frmElaboraAggiornaTemplate
        fElabora.DS = dsRighe
        fElabora.ID_NUOVO = vIdNuovo
        fElabora.ShowDialog()
        fElabora.Close()
    End Sub
    Private Sub pbAbbinamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ElaboraDati()
    End Sub
    Public Sub ElaboraDati()
        Dim dT As New DataTable
        Dim r As DataRow
        Dim tR As New clsTEMPLATE_RIGHE

        dT = cDS.Tables("RIGHE")

        pb1.EditValue = 0
        ' With 4 rows, Maximum is 4 and each PerformStep adds 1, so PercentView shows 25%, 50%,
        ' 75% and 100%; with no rows the loop is skipped and the form hides at once.
        pb1.Properties.Maximum = dT.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        For Each r In dT.Rows
            tR.ID_TEMPLATE = cIdNuovo
            tR.CONTO = r("CONTO")
            tR.DESCRIZIONE = r("DESCRIZIONE")
            tR.ID_PC_BPEXCEL = r("ID_PC_BPEXCEL")
            tR.INVERTI_SEGNO = r("INVERTI_SEGNO")
            tR.Inserisci(0)
            txtConto.Text = r("CONTO")
            txtDescrizione.Text = r("DESCRIZIONE")
            txtCategoria.Text = r("ID_PC_BPEXCEL").ToString
            pb1.PerformStep()
            ' DoEvents lets the text boxes and the progress bar repaint between inserts.
            Application.DoEvents()
        Next

        Me.Tag = "C"
        Me.Hide()
    End Sub

End Class
