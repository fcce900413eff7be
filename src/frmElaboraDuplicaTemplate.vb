' Duplicates the rows of an existing template under a new template ID while a wait form is shown.
' Callers set ID_NUOVO and then ID_ESISTENTE, whose setter enables Timer1. On the first tick,
' Elaborazione shows the wait form and ElaboraDati copies the rows; the form then sets Tag to "C"
' and hides itself.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class frmElaboraDuplicaTemplate
    Dim cIdNuovo As Long = 0
    Dim cIdEsistente As Long = 0
    Public WriteOnly Property ID_NUOVO As Long
        Set(value As Long)
            cIdNuovo = value
        End Set
    End Property
    Public WriteOnly Property ID_ESISTENTE As Long
        Set(value As Long)
            cIdEsistente = value
            Timer1.Enabled = True
        End Set
    End Property
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Elaborazione()
    End Sub
    Public Sub Elaborazione()
        SplashScreenManager1.ShowWaitForm()
        SplashScreenManager1.SetWaitFormCaption("Template")
        SplashScreenManager1.SetWaitFormDescription("Sto importando il template")
        ElaboraDati()
        SplashScreenManager1.CloseWaitForm()
        Me.Tag = "C"
        Me.Hide()

    End Sub
    Public Sub ElaboraDati()
        Dim dT As New DataTable
        Dim r As DataRow
        Dim tR As New clsTEMPLATE_RIGHE
        ' Rows are read in ID order, so the copies are inserted in the same sequence as the source
        ' rows.
        RiempiDataTable(dT, "SELECT * From dbo.TEMPLATE_RIGHE WHERE ID_TEMPLATE=" & cIdEsistente.ToString & " ORDER BY ID")

        ' Each row's fields are copied into the one reused clsTEMPLATE_RIGHE object, with
        ' ID_TEMPLATE replaced by the new ID, before Inserisci(0) is called.
        For Each r In dT.Rows
            tR.ID_TEMPLATE = cIdNuovo
            tR.CONTO = r("CONTO")
            tR.DESCRIZIONE = r("DESCRIZIONE")
            tR.ID_PC_BPEXCEL = r("ID_PC_BPEXCEL")
            tR.INVERTI_SEGNO = r("INVERTI_SEGNO")
            tR.Inserisci(0)
        Next
    End Sub

    Private Sub frmElaboraDuplicaTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
