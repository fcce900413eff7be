''' <summary>
''' A dialog for editing a category whose properties read and write its controls directly, so no
''' values are stored separately. Each of its two buttons puts a code in Tag and hides the form,
''' which lets the caller check Tag and then read the properties.
''' </summary>
Public Class frmEditCat

    Private Sub frmEditCat_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Property CE As Boolean
        Get
            Return optCE.Checked
        End Get
        Set(value As Boolean)
            optCE.Checked = value
        End Set
    End Property

    Public Property SP As Boolean
        Get
            Return optSP.Checked
        End Get
        Set(value As Boolean)
            optSP.Checked = value
        End Set
    End Property

    Public Property ORDINE As Integer
        Get
            Return intOrdine.Value
        End Get
        Set(value As Integer)
            intOrdine.Value = value
        End Set
    End Property

    Public Property CATEGORIA As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Hide rather than Close keeps the form and its control values alive after the button is
    ''' clicked.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' Tag carries "A" here and "C" above.
        Me.Tag = "A"
        Me.Hide()
    End Sub
End Class
