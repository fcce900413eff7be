' Dialog for editing one year of a tax-payment plan as twelve monthly capital amounts
' (valGEN…valDIC) and twelve monthly SAN_INT amounts (valGENo…valDICo), with a running total for
' each group. Setting ID_ANNO drives the loading. It locates the year record, then sets
' ID_FINANZIAMENTO, ANNO (which builds the pivot column names) and ID_AZIENDA, which loads both
' groups through PIVOT queries and computes the totals. Confirming by button or F10 replaces the
' year's stored monthly rows, writes both totals back to the year record, sets Tag to "C" and
' hides the form. Cancelling by button or F9 sets Tag to "A" and writes nothing.
Imports DevExpress.LookAndFeel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns

Public Class frmEditRigaTributario
    ''' <summary>
    ''' Backing value for ValoriInseriti. It is recomputed on every read and holds no state between
    ''' reads.
    ''' </summary>
    Dim cVI As Boolean = False

    ''' <summary>
    ''' Only indexes 1 to 12 are used, one per month. Each holds the year followed by the two-digit
    ''' month, so ANNO 7 gives "701" through "712". These strings are both the PIVOT column names
    ''' and the DATA values written on save.
    ''' </summary>
    Dim cNomiColonne(12) As String
    ''' <summary>
    ''' Bracketed IN list for the PIVOT clause, for example "([701],[702],…,[712])". It is rebuilt
    ''' by CreaNomiColonna.
    ''' </summary>
    Dim cStringaColonne As String
    Dim cNumeroAnno As Short = 0
    Dim cIdAnno As Long = 0
    Dim cIdAzienda As Long = 0
    Dim cIdFinanziamento As Long = 0
    ''' <summary>
    ''' Record objects that Locate fills. Their loaded fields feed the IDs below.
    ''' </summary>
    Dim cFinanziamento As clsPREVISIONALI_TRIB = New clsPREVISIONALI_TRIB
    Dim cAnno As clsPREVISIONALI_TRIB_ANNI = New clsPREVISIONALI_TRIB_ANNI

    ''' <summary>
    ''' Entry point for loading. The order of the three assignments matters: the queries run by
    ''' ID_AZIENDA need cIdFinanziamento and the column names to be set already.
    ''' </summary>
    Public WriteOnly Property ID_ANNO() As Long
        Set(value As Long)
            cIdAnno = value
            cAnno.Locate(cIdAnno)
            ID_FINANZIAMENTO = cAnno.ID_PREVISIONALI_TRIB
            ' Must run before ID_AZIENDA because it builds cNomiColonne and cStringaColonne, which
            ' the pivot queries read.
            ANNO = cAnno.ANNO
            ' Overwrites the company ID that the ID_FINANZIAMENTO setter took from the financing
            ' record, so the year record's company is the one used in the queries.
            ID_AZIENDA = cAnno.ID_AZIENDA
        End Set
    End Property
    ''' <summary>
    ''' Only stores the ID and takes the company from the financing record. No data is loaded here.
    ''' </summary>
    Public WriteOnly Property ID_FINANZIAMENTO() As Long
        Set(value As Long)
            cIdFinanziamento = value
            cFinanziamento.Locate(cIdFinanziamento)
            cIdAzienda = cFinanziamento.ID_AZIENDA
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds the column names only. The editors are not reloaded until ID_AZIENDA is set.
    ''' </summary>
    Public WriteOnly Property ANNO() As Short
        Set(value As Short)
            cNumeroAnno = value
            CreaNomiColonna()
        End Set
    End Property

    ''' <summary>
    ''' Loads capital first, then SAN_INT. While cRendering is still True, the total routines
    ''' triggered by the editor changes exit early. The totals are then computed once, after
    ''' cRendering is cleared.
    ''' </summary>
    Public WriteOnly Property ID_AZIENDA() As Long
        Set(value As Long)
            cIdAzienda = value
            RecupareValoriQuotaCapitale()
            RecupareValoriOneriFinanziari()
            cRendering = False
            CalcolaTotaleCapitali()
            CalcolaTotaleOneri()
        End Set
    End Property
    ''' <summary>
    ''' Fills the twelve SAN_INT editors from one pivoted row. Months with no stored row come back
    ''' as DBNull and leave their editor's current value unchanged.
    ''' </summary>
    Public Sub RecupareValoriOneriFinanziari()
        ' The inner query lists DATA and SAN_INT for this company and plan. PIVOT turns each DATA
        ' value that matches a name in cStringaColonne into a column, and avg merges duplicate
        ' rows for the same month.
        Dim SQL As String = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT 
                          FROM            dbo.PREVISIONALI_TRIB_DATI 
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & " ) AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cIdFinanziamento.ToString & ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT ) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
        Dim Tb As DataTable = New DataTable
        RiempiDataTable(Tb, SQL)
        Try
            ' With no grouping column besides the pivoted one, the query returns a single row. If
            ' the table is empty, Rows(0) throws and the empty Catch leaves every editor as it
            ' was.
            Dim Riga As DataRow = Tb.Rows(0)
            If Not IsDBNull(Riga(cNomiColonne(1))) Then
                valGENo.Value = Riga(cNomiColonne(1))
            End If
            If Not IsDBNull(Riga(cNomiColonne(2))) Then
                valFEBo.Value = Riga(cNomiColonne(2))
            End If
            If Not IsDBNull(Riga(cNomiColonne(3))) Then
                valMARo.Value = Riga(cNomiColonne(3))
            End If
            If Not IsDBNull(Riga(cNomiColonne(4))) Then
                valAPRo.Value = Riga(cNomiColonne(4))
            End If
            If Not IsDBNull(Riga(cNomiColonne(5))) Then
                valMAGo.Value = Riga(cNomiColonne(5))
            End If
            If Not IsDBNull(Riga(cNomiColonne(6))) Then
                valGIUo.Value = Riga(cNomiColonne(6))
            End If
            If Not IsDBNull(Riga(cNomiColonne(7))) Then
                valLUGo.Value = Riga(cNomiColonne(7))
            End If
            If Not IsDBNull(Riga(cNomiColonne(8))) Then
                valAGOo.Value = Riga(cNomiColonne(8))
            End If
            If Not IsDBNull(Riga(cNomiColonne(9))) Then
                valSETo.Value = Riga(cNomiColonne(9))
            End If
            If Not IsDBNull(Riga(cNomiColonne(10))) Then
                valOTTo.Value = Riga(cNomiColonne(10))
            End If
            If Not IsDBNull(Riga(cNomiColonne(11))) Then
                valNOVo.Value = Riga(cNomiColonne(11))
            End If
            If Not IsDBNull(Riga(cNomiColonne(12))) Then
                valDICo.Value = Riga(cNomiColonne(12))
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same pivot as RecupareValoriOneriFinanziari, but over QUOTA_CAPITALE, filling the capital
    ''' editors valGEN…valDIC. Null months and an empty result leave the editors unchanged in the
    ''' same way.
    ''' </summary>
    Public Sub RecupareValoriQuotaCapitale()
        Dim SQL As String = "SELECT        *
FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE 
                          FROM            dbo.PREVISIONALI_TRIB_DATI 
                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & " ) AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cIdFinanziamento.ToString & ")
                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE ) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"
        Dim Tb As DataTable = New DataTable
        RiempiDataTable(Tb, SQL)
        Try
            Dim Riga As DataRow = Tb.Rows(0)
            If Not IsDBNull(Riga(cNomiColonne(1))) Then
                valGEN.Value = Riga(cNomiColonne(1))
            End If
            If Not IsDBNull(Riga(cNomiColonne(2))) Then
                valFEB.Value = Riga(cNomiColonne(2))
            End If
            If Not IsDBNull(Riga(cNomiColonne(3))) Then
                valMAR.Value = Riga(cNomiColonne(3))
            End If
            If Not IsDBNull(Riga(cNomiColonne(4))) Then
                valAPR.Value = Riga(cNomiColonne(4))
            End If
            If Not IsDBNull(Riga(cNomiColonne(5))) Then
                valMAG.Value = Riga(cNomiColonne(5))
            End If
            If Not IsDBNull(Riga(cNomiColonne(6))) Then
                valGIU.Value = Riga(cNomiColonne(6))
            End If
            If Not IsDBNull(Riga(cNomiColonne(7))) Then
                valLUG.Value = Riga(cNomiColonne(7))
            End If
            If Not IsDBNull(Riga(cNomiColonne(8))) Then
                valAGO.Value = Riga(cNomiColonne(8))
            End If
            If Not IsDBNull(Riga(cNomiColonne(9))) Then
                valSET.Value = Riga(cNomiColonne(9))
            End If
            If Not IsDBNull(Riga(cNomiColonne(10))) Then
                valOTT.Value = Riga(cNomiColonne(10))
            End If
            If Not IsDBNull(Riga(cNomiColonne(11))) Then
                valNOV.Value = Riga(cNomiColonne(11))
            End If
            If Not IsDBNull(Riga(cNomiColonne(12))) Then
                valDIC.Value = Riga(cNomiColonne(12))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the twelve column names and the IN list from cNumeroAnno. It must be called again
    ''' whenever the year changes, which the ANNO setter does.
    ''' </summary>
    Public Sub CreaNomiColonna()
        ' Becomes True after the first entry, so a comma is added before every name except the
        ' first.
        Dim vir As Boolean = False
        cStringaColonne = "("
        For i As Integer = 1 To 12
            If vir Then
                cStringaColonne &= ","
            End If
            ' The "00" format pads the month, so month 3 of ANNO 7 yields "703" rather than "73".
            ' This keeps each name unique and lets it sort by month.
            cNomiColonne(i) = cNumeroAnno.ToString & i.ToString("00")
            cStringaColonne &= "[" & cNomiColonne(i) & "]"
            vir = True
        Next
        cStringaColonne &= ")"
    End Sub

    ''' <summary>
    ''' True when at least one capital month is greater than zero. SAN_INT editors and negative
    ''' values do not count.
    ''' </summary>
    Public ReadOnly Property ValoriInseriti As Boolean
        Get
            cVI = False
            If valGEN.Value > 0 Then
                cVI = True
            End If
            If valFEB.Value > 0 Then
                cVI = True
            End If
            If valMAR.Value > 0 Then
                cVI = True
            End If
            If valAPR.Value > 0 Then
                cVI = True
            End If
            If valMAG.Value > 0 Then
                cVI = True
            End If
            If valGIU.Value > 0 Then
                cVI = True
            End If
            If valLUG.Value > 0 Then
                cVI = True
            End If
            If valAGO.Value > 0 Then
                cVI = True
            End If
            If valSET.Value > 0 Then
                cVI = True
            End If
            If valOTT.Value > 0 Then
                cVI = True
            End If
            If valNOV.Value > 0 Then
                cVI = True
            End If
            If valDIC.Value > 0 Then
                cVI = True
            End If
            ' cVI is set back to False on each read, so this reflects the current month
            ' values.
            Return cVI
        End Get
    End Property

    ''' <summary>
    ''' Sum of the twelve capital editors only. Unlike CalcolaTotaleCapitali, it is computed on
    ''' every read and ignores cRendering.
    ''' </summary>
    Public ReadOnly Property IMPORTO() As Decimal
        Get
            Return valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value
        End Get
    End Property

    ''' <summary>
    ''' vM01 to vM12 read and write the capital editors for months 1 to 12 directly. The SAN_INT
    ''' editors have no matching accessors.
    ''' </summary>
    Public Property vM01 As Decimal
        Get
            Return valGEN.Value
        End Get
        Set(value As Decimal)
            valGEN.Value = value
        End Set
    End Property
    Public Property vM02 As Decimal
        Get
            Return valFEB.Value
        End Get
        Set(value As Decimal)
            valFEB.Value = value
        End Set
    End Property
    Public Property vM03 As Decimal
        Get
            Return valMAR.Value
        End Get
        Set(value As Decimal)
            valMAR.Value = value
        End Set
    End Property
    Public Property vM04 As Decimal
        Get
            Return valAPR.Value
        End Get
        Set(value As Decimal)
            valAPR.Value = value
        End Set
    End Property
    Public Property vM05 As Decimal
        Get
            Return valMAG.Value
        End Get
        Set(value As Decimal)
            valMAG.Value = value
        End Set
    End Property
    Public Property vM06 As Decimal
        Get
            Return valGIU.Value
        End Get
        Set(value As Decimal)
            valGIU.Value = value
        End Set
    End Property
    Public Property vM07 As Decimal
        Get
            Return valLUG.Value
        End Get
        Set(value As Decimal)
            valLUG.Value = value
        End Set
    End Property
    Public Property vM08 As Decimal
        Get
            Return valAGO.Value
        End Get
        Set(value As Decimal)
            valAGO.Value = value
        End Set
    End Property
    Public Property vM09 As Decimal
        Get
            Return valSET.Value
        End Get
        Set(value As Decimal)
            valSET.Value = value
        End Set
    End Property
    Public Property vM10 As Decimal
        Get
            Return valOTT.Value
        End Get
        Set(value As Decimal)
            valOTT.Value = value
        End Set
    End Property
    Public Property vM11 As Decimal
        Get
            Return valNOV.Value
        End Get
        Set(value As Decimal)
            valNOV.Value = value
        End Set
    End Property
    Public Property vM12 As Decimal
        Get
            Return valDIC.Value
        End Get
        Set(value As Decimal)
            valDIC.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Sets cRendering so that the 24 assignments do not each recompute a total. It then clears the
    ''' flag and recomputes both totals once, leaving them at zero.
    ''' </summary>
    Public Sub AzzeraImporti()
        cRendering = True
        valGEN.Value = 0
        valFEB.Value = 0
        valMAR.Value = 0
        valAPR.Value = 0
        valMAG.Value = 0
        valGIU.Value = 0
        valLUG.Value = 0
        valAGO.Value = 0
        valSET.Value = 0
        valOTT.Value = 0
        valNOV.Value = 0
        valDIC.Value = 0

        valGENo.Value = 0
        valFEBo.Value = 0
        valMARo.Value = 0
        valAPRo.Value = 0
        valMAGo.Value = 0
        valGIUo.Value = 0
        valLUGo.Value = 0
        valAGOo.Value = 0
        valSETo.Value = 0
        valOTTo.Value = 0
        valNOVo.Value = 0
        valDICo.Value = 0
        cRendering = False
        CalcolaTotaleCapitali()
        CalcolaTotaleOneri()
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ' The default button is No, so pressing Enter does not clear the amounts.
        If MsgBox("Azzerare gli importi ?", vbYesNo + vbDefaultButton2, cApplicationName) = vbNo Then
            Exit Sub
        End If
        AzzeraImporti()
    End Sub

    Private Sub valGEN_EditValueChanged(sender As Object, e As EventArgs) Handles valGEN.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Conferma()
    End Sub
    ''' <summary>
    ''' Writes to the database before hiding. If ScriviDatiCapitale throws, Tag is not set and the
    ''' form stays visible. The caller tells confirm from cancel by Tag.
    ''' </summary>
    Public Sub Conferma()
        ScriviDatiCapitale()
        Me.Tag = "C"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Replaces the stored data for the plan and year with delete-then-insert. It then stores the
    ''' totals currently shown in the two total editors on the year record.
    ''' </summary>
    Public Sub ScriviDatiCapitale()
        ' The delete is filtered by plan and year only, not by company. All existing rows for that
        ' year are therefore removed before the new ones are inserted.
        EseguiSql("DELETE FROM PREVISIONALI_TRIB_DATI WHERE ID_PREVISIONALE_TRIB=" & cIdFinanziamento.ToString & " AND ANNO=" & cNumeroAnno.ToString)
        ' A single object is reused for all months. Each Inserisci(0) writes whatever MESE, DATA
        ' and amounts are set at that moment.
        Dim DatoFinanziamento As clsPREVISIONALI_TRIB_DATI = New clsPREVISIONALI_TRIB_DATI
        Dim Capitale As Decimal = 0
        Dim Oneri As Decimal = 0
        DatoFinanziamento.ID_PREVISIONALE_TRIB = cIdFinanziamento
        DatoFinanziamento.ID_AZIENDA = cIdAzienda
        DatoFinanziamento.ANNO = cNumeroAnno
        ' The Select maps month i to its capital and SAN_INT editors, in the same order as
        ' cNomiColonne(i).
        For i As Integer = 1 To 12
            Select Case i
                Case 1
                    Capitale = valGEN.Value
                    Oneri = valGENo.Value
                Case 2
                    Capitale = valFEB.Value
                    Oneri = valFEBo.Value
                Case 3
                    Capitale = valMAR.Value
                    Oneri = valMARo.Value
                Case 4
                    Capitale = valAPR.Value
                    Oneri = valAPRo.Value
                Case 5
                    Capitale = valMAG.Value
                    Oneri = valMAGo.Value
                Case 6
                    Capitale = valGIU.Value
                    Oneri = valGIUo.Value
                Case 7
                    Capitale = valLUG.Value
                    Oneri = valLUGo.Value
                Case 8
                    Capitale = valAGO.Value
                    Oneri = valAGOo.Value
                Case 9
                    Capitale = valSET.Value
                    Oneri = valSETo.Value
                Case 10
                    Capitale = valOTT.Value
                    Oneri = valOTTo.Value
                Case 11
                    Capitale = valNOV.Value
                    Oneri = valNOVo.Value
                Case 12
                    Capitale = valDIC.Value
                    Oneri = valDICo.Value
            End Select
            ' A month is stored if either amount is non-zero. For example, capital 0 with SAN_INT
            ' 12.5 still inserts a row with QUOTA_CAPITALE 0. A month with both at zero gets no
            ' row and reloads as DBNull.
            If Capitale <> 0 Or Oneri <> 0 Then
                DatoFinanziamento.MESE = xMesiAnno(i)
                ' Converts the column name to an integer, so "703" becomes 703. A later pivot with
                ' [703] in its IN list then matches this row.
                DatoFinanziamento.DATA = CInt(cNomiColonne(i))
                DatoFinanziamento.QUOTA_CAPITALE = Capitale
                DatoFinanziamento.SAN_INT = Oneri
                DatoFinanziamento.Inserisci(0)
            End If
        Next
        ' Relies on cIdAnno, so the form must have been loaded through ID_ANNO. The stored totals
        ' are the ones on screen, which depend on cRendering having been cleared when they were
        ' computed.
        Dim Tributo As clsPREVISIONALI_TRIB_ANNI = New clsPREVISIONALI_TRIB_ANNI
        Tributo.Locate(cIdAnno)
        Tributo.TOT_SAN_INT = valTotaleOneriFinanziari.Value
        Tributo.TOT_QUOTA_CAPITALE = valTotaleCapitale.Value
        Tributo.Registra()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ANNULLA()
    End Sub
    ''' <summary>
    ''' Only marks the form as cancelled and hides it. No database change is made and the editors
    ''' keep their values.
    ''' </summary>
    Public Sub ANNULLA()
        Me.Tag = "A"
        Me.Hide()
    End Sub
    Private Sub valFEB_EditValueChanged(sender As Object, e As EventArgs) Handles valFEB.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valMAR_EditValueChanged(sender As Object, e As EventArgs) Handles valMAR.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valAPR_EditValueChanged(sender As Object, e As EventArgs) Handles valAPR.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valMAG_EditValueChanged(sender As Object, e As EventArgs) Handles valMAG.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valGIU_EditValueChanged(sender As Object, e As EventArgs) Handles valGIU.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valLUG_EditValueChanged(sender As Object, e As EventArgs) Handles valLUG.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valAGO_EditValueChanged(sender As Object, e As EventArgs) Handles valAGO.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valSET_EditValueChanged(sender As Object, e As EventArgs) Handles valSET.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valOTT_EditValueChanged(sender As Object, e As EventArgs) Handles valOTT.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valNOV_EditValueChanged(sender As Object, e As EventArgs) Handles valNOV.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    Private Sub valDIC_EditValueChanged(sender As Object, e As EventArgs) Handles valDIC.EditValueChanged
        CalcolaTotaleCapitali()
    End Sub

    ''' <summary>
    ''' Starts True so that change events raised while the form is built do nothing. Setting
    ''' ID_AZIENDA or calling AzzeraImporti clears it.
    ''' </summary>
    Dim cRendering As Boolean = True
    ''' <summary>
    ''' Writes the sum of the twelve capital editors into valTotaleCapitale. It is skipped while
    ''' cRendering is True.
    ''' </summary>
    Public Sub CalcolaTotaleCapitali()
        If cRendering Then
            Exit Sub
        End If
        Dim Imp As Decimal
        Imp = valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value
        valTotaleCapitale.Value = Imp
    End Sub
    ''' <summary>
    ''' Writes the sum of the twelve SAN_INT editors into valTotaleOneriFinanziari. It is skipped
    ''' while cRendering is True.
    ''' </summary>
    Public Sub CalcolaTotaleOneri()
        If cRendering Then
            Exit Sub
        End If
        Dim Imp As Decimal
        Imp = valGENo.Value + valFEBo.Value + valMARo.Value + valAPRo.Value + valMAGo.Value + valGIUo.Value + valLUGo.Value + valAGOo.Value + valSETo.Value + valOTTo.Value + valNOVo.Value + valDICo.Value
        valTotaleOneriFinanziari.Value = Imp
    End Sub

    ''' <summary>
    ''' F10 confirms and saves, and F9 cancels. These go through the same Conferma and ANNULLA
    ''' routines as the buttons.
    ''' </summary>
    Private Sub frmEditRigaPrevisionale_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Conferma()
        End If
        If e.KeyCode = Keys.F9 Then
            ANNULLA()
        End If
    End Sub

    ''' <summary>
    ''' Each SAN_INT editor's change handler recomputes only the SAN_INT total.
    ''' </summary>
    Private Sub valGENo_EditValueChanged(sender As Object, e As EventArgs) Handles valGENo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valFEBo_EditValueChanged(sender As Object, e As EventArgs) Handles valFEBo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valMARo_EditValueChanged(sender As Object, e As EventArgs) Handles valMARo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valAPRo_EditValueChanged(sender As Object, e As EventArgs) Handles valAPRo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valMAGo_EditValueChanged(sender As Object, e As EventArgs) Handles valMAGo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valGIUo_EditValueChanged(sender As Object, e As EventArgs) Handles valGIUo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valLUGo_EditValueChanged(sender As Object, e As EventArgs) Handles valLUGo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valAGOo_EditValueChanged(sender As Object, e As EventArgs) Handles valAGOo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valSETo_EditValueChanged(sender As Object, e As EventArgs) Handles valSETo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valOTTo_EditValueChanged(sender As Object, e As EventArgs) Handles valOTTo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valNOVo_EditValueChanged(sender As Object, e As EventArgs) Handles valNOVo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    Private Sub valDICo_EditValueChanged(sender As Object, e As EventArgs) Handles valDICo.EditValueChanged
        CalcolaTotaleOneri()
    End Sub

    ''' <summary>
    ''' Returns focus to the January capital editor every time the form becomes active.
    ''' </summary>
    Private Sub frmEditRigaFinanziamento_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        valGEN.Focus()
    End Sub
End Class
