' Copies forecast and budget figures from the database into an Excel workbook, one spreadsheet row
' per item and one column per period. Each export method first activates the "BCTool" sheet and
' reads its layout from one row there: the target sheet name from column F, the first data column
' from G and the first row from H. It then switches to the target sheet so that every later write
' lands there. Next it loads the list of items, runs a per-item pivot query, and writes up to 60
' values across the row. The label and progress bar on the form are shared by every export, and
' each export resets them when it starts.
Partial Public Class frmVisInserimentoSviluppatore
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This writes one row per forecast account of plan version cIdPdC. Description goes in A,
    ''' category in B, and 60 monthly amounts start at the column from G22. Only cells of written
    ''' rows are cleared. Rows left over from a longer earlier run stay.
    ''' </summary>
    Public Sub InserisciPrevisionaliEconomici()
        Dim mRow As String = ""
        Dim mCol As String = ""
        Dim mCurrCol As Short = 0
        ' Number of period columns written per row. Together with the loop bound below, it
        ' requires cNomiColonne to hold pivot column names at indices 1 through 60.
        Dim mLastCol As Short = 60
        Dim mFoglio As String
        Dim mCelle As String

        Dim mRigaPartenza As Short
        Dim mTitolo As String
        Dim mColonna As String

        xcl.VaiAFoglio("BCTool")
        ' Read while BCTool is still the active sheet. The suffix is appended to whatever F22
        ' holds.
        mFoglio = xcl.LeggiTesto("F22") & cSuffissoFoglio
        mColonna = xcl.LeggiTesto("G22")
        Dim mLetteraUltimaColonnaDestinazione As String = ""
        Dim mStringaConversione As String = ""

        ' Last target column, found by converting the start letter to a number, adding 59 and
        ' converting back. For example, if the start converts to 3, the last column is 3 + 60 - 1
        ' = 62.
        mLetteraUltimaColonnaDestinazione = xcl.ConvertToLetter(xcl.ConvertToNumber(mColonna) + mLastCol - 1)
        ' Stored as a Short, so the start row plus the number of accounts must stay below 32768.
        mRigaPartenza = xcl.LeggiNumero("H22")
        Dim mSelect As String = ""
        Dim cDataAppoggio As New DataTable
        Dim mRowApp As DataRow
        Dim cDataAppoggio2 As New DataTable

        ' Once this switch succeeds, every later ScriviTesto, ScriviNumero and xWorkSheet call in
        ' this method targets the forecast sheet.
        If xcl.VaiAFoglio(mFoglio) = False Then
            MsgBox("Il foglio per i previsionali economici non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        ' Loads the forecast accounts of plan version cIdPdC together with their category names.
        ' The ORDINE ordering fixes the order of the rows on the sheet.
        RiempiDataTable(cDataAppoggio, "SELECT        TOP (100) PERCENT dbo.BPE_PC.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_CAT.CATEGORIA" & vbCrLf &
                            "FROM            dbo.BPE_PC INNER JOIN" & vbCrLf &
                            "                         dbo.BPE_CAT ON dbo.BPE_PC.ID_CAT = dbo.BPE_CAT.ID" & vbCrLf &
                            "WHERE        (dbo.BPE_PC.ID_BPE_VER = " & cIdPdC.ToString & ") AND (dbo.BPE_PC.PREVISIONALE = 1)" & vbCrLf &
                            "ORDER BY dbo.BPE_PC.ORDINE")

        lblInserimento.Text = "Inserimento Previsionali Economici"
        pb1.EditValue = 0
        ' One step per account, so the bar reaches its maximum exactly when the loop ends.
        pb1.Properties.Maximum = cDataAppoggio.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        For Each cRow As DataRow In cDataAppoggio.Rows
            mRow = "A" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("DESCRIZIONE"))

            mRow = "B" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("CATEGORIA"))

            ' Pivots this account's dated amounts for company cIdAzienda into a single row. Each
            ' date listed in cStringaColonne becomes one column, and avg merges several amounts
            ' that share a date.
            mSelect = "SELECT * FROM ( " & vbCrLf &
"SELECT        TOP (100) PERCENT dbo.PREVISIONALI_ECONOMICI_DATI.DATA, dbo.PREVISIONALI_ECONOMICI_DATI.IMPORTO, dbo.BPE_PC.ID" & vbCrLf &
"FROM            dbo.PREVISIONALI_ECONOMICI LEFT OUTER JOIN" & vbCrLf &
"                         dbo.PREVISIONALI_ECONOMICI_DATI ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.PREVISIONALI_ECONOMICI_DATI.ID_BPE_PC LEFT OUTER JOIN" & vbCrLf &
"                         dbo.BPE_PC ON dbo.PREVISIONALI_ECONOMICI.ID_BPE_PC = dbo.BPE_PC.ID" & vbCrLf &
"WHERE        (dbo.PREVISIONALI_ECONOMICI_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.BPE_PC.ID = " & cRow.Item("ID").ToString & ")" & vbCrLf &
"ORDER BY dbo.PREVISIONALI_ECONOMICI_DATI.DATA) as source_table PIVOT (avg(importo) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            ' Empties the reused table so that Rows(0) below belongs to the current account and
            ' not the previous one.
            cDataAppoggio2.Clear()
            RiempiDataTable(cDataAppoggio2, mSelect)

            ' Restarts at the first target column for every account, because the inner loop
            ' advanced mCurrCol on the previous row.
            mCurrCol = xcl.ConvertToNumber(mColonna)
            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            ' Blanks only this row's 60 period cells before writing. Months with no value
            ' therefore end up empty rather than keeping old numbers.
            xWorkSheet.Clear(xWorkSheet(mCelle))

            ' When the pivot returns no row, Rows(0) throws. The exception is caught here, so the
            ' row keeps only its description and category and the export continues with the next
            ' account.
            Try
                mRowApp = cDataAppoggio2.Rows(0)
                For x As Integer = 1 To mLastCol
                    mCol = xcl.ConvertToLetter(mCurrCol) & mRigaPartenza.ToString
                    ' A date with no data comes back as DBNull from the pivot, and its cell is
                    ' left blank.
                    If IsDBNull(mRowApp.Item(cNomiColonne(x))) = False Then
                        xcl.ScriviNumero(mCol, mRowApp.Item(cNomiColonne(x)))
                    End If
                    mCurrCol = mCurrCol + 1
                Next
            Catch ex As Exception

            End Try
            ' Advances on every account, including those without amounts, so sheet rows stay
            ' aligned with the account order.
            mRigaPartenza = mRigaPartenza + 1
            pb1.PerformStep()
            ' Lets the form repaint the label and progress bar while the loop runs on the UI
            ' thread.
            Application.DoEvents()

        Next
    End Sub
    ''' <summary>
    ''' Exports the principal repayments of the company's active bank loans, using the layout stored
    ''' in row 23 of BCTool. The description goes in column A only, and the whole data area is wiped
    ''' before anything is written.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariQuotaCapitale()
        Dim mRow As String = ""
        Dim mCol As String = ""
        Dim mCurrCol As Short = 0
        Dim mLastCol As Short = 60
        Dim mFoglio As String
        Dim mCelle As String

        Dim mRigaPartenza As Short
        Dim mColonna As String

        Dim mLetteraUltimaColonnaDestinazione As String
        Dim mStringaConversione As String


        xcl.VaiAFoglio("BCTool")
        mFoglio = xcl.LeggiTesto("F23") & cSuffissoFoglio
        ' The test is made on the name after the suffix has been appended.
        If Len(Trim(mFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        mColonna = xcl.LeggiTesto("G23")
        mLetteraUltimaColonnaDestinazione = ""
        mStringaConversione = ""


        mLetteraUltimaColonnaDestinazione = xcl.ConvertToLetter(xcl.ConvertToNumber(mColonna) + mLastCol - 1)
        mRigaPartenza = xcl.LeggiNumero("H23")
        Dim mSelect As String = ""
        Dim cDataAppoggio As New DataTable
        Dim mRowApp As DataRow
        Dim cDataAppoggio2 As New DataTable

        ' Active loans of company cIdAzienda, ordered by description. This ordering sets the order
        ' of the rows.
        RiempiDataTable(cDataAppoggio, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cDataAppoggio.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(mFoglio) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        ' Wipes rows 3 to 300 in column A and in columns C through BJ before writing, so rows from
        ' a longer earlier run do not survive. C is column 3 and BJ is column 62, which is exactly
        ' 60 columns. Column B is not touched.
        mCelle = "A3:A300"
        xWorkSheet.Clear(xWorkSheet(mCelle))
        mCelle = "C3:BJ300"
        xWorkSheet.Clear(xWorkSheet(mCelle))

        For Each cRow As DataRow In cDataAppoggio.Rows
            mRow = "A" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("DESCRIZIONE"))

            ' Same pivot pattern as the economic forecasts, applied to the QUOTA_CAPITALE amounts
            ' of one loan.
            mSelect = "SELECT        *" & vbCrLf &
"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE" & vbCrLf &
"                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
"                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cRow.Item("ID").ToString & ")" & vbCrLf &
"                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            cDataAppoggio2.Clear()

            RiempiDataTable(cDataAppoggio2, mSelect)

            mCurrCol = xcl.ConvertToNumber(mColonna)

            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            xWorkSheet.Clear(xWorkSheet(mCelle))

            Try
                mRowApp = cDataAppoggio2.Rows(0)
                For x As Integer = 1 To mLastCol
                    mCol = xcl.ConvertToLetter(mCurrCol) & mRigaPartenza.ToString
                    If IsDBNull(mRowApp.Item(cNomiColonne(x))) = False Then
                        xcl.ScriviNumero(mCol, mRowApp.Item(cNomiColonne(x)))
                    End If
                    mCurrCol = mCurrCol + 1
                Next
            Catch ex As Exception

            End Try
            mRigaPartenza = mRigaPartenza + 1

            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Same export as the principal version, reading its layout from row 24 and pivoting the
    ''' ONERI_FINANZIARI amounts of each active loan.
    ''' </summary>
    Public Sub InserisciFinanziamentiBancariOneriFinanziari()
        Dim mRow As String = ""
        Dim mCol As String = ""
        Dim mCurrCol As Short = 0
        Dim mLastCol As Short = 60
        Dim mFoglio As String
        Dim mCelle As String

        Dim mRigaPartenza As Short
        Dim mColonna As String

        Dim mLetteraUltimaColonnaDestinazione As String
        Dim mStringaConversione As String

        xcl.VaiAFoglio("BCTool")
        mFoglio = xcl.LeggiTesto("F24") & cSuffissoFoglio
        ' The start row is read before the sheet name check, while BCTool is still the active
        ' sheet.
        mRigaPartenza = xcl.LeggiNumero("H24")

        mColonna = xcl.LeggiTesto("G24")
        mLetteraUltimaColonnaDestinazione = ""
        mLetteraUltimaColonnaDestinazione = xcl.ConvertToLetter(xcl.ConvertToNumber(mColonna) + mLastCol - 1)
        If Len(Trim(mFoglio)) = 0 Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        Dim mSelect As String = ""
        Dim cDataAppoggio As New DataTable
        Dim mRowApp As DataRow
        Dim cDataAppoggio2 As New DataTable

        RiempiDataTable(cDataAppoggio, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_FIN_BANCA] WHERE ATTIVO=1 AND ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Finanziamenti Bancari - Oneri Finanziari"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cDataAppoggio.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(mFoglio) = False Then
            MsgBox("Il foglio per i Finanziamenti Bancari (Oneri Finanziari) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        Dim mCurrCella As String
        mCurrCella = "A3:A300"
        xWorkSheet.Clear(xWorkSheet(mCurrCella))
        mCurrCella = "C3:BJ300"
        xWorkSheet.Clear(xWorkSheet(mCurrCella))

        For Each cRow As DataRow In cDataAppoggio.Rows
            mRow = "A" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("DESCRIZIONE"))

            ' Pivots the financial charges of one loan for the current company into one row keyed
            ' by the dates in cStringaColonne.
            mSelect = "SELECT        *" & vbCrLf &
"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.ONERI_FINANZIARI" & vbCrLf &
"                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
"                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & cRow.Item("ID").ToString & ")" & vbCrLf &
"                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(ONERI_FINANZIARI) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            cDataAppoggio2.Clear()
            RiempiDataTable(cDataAppoggio2, mSelect)

            mCurrCol = xcl.ConvertToNumber(mColonna)
            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            xWorkSheet.Clear(xWorkSheet(mCelle))

            Try
                mRowApp = cDataAppoggio2.Rows(0)
                For x As Integer = 1 To mLastCol
                    mCol = xcl.ConvertToLetter(mCurrCol) & mRigaPartenza.ToString
                    If IsDBNull(mRowApp.Item(cNomiColonne(x))) = False Then
                        xcl.ScriviNumero(mCol, mRowApp.Item(cNomiColonne(x)))
                    End If
                    mCurrCol = mCurrCol + 1
                Next
            Catch ex As Exception

            End Try
            mRigaPartenza = mRigaPartenza + 1
            pb1.PerformStep()
            Application.DoEvents()

        Next
    End Sub
    ''' <summary>
    ''' Exports the penalties and interest on tax debts, using the layout in row 26 of BCTool and
    ''' the SAN_INT amounts of each tax item.
    ''' </summary>
    Public Sub InserisciDebitiTributariOneriFinanziari()
        Dim mRow As String = ""
        Dim mCol As String = ""
        Dim mCurrCol As Short = 0
        Dim mLastCol As Short = 60
        Dim mFoglio As String
        Dim mCelle As String

        Dim mRigaPartenza As Short
        Dim mColonna As String
        Dim mLetteraUltimaColonnaDestinazione As String

        Dim mStringaConversione As String


        xcl.VaiAFoglio("BCTool")
        mFoglio = xcl.LeggiTesto("F26") & cSuffissoFoglio
        If Len(Trim(mFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        mColonna = xcl.LeggiTesto("G26")
        mLetteraUltimaColonnaDestinazione = ""
        mLetteraUltimaColonnaDestinazione = xcl.ConvertToLetter(xcl.ConvertToNumber(mColonna) + mLastCol - 1)
        mRigaPartenza = xcl.LeggiNumero("H26")

        Dim mSelect As String = ""

        Dim cDataAppoggio As New DataTable
        Dim mRowApp As DataRow
        Dim cDataAppoggio2 As New DataTable
        ' Unlike the loan list, this query has no ATTIVO filter, so every tax item of the company
        ' gets a row.
        RiempiDataTable(cDataAppoggio, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Sanzioni e Interessi"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cDataAppoggio.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(mFoglio) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Sanzioni e Interessi) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        mCelle = "A3:A300"
        xWorkSheet.Clear(xWorkSheet(mCelle))
        mCelle = "C3:BJ300"
        xWorkSheet.Clear(xWorkSheet(mCelle))

        For Each cRow As DataRow In cDataAppoggio.Rows
            mRow = "A" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("DESCRIZIONE"))

            mSelect = "SELECT        *" & vbCrLf &
"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.SAN_INT" & vbCrLf &
"                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
"                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cRow.Item("ID").ToString & ")" & vbCrLf &
"                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(SAN_INT) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            cDataAppoggio2.Clear()
            RiempiDataTable(cDataAppoggio2, mSelect)

            mCurrCol = xcl.ConvertToNumber(mColonna)
            ' Blanks the period cells of the current row before the pivot values are written.
            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            xWorkSheet.Clear(xWorkSheet(mCelle))
            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            xWorkSheet.Clear(xWorkSheet(mCelle))

            Try
                mRowApp = cDataAppoggio2.Rows(0)
                For x As Integer = 1 To mLastCol
                    mCol = xcl.ConvertToLetter(mCurrCol) & mRigaPartenza.ToString
                    If IsDBNull(mRowApp.Item(cNomiColonne(x))) = False Then
                        xcl.ScriviNumero(mCol, mRowApp.Item(cNomiColonne(x)))
                    End If
                    mCurrCol = mCurrCol + 1
                Next
            Catch ex As Exception

            End Try
            mRigaPartenza = mRigaPartenza + 1
            pb1.PerformStep()
            Application.DoEvents()

        Next
    End Sub
    ''' <summary>
    ''' Exports the principal of tax debts, using the layout in row 25 of BCTool and the
    ''' QUOTA_CAPITALE amounts of each tax item.
    ''' </summary>
    Public Sub InserisciDebitiTributariQuotaCapitale()
        Dim mRow As String = ""
        Dim mCol As String = ""
        Dim mCurrCol As Short = 0
        Dim mLastCol As Short = 60
        Dim mFoglio As String
        Dim mCelle As String
        Dim mRigaPartenza As Short
        Dim mColonna As String
        Dim mLetteraUltimaColonnaDestinazione As String
        Dim mStringaConversione As String

        xcl.VaiAFoglio("BCTool")
        mFoglio = xcl.LeggiTesto("F25") & cSuffissoFoglio
        If Len(Trim(mFoglio)) = 0 Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        mColonna = xcl.LeggiTesto("G25")
        mLetteraUltimaColonnaDestinazione = ""
        mLetteraUltimaColonnaDestinazione = xcl.ConvertToLetter(xcl.ConvertToNumber(mColonna) + mLastCol - 1)
        mRigaPartenza = xcl.LeggiNumero("H25")
        Dim mSelect As String = ""
        Dim cDataAppoggio As New DataTable
        Dim mRowApp As DataRow
        Dim cDataAppoggio2 As New DataTable
        RiempiDataTable(cDataAppoggio, "SELECT TOP (100) PERCENT [ID], [DESCRIZIONE] FROM [PREVISIONALI_TRIB] WHERE ID_AZIENDA=" & cIdAzienda.ToString & " ORDER BY DESCRIZIONE")
        lblInserimento.Text = "Inserimento Previsionali Debiti Tributari - Quota Capitale"
        pb1.EditValue = 0
        pb1.Properties.Maximum = cDataAppoggio.Rows.Count
        pb1.Properties.Minimum = 0
        pb1.Properties.Step = 1
        pb1.Properties.PercentView = True

        If xcl.VaiAFoglio(mFoglio) = False Then
            MsgBox("Il foglio per i Debiti Tributari (Quota Capitale) non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If

        mCelle = "A3:A300"
        xWorkSheet.Clear(xWorkSheet(mCelle))
        mCelle = "C3:BJ300"
        xWorkSheet.Clear(xWorkSheet(mCelle))

        For Each cRow As DataRow In cDataAppoggio.Rows
            mRow = "A" & mRigaPartenza.ToString
            xcl.ScriviTesto(mRow, cRow.Item("DESCRIZIONE"))

            mSelect = "SELECT        *" & vbCrLf &
"FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_TRIB_DATI.DATA, dbo.PREVISIONALI_TRIB_DATI.QUOTA_CAPITALE" & vbCrLf &
"                          FROM            dbo.PREVISIONALI_TRIB_DATI" & vbCrLf &
"                          WHERE        (dbo.PREVISIONALI_TRIB_DATI.ID_AZIENDA = " & cIdAzienda.ToString & ") AND (dbo.PREVISIONALI_TRIB_DATI.ID_PREVISIONALE_TRIB = " & cRow.Item("ID").ToString & ")" & vbCrLf &
"                          ORDER BY dbo.PREVISIONALI_TRIB_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

            cDataAppoggio2.Clear()
            RiempiDataTable(cDataAppoggio2, mSelect)

            mCurrCol = xcl.ConvertToNumber(mColonna)

            mCelle = mColonna & mRigaPartenza.ToString & ":" & mLetteraUltimaColonnaDestinazione & mRigaPartenza.ToString
            xWorkSheet.Clear(xWorkSheet(mCelle))

            Try
                mRowApp = cDataAppoggio2.Rows(0)
                For x As Integer = 1 To mLastCol
                    mCol = xcl.ConvertToLetter(mCurrCol) & mRigaPartenza.ToString
                    If IsDBNull(mRowApp.Item(cNomiColonne(x))) = False Then
                        xcl.ScriviNumero(mCol, mRowApp.Item(cNomiColonne(x)))
                    End If
                    mCurrCol = mCurrCol + 1
                Next
            Catch ex As Exception

            End Try
            mRigaPartenza = mRigaPartenza + 1
            pb1.PerformStep()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Writes one budget's monthly values into whatever sheet is currently active, one row per
    ''' budget-enabled account. The caller must therefore switch sheets first. Values start at
    ''' column vColonna and row vRiga.
    ''' </summary>
    Public Sub ScriviRigaPrevisionale(vIdBudget As Long, vNomeFoglio As String, vColonna As String, vRiga As String, vTitolo As String, vColonne As Short)
        Dim cDataApp As New DataTable
        Dim cRow As DataRow
        Dim cDataApp2 As New DataTable
        Dim vRows() As DataRow
        Dim vRow As DataRow
        Dim xStr As String
        Dim vRigaCorrente As Short
        Dim vNomeCampo2 As String
        Dim vCella As String
        Dim vColonnaAppoggio As Integer

        ' Accounts with CE=1 and BUDGET=1 in the company's plan version, ordered by ORDINE. This
        ' list decides how many rows are used and in what order.
        xStr = "SELECT ID FROM BPE_PC WHERE CE=1 and BUDGET=1 AND ID_BPE_VER=" & cAziende.ID_BPE_VER.ToString & " ORDER BY ORDINE"
        RiempiDataTable(cDataApp, xStr)

        ' Loads every line of the budget once. Each account is then matched in memory rather than
        ' with a query per row.
        xStr = "SELECT * FROM BUDGET_RIGHE WHERE ID_BUDGET=" & vIdBudget.ToString
        RiempiDataTable(cDataApp2, xStr)

        ' vRiga is a String, so this relies on an implicit conversion to Short. A non-numeric
        ' value fails here.
        vRigaCorrente = vRiga
        For Each cRow In cDataApp.Rows
            ' When several budget lines reference the same account, only the first match
            ' (vRows(0)) is written.
            vRows = cDataApp2.Select("ID_BPE_PC = " & cRow.Item("ID").ToString)
            If vRows.Count > 0 Then
                For x As Integer = 1 To vColonne
                    ' Builds the month field name with two digits. For example, x = 3 gives "M03".
                    vNomeCampo2 = "M" & Format(x, "00")
                    ' With a start column that converts to 5, month 3 lands in column 5 + 3 - 1 =
                    ' 7.
                    vColonnaAppoggio = xcl.ConvertToNumber(vColonna) + x - 1
                    vCella = xcl.ConvertToLetter(vColonnaAppoggio) & vRigaCorrente.ToString
                    vRow = vRows(0)
                    xcl.ScriviNumero(vCella, vRow.Item(vNomeCampo2))
                Next
            End If
            ' Moves down one row for every account, even one with no budget line. That account's
            ' row is left unwritten.
            vRigaCorrente = vRigaCorrente + 1
        Next
    End Sub
    ''' <summary>
    ''' Writes a single date into the cell whose sheet, column and row are configured in row 3 of
    ''' BCTool.
    ''' </summary>
    Public Sub InserisciData(vData As Date)
        xcl.VaiAFoglio("BCTool")
        ' Unlike the other exports, no cSuffissoFoglio is appended to this sheet name.
        Dim vNomeFoglio As String = xcl.LeggiTesto("F3")
        Dim vColonna = xcl.LeggiTesto("G3")
        Dim vRiga As Short = xcl.LeggiNumero("H3")
        Dim vCella As String
        vCella = vColonna & vRiga.ToString

        If xcl.VaiAFoglio(vNomeFoglio) = False Then
            MsgBox("Il foglio per la data non è stato trovato", MsgBoxStyle.Critical, cApplicationName)
            Exit Sub
        End If
        ' Written only after the switch to the configured sheet has succeeded, so the date never
        ' lands on BCTool.
        xcl.ScriviData(vCella, vData)
    End Sub
    ''' <summary>
    ''' Reads the budget layout from row 19 of BCTool and hands the actual writing to ScriviBudget.
    ''' </summary>
    Public Sub InserisciBudget(vIdBudget As Long, vTitolo As String)
        Dim vSelect As String = "SELECT        TOP (100) PERCENT dbo.BUDGET_RIGHE.ID, dbo.BPE_PC.CONTO, dbo.BPE_PC.DESCRIZIONE, dbo.BPE_PC.TIPO, dbo.BPE_CAT.CATEGORIA, dbo.BUDGET_RIGHE.ID_BPE_PC, dbo.BUDGET_RIGHE.ID_BUDGET, " &
                                vbCrLf & "                         dbo.BUDGET_RIGHE.M01, dbo.BUDGET_RIGHE.M02, dbo.BUDGET_RIGHE.M04, dbo.BUDGET_RIGHE.M03, dbo.BUDGET_RIGHE.M05, dbo.BUDGET_RIGHE.M06, dbo.BUDGET_RIGHE.M08, dbo.BUDGET_RIGHE.M07, " &
                                vbCrLf & "                         dbo.BUDGET_RIGHE.M10, dbo.BUDGET_RIGHE.M12, dbo.BUDGET_RIGHE.M11, dbo.BUDGET_RIGHE.M09, dbo.BUDGET_RIGHE.IMPORTO " &
                                vbCrLf & "FROM            dbo.BPE_CAT RIGHT OUTER JOIN" &
                                vbCrLf & "                         dbo.BPE_PC ON dbo.BPE_CAT.ID = dbo.BPE_PC.ID_CAT RIGHT OUTER JOIN" &
                                vbCrLf & "                         dbo.BUDGET_RIGHE ON dbo.BPE_PC.ID = dbo.BUDGET_RIGHE.ID_BPE_PC" &
                                vbCrLf & "WHERE        (dbo.BUDGET_RIGHE.ID_BUDGET = " & vIdBudget.ToString & ")" &
                                vbCrLf & "ORDER BY dbo.BPE_PC.ORDINE"

        xcl.VaiAFoglio("BCTool")

        ' The sheet name gets the same suffix as the forecast sheets.
        Dim vNomeFoglio As String = xcl.LeggiTesto("F19") & cSuffissoFoglio
        Dim vColonna As String = xcl.LeggiTesto("G19")
        Dim vRiga As Short = xcl.LeggiNumero("H19")
        ' Passes 12 month columns and the company's plan version. The sheet is not activated here,
        ' so any switch is left to ScriviBudget.
        ScriviBudget(vIdBudget, vNomeFoglio, vColonna, vRiga, vTitolo, 12, cAziende.ID_BPE_VER)
    End Sub


End Class
