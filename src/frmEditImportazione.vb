' Designer-side half of a partial DevExpress XtraForm. It declares the form's labels, panels,
' check boxes, button and picture editor as WithEvents fields, and overrides Dispose so the
' designer's component container is released before the base form cleans up.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Docs

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditImportazione
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when the designer added no non-visual components, so it is
        ' checked first; it is released only on explicit disposal, not when disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in every case so the base form still frees its own resources and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers onto it.
    ''' </summary>
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pbCEElaborato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbCERiclassificato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbCEImportato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbSPElaborato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbSPRiclassificato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pbSPImportato As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkVerificaAbbinamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAiSearch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkImportaAutomaticamenteAI As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAI_FullOnly As DevExpress.XtraEditors.CheckEdit



End Class
