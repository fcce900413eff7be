' Stand-in for DevExpress.XtraSplashScreen.SplashScreenManager and DevExpress.XtraWaitForm.WaitForm: the wait form
' is shown on the program's own thread, on top and centred on its form, and repainted at each caption change.
Imports System.ComponentModel

Namespace DevExpress.XtraWaitForm

    ''' <summary>Base of the program's wait forms; they override SetCaption and SetDescription to show the texts.</summary>
    Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm

        Public Overridable Sub SetCaption(caption As String)
        End Sub

        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreenManager
        Inherits Component
        Private ReadOnly mForm As Form
        Private ReadOnly mTipo As Type
        Private mAttesa As DevExpress.XtraWaitForm.WaitForm

        Public Property ClosingDelay As Integer

        Public Sub New(parentForm As Form, waitFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            mForm = parentForm
            mTipo = waitFormType
        End Sub

        Public Sub ShowWaitForm()
            If mAttesa IsNot Nothing Then Return
            mAttesa = CType(Activator.CreateInstance(mTipo), DevExpress.XtraWaitForm.WaitForm)
            mAttesa.TopMost = True
            mAttesa.ShowInTaskbar = False
            mAttesa.StartPosition = FormStartPosition.Manual
            Dim area = If(mForm IsNot Nothing AndAlso mForm.Visible, mForm.Bounds, Screen.PrimaryScreen.WorkingArea)
            mAttesa.Location = New Point(area.Left + (area.Width - mAttesa.Width) \ 2, area.Top + (area.Height - mAttesa.Height) \ 2)
            mAttesa.Show()
            Ridisegna()
        End Sub

        ''' <summary>Paints the form and its controls now: the program's thread is busy until CloseWaitForm.</summary>
        Private Sub Ridisegna()
            mAttesa.Refresh()
            For Each c As Control In mAttesa.Controls
                c.Refresh()
            Next
        End Sub

        Public Sub SetWaitFormCaption(caption As String)
            If mAttesa Is Nothing Then Return
            mAttesa.SetCaption(caption)
            Ridisegna()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            If mAttesa Is Nothing Then Return
            mAttesa.SetDescription(description)
            Ridisegna()
        End Sub

        Public Sub CloseWaitForm()
            If mAttesa Is Nothing Then Return
            mAttesa.Close()
            mAttesa.Dispose()
            mAttesa = Nothing
        End Sub
    End Class

End Namespace
