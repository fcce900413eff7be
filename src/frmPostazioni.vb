' Shows the LICENZE_HWID rows for one IDCODE in a grid, and lets the user add, edit, delete,
' bulk-delete or import them from a file. Setting IDCODE stores the code and reloads the grid
' through AggiornaDati. AggiornaDati builds the query and hands it to BindData, which refills the
' shared cDataSet. Every change handler calls AggiornaDati again afterwards. Id reads the ID of
' the focused row, and PuntaRecord moves the focus back to a given ID after a reload.
Imports System.ComponentModel
Imports System.IO
Public Class frmPostazioni
    Dim cDataSet As New DataSet
    Dim cIdCode As String
    ''' <summary>
    ''' Must be set before any button is used, because every query and insert relies on cIdCode;
    ''' each assignment also reloads the grid.
    ''' </summary>
    Public WriteOnly Property IDCODE As String
        Set(value As String)
            cIdCode = value
            AggiornaDati()
        End Set
    End Property
    Private Sub frmPostazioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    Sub AggiornaDati()
        Dim vStringa As String
        ' Single quotes are doubled so a quote inside the code stays within the SQL literal, for
        ' example O'K becomes O''K.
        vStringa = "SELECT * from LICENZE_HWID WHERE IDCODE='" & Replace(cIdCode, "'", "''") & "' order by HWID"
        ' After binding, the focus moves to the last row in HWID order.
        Call BindData(vStringa)
        '--mette la griglia all'ultima riga
        GridViewPostazioni.MoveLast()
    End Sub
    Private Sub BindData(Optional ByVal vStringaSql As String = "")
        Dim vSQL As String
        '--- pulisce il dataset ma poi continua a funzionare come prima...
        cDataSet.Clear()
        ' An empty argument falls back to the parametri query.
        If Len(vStringaSql) > 0 Then
            vSQL = vStringaSql
        Else
            vSQL = "Select * from parametri order by id"
        End If
        ' The rows are loaded under the table name "documenti", which must match the DataMember
        ' set below.
        Call AggiungiTabella(cDataSet, "documenti", vSQL)
        ' Clearing DataSource first forces the grid to rebind even though the same DataSet
        ' instance is assigned again.
        GridPostazioni.DataSource = Nothing
        GridPostazioni.DataSource = cDataSet
        GridPostazioni.DataMember = "documenti"
        GridPostazioni.Views(0).RefreshData()
    End Sub
    ''' <summary>
    ''' Returns 0 when the table is empty or the cell lookup throws; callers treat 0 as no
    ''' selection.
    ''' </summary>
    Friend Function Id() As Long
        Try
            If cDataSet.Tables(0).Rows.Count > 0 Then
                Id = GridViewPostazioni.GetRowCellValue(GridViewPostazioni.FocusedRowHandle, "ID")
            Else
                Id = 0
            End If
        Catch ex As Exception
            Id = 0
        End Try
    End Function
    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        '--chiede se svuotare la tabella delle pc autorizzati
        If MsgBox("Eliminare tutte le postazioni associate all'IDCODE ?", vbYesNo + vbDefaultButton2, cApplicationName) <> vbNo Then
            ' Removes every workstation of this IDCODE, using the same quote escaping as
            ' AggiornaDati.
            EseguiSql("DELETE FROM LICENZE_HWID WHERE IDCODE='" & Replace(cIdCode.ToString, "'", "''") & "'")
            AggiornaDati()
        End If
    End Sub

    Private Sub SimpleButton39_Click(sender As Object, e As EventArgs) Handles SimpleButton39.Click
        Dim vPercorsoDatiPostazioni As String = ""

        vPercorsoDatiPostazioni = xAppUserDocument
        OpenFileDialog1.InitialDirectory = vPercorsoDatiPostazioni
        OpenFileDialog1.Filter = "Dati di postazione|*.dhw"
        OpenFileDialog1.Title = "Seleziona il file con i dati di postazione attive"
        '--visualizza la finestra
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim sr As StreamReader = Nothing
            Try
                '-- legge il file
                sr = New StreamReader(OpenFileDialog1.FileName)
                Dim cPostazione As New clsLICENZE_HWID
                ' Each line of the file becomes one row; the single object is reused, so
                ' SvuotaCampi clears the previous line's values before each insert.
                Do While Not sr.EndOfStream
                    cPostazione.SvuotaCampi()
                    cPostazione.IDCODE = cIdCode
                    cPostazione.HWID = sr.ReadLine
                    cPostazione.Inserisci(xSys.GetNextTicket(0))
                Loop
                sr.Close()
                Application.DoEvents()
                AggiornaDati()
            Catch
                ' On any error the reader is closed and a message is shown; the grid is not
                ' reloaded.
                If sr IsNot Nothing Then sr.Close()
                MsgBox("Errore nella lettura del file con i dati delle postazioni", MsgBoxStyle.Critical, xApplicationName)
            End Try
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Tag "C" marks the confirmed exit for the caller, and Hide keeps the form alive so it can
        ' still be read.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click

        '--- aggiunge una nuova postazione
        Dim frm As New frmEditPostazione
        frm.ShowDialog()

        ' The row is inserted only when the edit dialog ends with Tag "C"; the dialog is disposed
        ' either way.
        If frm.Tag Is "C" Then
            Dim nIdNew As Long = 0

            Dim cPostazione As New clsLICENZE_HWID
            With cPostazione
                .IDCODE = cIdCode
                .HWID = frm.txtPostazione.Text
                .PCP = frm.PCP
                .ID = xSys.GetNextTicket(0)
                ' The value returned by Inserisci is the ID used to refocus the new row after the
                ' reload.
                nIdNew = .Inserisci(0)
            End With
            AggiornaDati()
            PuntaRecord(nIdNew)
        End If
        frm.Dispose()
    End Sub

    Private Sub PuntaRecord(vid As Long)
        '-- punta il record nella posizione dove è stato creato
        Dim BindDati As CurrencyManager = DirectCast(Me.BindingContext(GridPostazioni.DataSource, GridPostazioni.DataMember), CurrencyManager)
        Dim PropertyID As PropertyDescriptor = BindDati.GetItemProperties().Item("ID")
        ' Find gives the list index of the row whose ID matches, and GetRowHandle converts that
        ' index into the grid's row handle.
        Dim Posizione As Integer = DirectCast(BindDati.List, IBindingList).Find(PropertyID, vid)
        GridViewPostazioni.FocusedRowHandle = GridViewPostazioni.GetRowHandle(Posizione)
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            If MsgBox("Elimina la postazione selezionata ?", vbYesNo + vbDefaultButton2, cApplicationName) <> vbNo Then
                Dim cPostazione As New clsLICENZE_HWID
                ' Runs only when a row is focused and the user has not answered No.
                cPostazione.Elimina(vId)
                AggiornaDati()
            End If
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim vId As Long = Id()
        If vId <> 0 Then
            Dim cPostazione As New clsLICENZE_HWID
            cPostazione.Locate(vId)
            If cPostazione.SELEZIONATO Then
                Dim frm As New frmEditPostazione
                frm.txtPostazione.Text = cPostazione.HWID
                frm.PCP = cPostazione.PCP
                frm.ShowDialog()

                If frm.Tag Is "C" Then
                    ' The record is located again after the dialog closes, so the new HWID and PCP
                    ' are applied to a freshly loaded row before Registra saves it.
                    cPostazione.Locate(vId)
                    cPostazione.HWID = frm.txtPostazione.Text
                    cPostazione.PCP = frm.PCP
                    cPostazione.Registra()
                    AggiornaDati()
                    PuntaRecord(vId)
                End If
                frm.Dispose()
            End If
        End If
    End Sub
End Class
