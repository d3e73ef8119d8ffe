#Region " Imports "

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters.Soap

Imports Syncfusion.Edit
Imports Syncfusion.Tools
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports FxLib.Win
Imports FxLib.Drawing

Imports licX

#End Region

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form


#Region " Event Handlers "

	''' <summary>
	''' Runs on any double-click on ListBoxSymbols, whichever item was hit, since neither sender
	''' nor e is read.
	''' </summary>
	Private Sub ListBoxSymbols_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxSymbols.DoubleClick
		' No selected item is passed, so the call does the same work on every double-click.
		ListSymbols()

	End Sub

#End Region
End Class
