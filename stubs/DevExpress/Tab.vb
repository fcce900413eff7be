' Stand-in for DevExpress.XtraTab (XtraTabControl, XtraTabPage): a Windows Forms TabControl and its TabPages.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private mPagina As XtraTabPage

        ''' <summary>The designer sets it before adding the pages, so it is applied again at EndInit.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                mPagina = value
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mPagina IsNot Nothing AndAlso TabPages.Contains(mPagina) Then SelectedTab = mPagina
        End Sub
    End Class

End Namespace
