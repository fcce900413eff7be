' Test helpers: dialogs opened by the program's code during a test are answered here, so that a
' ShowDialog or MsgBox does not wait for a person.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestUi

    ''' <summary>Testi dei messaggi mostrati durante l'ultima ConDialoghi.</summary>
    Friend Messaggi As New List(Of String)

    ''' <summary>
    ''' Runs azione; each modal form that opens meanwhile is handed to gestore, or closed when
    ''' gestore is Nothing (a message box then answers with its default button).
    ''' </summary>
    Friend Sub ConDialoghi(azione As Action, Optional gestore As Action(Of Form) = Nothing)
        Messaggi.Clear()
        Dim visti As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso f.Visible AndAlso visti.Add(f) Then
                        Messaggi.Add(TestoDialogo(f))
                        If gestore Is Nothing Then f.Close() Else gestore(f)
                    End If
                Next
            End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Runs the control's Click handler directly, as a click on it does (also when its tab is not shown).</summary>
    Friend Sub Premi(b As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>The first control under c, at any depth, for which cond holds.</summary>
    Friend Function Trova(c As Control, cond As Func(Of Control, Boolean)) As Control
        For Each x As Control In c.Controls
            If cond(x) Then Return x
            Dim t = Trova(x, cond)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    ''' <summary>Runs a inside a condition, for answers written as one expression.</summary>
    Friend Function Fatto(a As Action) As Boolean
        a()
        Return True
    End Function

    ''' <summary>The caption and, for a message box, its text.</summary>
    Friend Function TestoDialogo(f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If campo Is Nothing Then Return f.Text
        Return f.Text & ": " & CStr(campo.GetValue(f))
    End Function

End Module
