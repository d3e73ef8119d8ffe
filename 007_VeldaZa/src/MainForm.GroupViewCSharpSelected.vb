Option Strict Off
Option Explicit On

Imports NineRays.Windows.Forms.Magnetic

Imports Microsoft.Win32

Imports Comzept.Genesis.NetRix.Editor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every item selection in GroupViewCSharp; it ignores sender and e and always hands
    ''' off to GV_CSharpControls with no arguments.
    ''' </summary>
    Private Sub GroupViewCSharp_GroupViewItemSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupViewCSharp.GroupViewItemSelected
        GV_CSharpControls()

    End Sub


End Class
