#Region " Imports "

Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel
Imports System.configuration
Imports Compona.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools

Imports VeldaZa.Utilities


#End Region

Partial Public Class MBox
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Runs the base Form constructor before InitializeComponent, so child controls are added to a
    ''' form whose own setup is already complete.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Standard Form disposal: a true argument means an explicit Dispose call, so managed resources
    ''' are released; a false argument comes from finalization, where other managed objects may
    ''' already be collected and must not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The components container can be Nothing when the form owns no container-tracked
            ' items, so it is checked before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called on both the explicit and the finalizer path, and after the container, so the base
        ' Form always releases its handle and child controls last.
        MyBase.Dispose(disposing)
    End Sub


#End Region

End Class
