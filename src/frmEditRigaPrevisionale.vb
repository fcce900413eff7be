''' <summary>
''' Edits the twelve monthly amounts of one forecast line for one ID_BPE_PC entry and year, loading
''' them from and saving them to PREVISIONALI_ECONOMICI_DATI. Setting ID_PREVISIONALE drives the
''' load: it reads the header record, builds year-based column names, fills the CONTO and
''' DESCRIZIONE fields and then runs a pivot query that puts each month's amount into its editor.
''' The user can type months directly, or spread valImporto evenly or by the per-month percentages
''' m01 to m12, and every month editor recomputes valTotale when it changes. Conferma rewrites the
''' stored rows, saves the total into the header and hides the form with Tag set, while ANNULLA only
''' hides it.
''' </summary>
Public Class frmEditRigaPrevisionale

    ''' <summary>
    ''' Result holder for ValoriInseriti; only that property reads or writes it.
    ''' </summary>
    Private cVI As Boolean = False

    ''' <summary>
    ''' Pivot column names per month, filled by CreaNomiColonna at indexes 1 to 12 while index 0 is
    ''' never set. RecuperaValori reads result columns by these names, and ScriviDatiPrevisionali
    ''' turns them into the DATA value of each inserted row.
    ''' </summary>
    Private cNomiColonne(12) As String

    ''' <summary>
    ''' Bracketed, comma-separated list of the same twelve names, used as the IN list of the PIVOT.
    ''' </summary>
    Private cStringaColonne As String

    Private cAnno As Short = 0

    Private cIdAzienda As Long = 0

    Private cIdBpePc As Long = 0

    Private cIdPrevisionale As Long = 0

    ''' <summary>
    ''' Header record, located when ID_PREVISIONALE is set and located again before the total is
    ''' saved.
    ''' </summary>
    Private cPrevisionale As New clsPREVISIONALI


    Private Sub frmEditRigaPrevisionale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public WriteOnly Property ID_PREVISIONALE As Long
        Set(value As Long)

            ' The id must be stored before the other setters run, because the ID_AZIENDA setter
            ' ends in RecuperaValori, which filters on it.
            cIdPrevisionale = value

            cPrevisionale.Locate(value)

            ' Order matters here: ANNO builds the column names and ID_BPE_PC stores cIdBpePc, and
            ' both are needed by the query that the ID_AZIENDA setter runs last. Moving ID_AZIENDA
            ' earlier would query with stale names or ids.
            ANNO = cPrevisionale.ANNO

            ID_BPE_PC = cPrevisionale.ID_BPE_PC

            ID_AZIENDA = cPrevisionale.ID_AZIENDA

        End Set
    End Property

    Public WriteOnly Property ANNO As Short
        Set(value As Short)
            cAnno = value
            ' Column names depend only on the year, so they are rebuilt whenever the year changes.
            CreaNomiColonna()
        End Set

    End Property

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)

            cIdAzienda = value

            ' Setting the company triggers the load of the month values, so it has to come after
            ' the year, the forecast id and ID_BPE_PC are known.
            RecuperaValori()

        End Set
    End Property

    Public Sub RecuperaValori()

        Dim cSql As String

        ' The inner query lists DATA with its amount, and PIVOT turns each DATA value named in
        ' cStringaColonne into a column holding avg(IMPORTO), giving one row with twelve month
        ' columns. TOP (100) PERCENT is present because SQL Server rejects ORDER BY inside a
        ' derived table without TOP.
        cSql = "SELECT * FROM ( " & vbCrLf
        cSql += "SELECT        TOP (100) PERCENT DATA, IMPORTO" & vbCrLf
        cSql += "FROM            dbo.PREVISIONALI_ECONOMICI_DATI" & vbCrLf
        cSql += "WHERE        (ID_BPE_PC = " & cIdBpePc.ToString & ") AND (ID_PREVISIONALE = " & cIdPrevisionale.ToString & ")" & vbCrLf
        cSql += "ORDER BY DATA" & vbCrLf
        cSql += ") as source_table PIVOT (avg(importo) FOR DATA IN " & cStringaColonne & ") AS PIVOTTABLE"

        Dim cRow As DataRow

        Dim tabella As New DataTable

        RiempiDataTable(tabella, cSql)

        Try

            ' A month with no stored row comes back as NULL, and its editor keeps its current
            ' value. If the pivot yields no row, Rows(0) throws, the handler catches it and no
            ' editor changes.
            cRow = tabella.Rows(0)

            If Not IsDBNull(cRow(cNomiColonne(1))) Then
                valGEN.Value = CDec(cRow(cNomiColonne(1)))
            End If

            If Not IsDBNull(cRow(cNomiColonne(2))) Then
                valFEB.Value = CDec(cRow(cNomiColonne(2)))
            End If

            If Not IsDBNull(cRow(cNomiColonne(3))) Then
                valMAR.Value = CDec(cRow(cNomiColonne(3)))
            End If

            If Not IsDBNull(cRow(cNomiColonne(4))) Then
                valAPR.Value = CDec(cRow(cNomiColonne(4)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(5))) Then
                valMAG.Value = CDec(cRow(cNomiColonne(5)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(6))) Then
                valGIU.Value = CDec(cRow(cNomiColonne(6)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(7))) Then
                valLUG.Value = CDec(cRow(cNomiColonne(7)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(8))) Then
                valAGO.Value = CDec(cRow(cNomiColonne(8)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(9))) Then
                valSET.Value = CDec(cRow(cNomiColonne(9)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(10))) Then
                valOTT.Value = CDec(cRow(cNomiColonne(10)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(11))) Then
                valNOV.Value = CDec(cRow(cNomiColonne(11)))
            End If
            If Not IsDBNull(cRow(cNomiColonne(12))) Then
                valDIC.Value = CDec(cRow(cNomiColonne(12)))
            End If

        Catch ex As Exception

        End Try


    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Percentage editors start from the xPerc values that Conferma writes, so the percentages
        ' last confirmed appear again when a new instance of this form is built.
        m01.Value = CDec(xPerc01)
        m02.Value = CDec(xPerc02)
        m03.Value = CDec(xPerc03)
        m04.Value = CDec(xPerc04)
        m05.Value = CDec(xPerc05)
        m06.Value = CDec(xPerc06)
        m07.Value = CDec(xPerc07)
        m08.Value = CDec(xPerc08)
        m09.Value = CDec(xPerc09)
        m10.Value = CDec(xPerc10)
        m11.Value = CDec(xPerc11)
        m12.Value = CDec(xPerc12)

    End Sub

    Public Sub CreaNomiColonna()

        ' Marks that at least one name is already in the string, so a comma goes before every name
        ' except the first.
        Dim xValori As Boolean = False
        ' creo la stringa con i nomi delle colonne da inserire nella query
        cStringaColonne = "("

        For ccx As Integer = 1 To 12

            If xValori Then
                cStringaColonne += ","
            End If

            ' Each name is the year digits followed by the two-digit month, so with Y as the year
            ' the list reads ([Y01],[Y02],...,[Y12]).
            cNomiColonne(ccx) = cAnno.ToString & ccx.ToString("00")
            cStringaColonne += "[" & cNomiColonne(ccx) & "]"
            xValori = True

        Next

        cStringaColonne += ")"

    End Sub

    ' parte con le routine dei valori da inserire

    Public ReadOnly Property ValoriInseriti() As Boolean
        Get


            ' cVI is set back to False on each read, so this reflects the current month values.
            ' Negative or zero months do not count.
            cVI = False
            ' One positive month is enough; the later checks can only set cVI to True again, never
            ' back to False.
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

            Return cVI
        End Get

    End Property


    ' routine per calcolare il totale dell'anno previsionale

    ReadOnly Property IMPORTO As Decimal
        Get
            ' Same sum as CalcolaTotale, read live from the editors; DistribuisciPercentuale uses
            ' it to measure the rounding gap after spreading.
            Return valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value
        End Get
    End Property

    WriteOnly Property ID_BPE_PC As Long
        Set(value As Long)

            Dim cBpePc As New clsBPE_PC

            ' Loads the ID_BPE_PC record so its CONTO and DESCRIZIONE can be shown; this setter
            ' does not reload the month values.
            cBpePc.Locate(value)

            cIdBpePc = value

            txtConto.Text = cBpePc.CONTO
            txtDescrizione.Text = cBpePc.DESCRIZIONE

        End Set
    End Property

    ''' <summary>
    ''' vM01 to vM12 map in order to valGEN through valDIC, reading and writing the editor Value
    ''' directly with no checks.
    ''' </summary>
    Property vM01 As Decimal
        Get
            Return valGEN.Value
        End Get
        Set(value As Decimal)
            valGEN.Value = value
        End Set
    End Property

    Property vM02 As Decimal
        Get
            Return valFEB.Value
        End Get
        Set(value As Decimal)
            valFEB.Value = value
        End Set
    End Property

    Property vM03 As Decimal
        Get
            Return valMAR.Value
        End Get
        Set(value As Decimal)
            valMAR.Value = value
        End Set
    End Property

    Property vM04 As Decimal
        Get
            Return valAPR.Value
        End Get
        Set(value As Decimal)
            valAPR.Value = value
        End Set
    End Property

    Property vM05 As Decimal
        Get
            Return valMAG.Value
        End Get
        Set(value As Decimal)
            valMAG.Value = value
        End Set
    End Property

    Property vM06 As Decimal
        Get
            Return valGIU.Value
        End Get
        Set(value As Decimal)
            valGIU.Value = value
        End Set
    End Property

    Property vM07 As Decimal
        Get
            Return valLUG.Value
        End Get
        Set(value As Decimal)
            valLUG.Value = value
        End Set
    End Property

    Property vM08 As Decimal
        Get
            Return valAGO.Value
        End Get
        Set(value As Decimal)
            valAGO.Value = value
        End Set
    End Property

    Property vM09 As Decimal
        Get
            Return valSET.Value
        End Get
        Set(value As Decimal)
            valSET.Value = value
        End Set
    End Property

    Property vM10 As Decimal
        Get
            Return valOTT.Value
        End Get
        Set(value As Decimal)
            valOTT.Value = value
        End Set
    End Property

    Property vM11 As Decimal
        Get
            Return valNOV.Value
        End Get
        Set(value As Decimal)
            valNOV.Value = value
        End Set
    End Property

    Property vM12 As Decimal
        Get
            Return valDIC.Value
        End Get
        Set(value As Decimal)
            valDIC.Value = value
        End Set
    End Property


    Sub DistribuisciUniformemente()

        Dim iUnix As Decimal

        ' December takes what the other months leave, so the months add up to valImporto. For
        ' example, 1000 / 12 = 83.33 gives 83 per month and 87 in December. Math.Round on
        ' Decimal rounds halves to even, so 6.5 gives 6.
        iUnix = Math.Round(valImporto.Value / 12, 0)

        valGEN.Value = iUnix
        valFEB.Value = iUnix
        valMAR.Value = iUnix
        valAPR.Value = iUnix
        valMAG.Value = iUnix
        valGIU.Value = iUnix
        valLUG.Value = iUnix
        valAGO.Value = iUnix
        valSET.Value = iUnix
        valOTT.Value = iUnix
        valNOV.Value = iUnix
        valDIC.Value = valImporto.Value - iUnix * 11

    End Sub

    ''' <summary>
    ''' Same effect as SimpleButton5_Click; DistribuisciPercentuale calls it so that months with no
    ''' percentage end at zero instead of keeping old values.
    ''' </summary>
    Sub AzzeraImporti()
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
    End Sub


    Sub DistribuisciPercentuale()

        Dim xFloat As Decimal = 0
        Dim oDecimal As Decimal

        Dim iTotale As Decimal = valImporto.Value

        AzzeraImporti()

        ' The total is divided by 100 and multiplied in Decimal, so large totals keep their
        ' precision. For example, a total of 1000 at 8 percent gives 10 * 8 = 80.
        xFloat = m01.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valGEN.Value = oDecimal
        xFloat = m02.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valFEB.Value = oDecimal
        xFloat = m03.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valMAR.Value = oDecimal
        xFloat = m04.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valAPR.Value = oDecimal
        xFloat = m05.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valMAG.Value = oDecimal
        xFloat = m06.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valGIU.Value = oDecimal
        xFloat = m07.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valLUG.Value = oDecimal
        xFloat = m08.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valAGO.Value = oDecimal
        xFloat = m09.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valSET.Value = oDecimal
        xFloat = m10.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valOTT.Value = oDecimal
        xFloat = m11.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valNOV.Value = oDecimal
        xFloat = m12.Value : If xFloat > 0 Then oDecimal = Math.Round(iTotale / 100 * xFloat, 0) : valDIC.Value = oDecimal

        ' With percentages totalling 100, the rounding difference goes to the last month with a share.
        If m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value + m12.Value = 100 Then
            ' The gap between the requested total and the sum of the rounded months goes to the
            ' last month with a positive share, searched from m12 backwards. For example, a total
            ' of 7 at 50 percent in m01 and m02 rounds 3.5 to 4 twice, giving 8, so the gap of -1
            ' goes to valFEB, leaving 4 and 3. With a sum under 100, which SimpleButton2 allows,
            ' no gap is added and the months total less than valImporto.
            oDecimal = iTotale - IMPORTO
            If m12.Value > 0 Then
                valDIC.Value += oDecimal
            ElseIf m11.Value > 0 Then
                valNOV.Value += oDecimal
            ElseIf m10.Value > 0 Then
                valOTT.Value += oDecimal
            ElseIf m09.Value > 0 Then
                valSET.Value += oDecimal
            ElseIf m08.Value > 0 Then
                valAGO.Value += oDecimal
            ElseIf m07.Value > 0 Then
                valLUG.Value += oDecimal
            ElseIf m06.Value > 0 Then
                valGIU.Value += oDecimal
            ElseIf m05.Value > 0 Then
                valMAG.Value += oDecimal
            ElseIf m04.Value > 0 Then
                valAPR.Value += oDecimal
            ElseIf m03.Value > 0 Then
                valMAR.Value += oDecimal
            ElseIf m02.Value > 0 Then
                valFEB.Value += oDecimal
            ElseIf m01.Value > 0 Then
                valGEN.Value += oDecimal
            End If
        End If

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click

        ' Clears the months only; valImporto and the percentages stay as they are.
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

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        ' A zero total is refused before either spread, since both would only produce zeros.
        If valImporto.Value = 0 Then
            MsgBox("Inserire l'importo totale da distribuire", MsgBoxStyle.OkOnly, cApplicationName)
            Exit Sub
        End If

        If optPercentuale.Checked Then

            ' Only a sum above 100 is refused; a smaller sum is spread as it is and leaves part of
            ' the total unassigned.
            If m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value + m12.Value > 100 Then
                MsgBox("La somma delle percentuali non può superare il valore di 100", MsgBoxStyle.OkOnly, cApplicationName)
                Exit Sub
            End If

            DistribuisciPercentuale()

        Else

            DistribuisciUniformemente()

        End If

    End Sub

    ''' <summary>
    ''' Every month editor routes to CalcolaTotale, so valTotale follows any change to a month.
    ''' </summary>
    Private Sub valGEN_EditValueChanged(sender As Object, e As EventArgs) Handles valGEN.EditValueChanged
        CalcolaTotale()
    End Sub

    ''' <summary>
    ''' Changes to any of m01 to m12, including m12 itself, recompute m12 as the remainder to 100.
    ''' </summary>
    Private Sub m01_EditValueChanged(sender As Object, e As EventArgs) Handles m01.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m02_EditValueChanged(sender As Object, e As EventArgs) Handles m02.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m03_EditValueChanged(sender As Object, e As EventArgs) Handles m03.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m04_EditValueChanged(sender As Object, e As EventArgs) Handles m04.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m05_EditValueChanged(sender As Object, e As EventArgs) Handles m05.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m06_EditValueChanged(sender As Object, e As EventArgs) Handles m06.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m07_EditValueChanged(sender As Object, e As EventArgs) Handles m07.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m08_EditValueChanged(sender As Object, e As EventArgs) Handles m08.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m09_EditValueChanged(sender As Object, e As EventArgs) Handles m09.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m10_EditValueChanged(sender As Object, e As EventArgs) Handles m10.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m11_EditValueChanged(sender As Object, e As EventArgs) Handles m11.EditValueChanged
        Calcolapercentuale()
    End Sub

    Private Sub m12_EditValueChanged(sender As Object, e As EventArgs) Handles m12.EditValueChanged
        Calcolapercentuale()
    End Sub


    ' routine per visualizzare le percentuali

    Sub Calcolapercentuale()

        ' m12 is derived rather than entered: it becomes 100 minus the first eleven. For example,
        ' eleven months at 8 sum to 88 and m12 becomes 12. Above 100 there is no valid remainder,
        ' so m12 is set to 0 and the panel turns red.
        If CSng(m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value) <= 100 Then
            m12.Value = 100 - (m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value)
            pan.BackColor = Color.Green
        Else
            m12.Value = 0
            pan.BackColor = Color.Red
        End If

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Conferma()
    End Sub

    Sub Conferma()

        ' Percentages are stored as Single into the xPerc values, which the constructor reads back
        ' into the editors.
        xPerc01 = CSng(m01.Value)
        xPerc02 = CSng(m02.Value)
        xPerc03 = CSng(m03.Value)
        xPerc04 = CSng(m04.Value)
        xPerc05 = CSng(m05.Value)
        xPerc06 = CSng(m06.Value)
        xPerc07 = CSng(m07.Value)
        xPerc08 = CSng(m08.Value)
        xPerc09 = CSng(m09.Value)
        xPerc10 = CSng(m10.Value)
        xPerc11 = CSng(m11.Value)
        xPerc12 = CSng(m12.Value)

        ' Data is written before Hide, so if saving throws, the form stays visible and Tag is not
        ' set.
        ScriviDatiPrevisionali()

        ' Tag C marks this exit, against A in ANNULLA; Hide rather than Close keeps the instance
        ' and its editor values readable afterwards.
        Me.Tag = "C"
        Me.Hide()

    End Sub

    Sub ScriviDatiPrevisionali()

        ' Every stored month of this forecast is deleted first, filtered only by ID_PREVISIONALE
        ' and not by ID_BPE_PC, and the current months are then inserted, so a save replaces
        ' rather than merges.
        EseguiSql("DELETE FROM PREVISIONALI_ECONOMICI_DATI WHERE ID_PREVISIONALE=" & cIdPrevisionale.ToString)

        Dim cPrevisionaleDati As New clsPREVISIONALI_DATI
        Dim cImporto As Decimal

        ' One object is reused for all inserts: the ids and year are set once and only MESE, DATA
        ' and IMPORTO change on each pass.
        cPrevisionaleDati.ID_PREVISIONALE = cIdPrevisionale
        cPrevisionaleDati.ID_AZIENDA = cIdAzienda
        cPrevisionaleDati.ID_BPE_PC = cIdBpePc
        cPrevisionaleDati.ANNO = cAnno

        For ccMese As Integer = 1 To 12

            Select Case ccMese
                Case 1
                    cImporto = valGEN.Value
                Case 2
                    cImporto = valFEB.Value
                Case 3
                    cImporto = valMAR.Value
                Case 4
                    cImporto = valAPR.Value
                Case 5
                    cImporto = valMAG.Value
                Case 6
                    cImporto = valGIU.Value
                Case 7
                    cImporto = valLUG.Value
                Case 8
                    cImporto = valAGO.Value
                Case 9
                    cImporto = valSET.Value
                Case 10
                    cImporto = valOTT.Value
                Case 11
                    cImporto = valNOV.Value
                Case 12
                    cImporto = valDIC.Value
            End Select


            ' Months at zero get no row, which matches the load side where a missing row pivots to
            ' NULL; negative amounts are still saved.
            If cImporto <> 0 Then

                cPrevisionaleDati.MESE = xMesiAnno(ccMese)
                ' DATA is the column name converted to an integer, the same value the PIVOT in
                ' RecuperaValori matches on when the form is opened again.
                cPrevisionaleDati.DATA = CInt(cNomiColonne(ccMese))
                cPrevisionaleDati.IMPORTO = cImporto
                cPrevisionaleDati.Inserisci(0)

            End If

        Next

        cPrevisionale.Locate(cIdPrevisionale)
        ' The header total comes from valTotale, which CalcolaTotale keeps equal to the sum of the
        ' twelve months.
        cPrevisionale.PREVISIONALE_TOTALE = valTotale.Value
        cPrevisionale.Registra()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ANNULLA()
    End Sub

    Sub ANNULLA()
        ' Nothing is written on this path, so the stored rows stay as they were before the form
        ' opened.
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub valFEB_EditValueChanged(sender As Object, e As EventArgs) Handles valFEB.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valMAR_EditValueChanged(sender As Object, e As EventArgs) Handles valMAR.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valAPR_EditValueChanged(sender As Object, e As EventArgs) Handles valAPR.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valMAG_EditValueChanged(sender As Object, e As EventArgs) Handles valMAG.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valGIU_EditValueChanged(sender As Object, e As EventArgs) Handles valGIU.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valLUG_EditValueChanged(sender As Object, e As EventArgs) Handles valLUG.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valAGO_EditValueChanged(sender As Object, e As EventArgs) Handles valAGO.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valSET_EditValueChanged(sender As Object, e As EventArgs) Handles valSET.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valOTT_EditValueChanged(sender As Object, e As EventArgs) Handles valOTT.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valNOV_EditValueChanged(sender As Object, e As EventArgs) Handles valNOV.EditValueChanged
        CalcolaTotale()
    End Sub

    Private Sub valDIC_EditValueChanged(sender As Object, e As EventArgs) Handles valDIC.EditValueChanged
        CalcolaTotale()
    End Sub


    ''' <summary>
    ''' valTotale shows the month sum and is also what ScriviDatiPrevisionali stores as the header
    ''' total.
    ''' </summary>
    Sub CalcolaTotale()

        Dim oTotale As Decimal = valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value

        valTotale.Value = oTotale

    End Sub

    Private Sub frmEditRigaPrevisionale_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F10 runs the same path as SimpleButton3, and F9 the same path as SimpleButton4.
        If e.KeyCode = Keys.F10 Then
            Conferma()
        End If

        If e.KeyCode = Keys.F9 Then
            ANNULLA()
        End If

    End Sub

End Class
