Imports System.Drawing.Text
Imports System.StringComparer
Imports Infragistics.Win.UltraWinTree
Imports Syncfusion.Edit
Imports VeldaZa.Parsers
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports NineRays.Windows.Forms.Magnetic
Imports licX
Imports Comzept.Genesis.NetRix
Imports System.Web.HttpUtility
Imports System.Windows.Forms.Keys


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region


End Class
