''' <summary>
''' A dialog for one budget row: it shows an account and lets the user spread a total (valImporto)
''' over twelve monthly editors (valGEN to valDIC), either evenly or by the monthly percentages m01
''' to m12. The percentages are loaded from the shared Variabili fields when the form is built and
''' are written back only by CONFERMA, so they carry over from one opening to the next. Changing any
''' percentage runs Calcolapercentuale, which keeps m12 as the remainder up to 100. The form ends by
''' setting Tag to "C" or "A" and hiding itself, and its results stay readable through vM01 to vM12,
''' IMPORTO and ValoriInseriti.
''' </summary>
Public Class frmEditRigaBudget
    ''' <summary>
    ''' Scratch result for ValoriInseriti; each Get resets it before testing the months, so a value
    ''' from an earlier call never leaks through.
    ''' </summary>
    Private cVI As Boolean = False

    Private Sub frmEditRigaBudget_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Public Sub New()

        InitializeComponent()
        ' The percentage editors are assigned in month order with m12 last, and each assignment
        ' goes through the controls that Calcolapercentuale watches.
        m01.Value = Variabili.xPerc01
        m02.Value = Variabili.xPerc02
        m03.Value = Variabili.xPerc03
        m04.Value = Variabili.xPerc04
        m05.Value = Variabili.xPerc05
        m06.Value = Variabili.xPerc06
        m07.Value = Variabili.xPerc07
        m08.Value = Variabili.xPerc08
        m09.Value = Variabili.xPerc09
        m10.Value = Variabili.xPerc10
        m11.Value = Variabili.xPerc11
        m12.Value = Variabili.xPerc12

    End Sub

    ''' <summary>
    ''' True as soon as any month is strictly positive. All zeros gives False, and so do months
    ''' holding only negative amounts.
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

            Return cVI

        End Get
    End Property

    ''' <summary>
    ''' DistribuisciPercentuale uses this total to measure the rounding gap against valImporto.
    ''' </summary>
    Public ReadOnly Property IMPORTO As Decimal
        Get
            ' Sums the twelve months, not valImporto. After spreading 1000 evenly this returns 1000
            ' (11 × 83 + 87).
            Return valGEN.Value + valFEB.Value + valMAR.Value + valAPR.Value + valMAG.Value + valGIU.Value + valLUG.Value + valAGO.Value + valSET.Value + valOTT.Value + valNOV.Value + valDIC.Value

        End Get
    End Property

    ''' <summary>
    ''' Write-only. Setting it looks up the account through clsBPE_PC.Locate and fills the code and
    ''' description boxes; the id itself is not kept on the form.
    ''' </summary>
    Public WriteOnly Property ID_BPE_PC As Long
        Set(value As Long)
            Dim oBPE As New clsBPE_PC
            oBPE.Locate(value)
            txtConto.Text = oBPE.CONTO
            txtDescrizione.Text = oBPE.DESCRIZIONE
        End Set
    End Property

    ''' <summary>
    ''' vM01 to vM12 map one to one onto the month editors, from valGEN (month 1) to valDIC (month
    ''' 12), so the caller can preload or read the spread.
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
    ''' Uses only valImporto and ignores the percentage editors. Every month is overwritten, and
    ''' because December is derived as the remainder, x × 11 plus December always equals valImporto
    ''' exactly.
    ''' </summary>
    Public Sub DistribuisciUniformemente()
        ' Decimal Math.Round rounds halves to even, and December takes what the other months leave.
        ' 1000/12 = 83.33 gives 83 (December 87), 1002/12 = 83.5 gives 84 (December 78), and
        ' 1014/12 = 84.5 gives 84 (December 90).
        Dim x As Decimal = Math.Round(valImporto.Value / 12, 0)
        valGEN.Value = x
        valFEB.Value = x
        valMAR.Value = x
        valAPR.Value = x
        valMAG.Value = x
        valGIU.Value = x
        valLUG.Value = x
        valAGO.Value = x
        valSET.Value = x
        valOTT.Value = x
        valNOV.Value = x
        valDIC.Value = valImporto.Value - x * 11

    End Sub

    ''' <summary>
    ''' Zeroes the months and leaves valImporto and the percentages untouched.
    ''' </summary>
    Public Sub AzzeraImporti()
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

    Public Sub DistribuisciPercentuale()
        ' xPerc is Decimal, so Tot / 100 * xPerc is computed in Decimal and large totals keep
        ' their precision before rounding.
        Dim xPerc As Decimal = 0
        Dim Val As Decimal = 0
        Dim Tot As Decimal = 0

        Tot = valImporto.Value
        ' Zeroing first means months with no share end at 0 instead of keeping an earlier spread.
        ' It also means IMPORTO, used below, counts only what this run assigned.
        AzzeraImporti()

        xPerc = m01.Value
        ' A percentage of zero or less skips the month, so that month stays at 0 from
        ' AzzeraImporti.
        If xPerc > 0 Then
            ' Example: total 1001 split 50/50 gives 500.5 each, which rounds to even 500; the last
            ' month with a share then takes the missing unit.
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valGEN.Value = Val
        End If

        xPerc = m02.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valFEB.Value = Val
        End If

        xPerc = m03.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valMAR.Value = Val
        End If

        xPerc = m04.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valAPR.Value = Val
        End If

        xPerc = m05.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valMAG.Value = Val
        End If

        xPerc = m06.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valGIU.Value = Val
        End If

        xPerc = m07.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valLUG.Value = Val
        End If

        xPerc = m08.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valAGO.Value = Val
        End If

        xPerc = m09.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valSET.Value = Val
        End If

        xPerc = m10.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valOTT.Value = Val
        End If

        xPerc = m11.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valNOV.Value = Val
        End If

        xPerc = m12.Value
        If xPerc > 0 Then
            Val = Math.Round(Tot / 100 * xPerc, 0)
            valDIC.Value = Val
        End If

        ' With percentages totalling 100, the rounding difference goes to the last month with a share.
        If m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value + m12.Value = 100 Then
            ' Example: Tot 100 at 33.33, 33.33 and 33.34 gives 33, 33 and 33, so IMPORTO is 99 and
            ' Val is 1, which goes to the third month. When the percentages total less than 100,
            ' this block is skipped and the unallocated part is simply not spread.
            Val = Tot - IMPORTO
            ' The months are searched from December backwards, so the gap lands on the latest
            ' month with a positive share.
            If m12.Value > 0 Then
                valDIC.Value += Val
            ElseIf m11.Value > 0 Then
                valNOV.Value += Val
            ElseIf m10.Value > 0 Then
                valOTT.Value += Val
            ElseIf m09.Value > 0 Then
                valSET.Value += Val
            ElseIf m08.Value > 0 Then
                valAGO.Value += Val
            ElseIf m07.Value > 0 Then
                valLUG.Value += Val
            ElseIf m06.Value > 0 Then
                valGIU.Value += Val
            ElseIf m05.Value > 0 Then
                valMAG.Value += Val
            ElseIf m04.Value > 0 Then
                valAPR.Value += Val
            ElseIf m03.Value > 0 Then
                valMAR.Value += Val
            ElseIf m02.Value > 0 Then
                valFEB.Value += Val
            ElseIf m01.Value > 0 Then
                valGEN.Value += Val
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does the same as AzzeraImporti, written inline.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click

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

    ''' <summary>
    ''' Distribution button. A zero total is refused. In percentage mode, shares above 100 in total
    ''' are refused. Otherwise the percentage split runs, or the even split when percentage mode is
    ''' off.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        If valImporto.Value = 0 Then
            MsgBox("Inserire l'importo totale da distribuire", vbOKOnly, Variabili.cApplicationName)
            Exit Sub
        End If

        If optPercentuale.Checked = True Then
            ' Calcolapercentuale normally keeps this sum at 100. It exceeds 100 only when m01 to
            ' m11 alone pass 100, because m12 is then forced to 0.
            Dim x As Decimal = m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value + m12.Value
            If x > 100 Then
                MsgBox("La somma delle percentuali non può superare il valore di 100", vbOKOnly, Variabili.cApplicationName)
            Else
                Me.DistribuisciPercentuale()
            End If

            ' Leaves in every percentage-mode case, including after the error message, so the even
            ' split never runs on top of it.
            Exit Sub

        End If

        Me.DistribuisciUniformemente()

    End Sub

    Private Sub valGEN_EditValueChanged(sender As Object, e As EventArgs) Handles valGEN.EditValueChanged

    End Sub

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

    ''' <summary>
    ''' Editing m12 directly also recalculates it, so a typed twelfth share is replaced by 100 minus
    ''' the others whenever those total 100 or less.
    ''' </summary>
    Private Sub m12_EditValueChanged(sender As Object, e As EventArgs) Handles m12.EditValueChanged
        Calcolapercentuale()
    End Sub

    ''' <summary>
    ''' Rebalances m12 against the first eleven percentages and colours pan to show whether they
    ''' fit. Example: eleven shares of 8 total 88, so m12 becomes 12 and pan turns green. Eleven
    ''' shares of 10 total 110, so m12 is set to 0 and pan turns red.
    ''' </summary>
    Public Sub Calcolapercentuale()

        ' The Single sum is used only for the comparison; m12 is then computed from the control
        ' values directly.
        Dim x As Single = m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value
        If x <= 100 Then
            m12.Value = 100 - (m01.Value + m02.Value + m03.Value + m04.Value + m05.Value + m06.Value + m07.Value + m08.Value + m09.Value + m10.Value + m11.Value)
            pan.BackColor = Color.Green
        Else
            m12.Value = 0
            pan.BackColor = Color.Red
        End If

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        CONFERMA()
    End Sub

    ''' <summary>
    ''' Stores all twelve percentages for the next opening, even when no distribution was run.
    ''' </summary>
    Public Sub CONFERMA()
        ' Memorizzo le percentuali...
        Variabili.xPerc01 = m01.Value
        Variabili.xPerc02 = m02.Value
        Variabili.xPerc03 = m03.Value
        Variabili.xPerc04 = m04.Value
        Variabili.xPerc05 = m05.Value
        Variabili.xPerc06 = m06.Value
        Variabili.xPerc07 = m07.Value
        Variabili.xPerc08 = m08.Value
        Variabili.xPerc09 = m09.Value
        Variabili.xPerc10 = m10.Value
        Variabili.xPerc11 = m11.Value
        Variabili.xPerc12 = m12.Value
        ' Hide keeps the instance and its controls alive, so Tag and the month values stay
        ' readable after the dialog disappears. "C" marks confirmation here and "A" marks
        ' cancellation in ANNULLA.
        Me.Tag = "C"
        Me.Hide()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ANNULLA()
    End Sub

    ''' <summary>
    ''' Cancelling leaves Variabili unchanged, so percentage edits made in this session are
    ''' discarded.
    ''' </summary>
    Public Sub ANNULLA()
        Me.Tag = "A"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' F10 confirms and F9 cancels. Keys pressed inside child controls reach this handler only when
    ''' the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub frmEditRigaBudget_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            CONFERMA()
        End If

        If e.KeyCode = Keys.F9 Then
            ANNULLA()

        End If
    End Sub
End Class
