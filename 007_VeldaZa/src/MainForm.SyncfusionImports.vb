#Region "Imports"

Imports System.ComponentModel
Imports System.Web
Imports System.Management
Imports mshtml
Imports Microsoft.Win32
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Tools.XPMenus
Imports Keyoti.RapidSpell

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
