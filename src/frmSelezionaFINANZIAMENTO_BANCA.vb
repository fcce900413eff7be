' Shows one company's bank financing records in a grid, where the user can add, edit or delete
' records and then confirm or cancel a choice. Setting ID_AZIENDA stores the company id, shows its
' name and reloads the grid through AggiornaDati and BindData, which refill the shared DataSet. Id
' returns the focused row's ID. Confirming sets Tag to "C" and cancelling sets "A", and both Hide
' the form rather than close it, so Tag and Id can still be read afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.MsgBoxResult
Imports DevExpress.Spreadsheet
Imports System.Linq
Imports DevExpress.XtraGrid.Export
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Public Class frmSelezionaFINANZIAMENTO_BANCA

    Dim ds As New DataSet
    Dim dt As New DataTable
    ''' <summary>
    ''' Stays 0 until ID_AZIENDA is set, and the query then filters on ID_AZIENDA=0.
    ''' </summary>
    Dim cIdAzienda As Long = 0

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
            ' The name is looked up only for a positive id, but the grid reloads for any value.
            If value > 0 Then
                Dim cAzienda As New clsAZIENDE
                cAzienda.Locate(value)
                Me.txtAzienda.Text = cAzienda.AZIENDA
            End If
            AggiornaDati()
        End Set
    End Property
    Private Sub frmSelezionaFINANZIAMENTO_BANCA_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    Private Sub frmSelezionaRisorsa_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    Public Sub New()
        InitializeComponent()

    End Sub
    Public Sub AggiornaDati()

        Dim vTesto As String = ""

        vTesto = "SELECT * FROM PREVISIONALI_FIN_BANCA WHERE ID>0"

        vTesto = vTesto & " AND ID_AZIENDA=" & cIdAzienda.ToString

        vTesto = vTesto + " ORDER BY DESCRIZIONE"
        BindData(vTesto)

    End Sub
    ''' <summary>
    ''' Finds the list position of the row whose ID equals vid and focuses that grid row, so it must
    ''' run after the grid has been rebound to data containing that ID.
    ''' </summary>
    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        cm = DirectCast(Me.BindingContext(Me.GridControl1.DataSource, Me.GridControl1.DataMember), CurrencyManager)
        Dim pror As PropertyDescriptor = cm.GetItemProperties()("ID")
        Dim position As Integer = DirectCast(cm.List, IBindingList).Find(pror, vid)
        Me.GridView1.FocusedRowHandle = Me.GridView1.GetRowHandle(position)
    End Sub
    Private Sub BindData(Optional ByVal vTesto As String = "")

        ' Removes the rows of every table in ds, so the grid shows only the new query's rows.
        Me.ds.Clear()

        Dim vSql As String
        If Len(vTesto) > 0 Then
            vSql = vTesto
        Else
            vSql = "Select * from parametri order by id"
        End If

        AggiungiTabella(ds, "documenti", vSql)

        ' Clearing the source first makes the grid rebind, even though the same DataSet object is
        ' assigned again.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = Me.ds
        Me.GridControl1.DataMember = "documenti"

        Me.GridControl1.Views(0).RefreshData()

    End Sub
    Friend Function Id() As Long

        ' With no rows this returns 0 instead of reading a cell. Every caller treats 0 as meaning
        ' nothing is selected.
        If ds.Tables(0).Rows.Count > 0 Then
            Id = GridView1.GetRowCellValue(Me.GridView1.FocusedRowHandle, "ID")
        Else
            Id = 0
        End If

    End Function
    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick

        Me.SimpleButton10_Click(sender, e)

    End Sub
    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click


        Try

            ' With no valid selection the dialog stays open.
            If Id() > 0 Then
                Me.Tag = "C"
                Me.Hide()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cRecord As New TALVOVEX.clsPREVISIONALI_FIN_BANCA
        ' Nuovo returns the new record's ID. Only when that ID is positive are the year rows
        ' created, the grid reloaded and the new row focused.
        Dim vID = cRecord.Nuovo(cIdAzienda, Variabili.xAppIDCODE)

        If vID > 0 Then
            cRecord.NuoviAnni(cIdAzienda, vID)
            AggiornaDati()
            PuntaRecord(vID)

        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cRecord As New TALVOVEX.clsPREVISIONALI_FIN_BANCA
        Dim vId As Long = Id()
        If vId <> 0 Then
            cRecord.Edit(vId)
            Dim cAnno As New clsPREVISIONALI_FIN_BANCA_ANNI
            Dim tAnni As New DataTable
            ' After the main record is edited, each of its year rows opens for editing in ANNO
            ' order. A False result stops the loop and skips the remaining years.
            RiempiDataTable(tAnni, "SELECT ID FROM PREVISIONALI_FIN_BANCA_ANNI WHERE ID_PREVISIONALI_FIN_BANCA=" & vId.ToString & " ORDER BY ANNO")
            For Each rAnno As DataRow In tAnni.Rows
                If Not cAnno.Edit(rAnno("ID")) Then Exit For
            Next
            AggiornaDati()
            PuntaRecord(vId)

            cRecord = Nothing
        End If

    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vID As Long = Id()
        If vID <> 0 Then
            ' No is the default button. Any answer other than No deletes the record.
            If MsgBox("Eliminare il finanziamento bancario selezionato ?" & vbNewLine & "L'operazione non è annullabile", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) <> vbNo Then
                Dim cRecord As New TALVOVEX.clsPREVISIONALI_FIN_BANCA

                cRecord.Elimina(vID)
                AggiornaDati()
            End If
        End If
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click

        ' "A" marks a cancelled selection, as opposed to "C" for a confirmed one.
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub
End Class
