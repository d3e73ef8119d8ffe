Imports System
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports licX
Partial Public Class MainForm
   Inherits System.Windows.Forms.Form

#Region " Help Menu "
   ''' <summary>
   ''' Runs after UltraTreeHelp's selection has changed, and ignores both sender and e.
   ''' </summary>
   Private Sub UltraTreeHelp_AfterSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTreeHelp.AfterSelect
      ' Hands all work to TreeHelp, which receives nothing from this event, not even the newly
      ' selected nodes.
      TreeHelp()
   End Sub
#End Region

End Class
