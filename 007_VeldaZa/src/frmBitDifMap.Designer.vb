<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBitDifMap
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBitDifMap))
        Me.txtBitDifmap = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtBitDifmap
        '
        Me.txtBitDifmap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBitDifmap.Location = New System.Drawing.Point(4, 4)
        Me.txtBitDifmap.Multiline = True
        Me.txtBitDifmap.Name = "txtBitDifmap"
        Me.txtBitDifmap.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBitDifmap.Size = New System.Drawing.Size(312, 284)
        Me.txtBitDifmap.TabIndex = 0
        Me.txtBitDifmap.Text = ""
        '
        'frmBitDifMap
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(320, 293)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtBitDifmap})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBitDifMap"
        Me.Text = "File Difference Map"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBitDifmap As System.Windows.Forms.TextBox
End Class
