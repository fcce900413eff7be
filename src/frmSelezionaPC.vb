Imports System.ComponentModel

''' <summary>
''' Accounts (BPE_PC) of one chart-of-accounts version. Tag "C" on confirm, "A" on cancel; the form
''' is hidden, so the caller reads IdPc afterwards.
''' </summary>
Public Class frmSelezionaPC

    Private ds As New DataSet
    ''' <summary>
    ''' Chart-of-accounts version used in the ID_BPE_VER filter. It is 1 unless ID_PDC is set first.
    ''' </summary>
    Private cIdPdC As Long = 1

    Public Sub New()
        InitializeComponent()
        ' Accounts are edited by whoever may manage the charts of accounts.
        SimpleButton9.Enabled = xAppLicenzaDeveloper Or xAppPianoConti
    End Sub

    Public WriteOnly Property ID_PDC() As Long
        Set(ByVal value As Long)
            ' The value is only stored and takes effect on the next AggiornaDati, normally the one
            ' run by Load, so set it before showing the form.
            cIdPdC = value
        End Set
    End Property

    Public WriteOnly Property CE() As Boolean
        Set(ByVal value As Boolean)
            ' Changing the selection raises optTipo_SelectedIndexChanged, which reloads at once,
            ' so set ID_PDC first. False leaves the current selection unchanged.
            If value Then optTipo.SelectedIndex = 1
        End Set
    End Property

    Public WriteOnly Property SP() As Boolean
        Set(ByVal value As Boolean)
            ' If both CE and SP are set True, the one set last decides the filter.
            If value Then optTipo.SelectedIndex = 2
        End Set
    End Property

    Private Sub frmSelezionaPC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        Dim strSQL As String

        ' The LEFT JOIN keeps accounts with no category, and their CATEGORIA is NULL. Rows with ID
        ' 0 or less are never listed.
        strSQL = "SELECT dbo.BPE_PC.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BPE_PC.CE, dbo.BPE_PC.SP, dbo.BPE_PC.ORDINE
FROM dbo.BPE_PC LEFT OUTER JOIN dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID
 where dbo.BPE_PC.ID>0 "
        ' Indexes follow the radio items: 0 ENTRAMBI, 1 CE, 2 SP.
        Select Case optTipo.SelectedIndex
            Case 1
                strSQL += " AND dbo.BPE_PC.CE=1"
            Case 2
                strSQL += " AND dbo.BPE_PC.SP=1"
        End Select
        strSQL += " AND dbo.BPE_PC.ID_BPE_VER=" & cIdPdC.ToString
        ' ID breaks ties between accounts with the same ORDINE, so their order stays the same from
        ' one reload to the next.
        strSQL += " ORDER BY dbo.BPE_PC.ORDINE, dbo.BPE_PC.ID"
        BindData(strSQL)
    End Sub

    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        ' The CurrencyManager of the grid's source and member exposes the bound list. Find on its
        ' ID property gives the list index of the account, and GetRowHandle turns that index into
        ' a grid row handle.
        cm = CType(BindingContext.Item(GridControl1.DataSource, GridControl1.DataMember), CurrencyManager)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ds.Clear()

        FunzionidiBase.AggiungiTabella(ds, "documenti", vTesto)

        ' Clearing DataSource first makes the grid rebind to the reused DataSet.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function IdPc() As Long
        ' Tables(0) exists only after Load has run AggiornaDati. Returns 0 for an empty list.
        If ds.Tables(0).Rows.Count > 0 Then
            Return CLng(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cConto As New clsBPE_PC
        Dim vId As Long = IdPc()

        If vId <> 0 Then
            ' The list is reloaded after editing, and the edited account is focused again by its
            ' ID.
            cConto.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Public Sub Conferma()
        ' With no rows the dialog stays open and Tag is not set.
        If IdPc() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Conferma()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub optTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optTipo.SelectedIndexChanged
        AggiornaDati()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
