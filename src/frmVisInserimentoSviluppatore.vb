Imports System.Data.SqlClient
Imports TreeksLicensingLibrary2


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVisInserimentoSviluppatore
	Inherits DevExpress.XtraEditors.XtraForm

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' When disposing is False the call comes from the finalizer, so the managed components
		' must not be touched. components stays Nothing when no control needed a container, hence
		' the null check.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base call has to run in both cases, after the components, so the form's own handle
		' and child controls are always released.
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	Friend WithEvents PanelSituazioniInfraannuali As DevExpress.XtraEditors.PanelControl
	Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

End Class
