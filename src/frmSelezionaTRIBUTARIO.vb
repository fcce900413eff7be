' Shows the PREVISIONALI_TRIB rows of one company in a grid and lets the user add, edit, delete,
' pick or cancel. Setting ID_AZIENDA shows the company name and calls AggiornaDati, which builds
' the query for BindData; BindData refills the shared DataSet and rebinds the grid. Each button
' works on the focused row through Id and then reloads and refocuses the grid. The form hides
' instead of closing, so the caller can still read Tag ("C" for picked, "A" for cancelled) and Id.
Imports System.ComponentModel
Imports TALVOVEX.Variabili
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors.Controls

Public Class frmSelezionaTRIBUTARIO

    Dim ds As New DataSet
    Dim dt As New DataTable

    Dim cIdAzienda As Long = 0
    ''' <summary>
    ''' This setter is the only place that first loads the grid, because the Load handler is empty,
    ''' so it must be set before the form is shown. A value of zero or less skips the name lookup
    ''' but still runs the query with that id.
    ''' </summary>
    WriteOnly Property ID_AZIENDA() As Long
        Set(ByVal value As Long)
            cIdAzienda = value
            If value > 0 Then
                Dim clsT As New clsAZIENDE
                clsT.Locate(value)
                txtAzienda.Text = clsT.AZIENDA
            End If
            AggiornaDati()
        End Set
    End Property

    Private Sub frmSelezionaRisorsa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub


    Sub AggiornaDati()
        Dim cSQL As String = ""

        cSQL = "SELECT * FROM PREVISIONALI_TRIB WHERE ID>0"

        ' The company id goes into the SQL text as a number, and the "ID>0" clause lets every
        ' condition start with AND.
        cSQL = cSQL & " AND ID_AZIENDA=" & cIdAzienda.ToString


        cSQL = cSQL & " ORDER BY DESCRIZIONE"

        BindData((cSQL))
    End Sub


    ''' <summary>
    ''' Finds the list index whose ID column equals vid through the CurrencyManager's IBindingList,
    ''' then turns that index into a grid row handle so the row gets focus.
    ''' </summary>
    Private Sub PuntaRecord(vid As Long)

        Dim cm As CurrencyManager
        cm = CType(Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember), CurrencyManager)
        Dim prop As PropertyDescriptor = cm.GetItemProperties()("ID")
        Dim Row As Integer = CType(cm.List, IBindingList).Find(prop, vid)
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(Row)


    End Sub

    Private Sub BindData(Optional vTesto As String = "")
        ' The DataSet is cleared before AggiungiTabella fills "documenti" again. An empty vTesto
        ' falls back to the parametri query.
        ds.Clear()
        Dim strSQL As String
        If (Len(vTesto) > 0) Then
            strSQL = vTesto
        Else
            strSQL = "Select * from parametri order by id"
        End If

        AggiungiTabella(ds, "documenti", strSQL)

        ' Setting DataSource to Nothing first makes the grid rebind, even though the same DataSet
        ' object is assigned again.
        GridControl1.DataSource = Nothing
        GridControl1.DataSource = ds
        GridControl1.DataMember = "documenti"

        GridControl1.Views(0).RefreshData()
    End Sub


    ''' <summary>
    ''' Reads ID from the focused grid row. It returns 0 when the first table has no rows.
    ''' </summary>
    Friend Function Id() As Long
        If ds.Tables(0).Rows.Count > 0 Then
            Id = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID")
        Else
            Id = 0
        End If
    End Function

    Private Sub GridControl1_DoubleClick(sender As Object, e As System.EventArgs) Handles GridControl1.DoubleClick

        SimpleButton10_Click(sender, e)
    End Sub

    Private Sub SimpleButton10_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton10.Click
        ' Seleziona la rateizzazione e torna al chiamante
        Try

            ' The selection is accepted only when the focused row has a positive ID. Any exception
            ' is swallowed, so the form stays open.
            If Id() > 0 Then
                Tag = "C"
                Me.Hide()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SimpleButton7_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton7.Click
        ' aggiungi
        Dim clsT As New clsPREVISIONALI_TRIB
        ' Nuovo returns the new record's id. Only a positive id goes on to create its year rows,
        ' reload the grid and focus the new row.
        Dim nId As Long = clsT.Nuovo(cIdAzienda, Variabili.xAppIDCODE)
        If nId > 0 Then
            clsT.NuoviAnni(cIdAzienda, nId)
            AggiornaDati()
            PuntaRecord(nId)
        End If

    End Sub

    Private Sub SimpleButton9_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton9.Click
        ' modifica

        Dim clsT As New clsPREVISIONALI_TRIB
        Dim nId As Long = Id()
        If nId <> 0 Then
            clsT.Edit(nId)
            Dim cAnno As New clsPREVISIONALI_TRIB_ANNI
            Dim tAnni As New DataTable
            ' After the main record is edited, each year row opens in its own editor in ANNO
            ' order. The loop stops at the first Edit that returns False.
            RiempiDataTable(tAnni, "SELECT ID FROM PREVISIONALI_TRIB_ANNI WHERE ID_PREVISIONALI_TRIB=" & nId.ToString & " ORDER BY ANNO")
            For Each rAnno As DataRow In tAnni.Rows
                If Not cAnno.Edit(rAnno("ID")) Then Exit For
            Next
            AggiornaDati()
            PuntaRecord(nId)
            clsT = Nothing
        End If

    End Sub

    Private Sub SimpleButton6_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton6.Click
        'elimina
        Dim nId As Long = Id()
        If nId <> 0 Then

            ' No is the default button, and any answer other than No goes ahead with the deletion.
            If MsgBox("Eliminare la rateizzazione tributaria selezionata ?" & vbCrLf & "L'operazione non è annullabile",
             MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, cApplicationName) <> MsgBoxResult.No Then
                Dim clsT As New clsPREVISIONALI_TRIB

                clsT.Elimina(nId)
                AggiornaDati()
            End If

        End If

    End Sub

    Private Sub SimpleButton8_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton8.Click
        ' annulla
        Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click

    End Sub
End Class
