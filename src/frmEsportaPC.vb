' Copies a chosen chart-of-accounts version into a new version identified by a ten-character code.
' The user picks the source through ButtonEdit1, which rejects ID 1. SimpleButton1 then inserts
' the version copy and copies each category, recording old-to-new ID pairs in aIdCategoria.
' Finally it copies each account, remapping its category through those pairs. AggiungiCategoria
' must have filled the array before RecuperaCategoria is used.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Public Class frmEsportaPC

    Private cPc As New clsBPE_VER
    ''' <summary>
    ''' Stays 0 until a valid selection is made, and the export refuses to run while it is 0.
    ''' </summary>
    Private cIdPC As Long = 0
    ''' <summary>
    ''' Entries use rows 1 to the category count of the current export, with column 1 holding the old ID and column 2 the new ID.
    ''' Row 0 and column 0 stay unused.
    ''' </summary>
    Private aIdCategoria(100, 2) As Long
    Private cCategorie As Short = 0

    ''' <summary>
    ''' Aggiunge una Categoria nell'array
    ''' </summary>
    ''' <param name="vIdCategoria">ID della vecchia Categoria</param>
    ''' <param name="vIdNuovaCategoria">ID della nuova Categoria</param>
    Public Sub AggiungiCategoria(ByVal vIdCategoria As Long, ByVal vIdNuovaCategoria As Long)
        ' Increments before writing so the first pair lands in row 1, matching the 1-based loop in
        ' RecuperaCategoria.
        cCategorie += 1S
        aIdCategoria(cCategorie, 1) = vIdCategoria
        aIdCategoria(cCategorie, 2) = vIdNuovaCategoria
    End Sub

    ''' <summary>
    ''' Recupera il nuovo ID della Categoria importata
    ''' </summary>
    ''' <param name="vIdCategoria">VECCHIO ID della Categoria</param>
    ''' <returns>IL NUOVO ID della categoria importata</returns>
    Public Function RecuperaCategoria(ByVal vIdCategoria As Long) As Long
        ' Returns 0 when the old ID is not among the recorded pairs; with duplicate old IDs the
        ' first match wins.
        Dim cRisultato As Long = 0
        For cIndice As Integer = 1 To cCategorie
            If aIdCategoria(cIndice, 1) = vIdCategoria Then
                cRisultato = aIdCategoria(cIndice, 2)
                Exit For
            End If
        Next cIndice
        Return cRisultato
    End Function

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick

        cPc.Seleziona(True)
        If cPc.SELEZIONATO Then
            ' Version ID 1 is the main chart and cannot be chosen as a source.
            If cPc.ID = 1 Then
                MsgBox("Non è possibile selezionare il piano dei conti principale", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Variabili.cApplicationName)
            Else
                ButtonEdit1.Text = cPc.DESCRIZIONE
                cIdPC = cPc.ID
            End If
        End If

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        ' The length is checked after trimming, so surrounding spaces do not count toward the ten
        ' characters.
        If Len(Trim(txtIDCODE.Text)) <> 10 Then
            MsgBox("Inserire un IDCODE valido")
            Exit Sub
        End If
        If cIdPC = 0 Then
            MsgBox("Selezionare un Piano dei Conti da esportare")
            Exit Sub
        End If

        ' This local shadows the Short counter field, which is why the counter is reset through Me
        ' below.
        Dim cCategorie As New clsBPE_CAT
        Dim cPianoContiNew As New clsBPE_PC
        Dim cPCVersioneNew As New clsBPE_VER
        Dim cIdPiano As Long = 0
        Dim cNewIDCategoria As Long = 0

        Dim dt As New DataTable

        'LA VERSIONE
        cPCVersioneNew.Locate(cIdPC)
        cPCVersioneNew.IDCODE = txtIDCODE.Text
        ' Locate loads the source version, then IDCODE is overridden. The ID returned by Inserisci
        ' becomes the parent ID_BPE_VER of every copied category and account.
        cIdPiano = cPCVersioneNew.Inserisci(0)

        'LE CATEGORIE
        FunzionidiBase.RiempiDataTable(dt, "SELECT ID FROM dbo.BPE_CAT WHERE ID_BPE_VER=" & cIdPC.ToString & " ORDER BY ID, ORDINE")
        ' Sizing rows 0 to Count gives room for exactly Count pairs at rows 1 to Count, and
        ' discards pairs from any earlier export.
        ReDim aIdCategoria(dt.Rows.Count, 2)
        Me.cCategorie = 0S
        For Each dtRow As DataRow In dt.Rows
            cCategorie.Locate(CLng(dtRow("ID")))
            cCategorie.ID_BPE_VER = cIdPiano
            cNewIDCategoria = cCategorie.Inserisci(0)
            Call AggiungiCategoria(CLng(dtRow("ID")), cNewIDCategoria)
        Next dtRow
        ' Empties the rows so the same table can be refilled with the account IDs.
        dt.Clear()

        'IL PIANO DEI CONTI
        FunzionidiBase.RiempiDataTable(dt, "SELECT ID FROM dbo.BPE_PC WHERE ID_BPE_VER=" & cIdPC.ToString & " ORDER BY ID, ORDINE")
        For Each dtRow As DataRow In dt.Rows
            cPianoContiNew.Locate(CLng(dtRow("ID")))
            cPianoContiNew.ID_BPE_VER = cIdPiano
            ' For example, if source category 7 was copied as 42, an account with ID_CAT 7 is
            ' saved with 42. An unmatched category becomes 0.
            cPianoContiNew.ID_CAT = RecuperaCategoria(cPianoContiNew.ID_CAT)
            cPianoContiNew.Inserisci(0)
        Next dtRow

        MsgBox("PIANO DEI CONTI INSERITO", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Variabili.cApplicationName)

    End Sub

    Private Sub frmEsportaPC_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Hide keeps the form instance alive, so the "C" in Tag can still be read after the form
        ' is closed.
        Me.Tag = "C"
        Me.Hide()
    End Sub
End Class
