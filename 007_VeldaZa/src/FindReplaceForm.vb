Namespace MyApp.Windows.Forms

    ''' <summary>
    ''' The find and replace dialog of one editor control. It is created once per document and
    ''' shown again by ShowFind and ShowReplace; closing it only hides it, so the text it holds is
    ''' still there for FindNext.
    ''' </summary>
    Public Class FindReplaceForm
        Inherits System.Windows.Forms.Form

        Private mEditor As Compona.Windows.Forms.SyntaxBoxControl
        Friend WithEvents cboFind As System.Windows.Forms.ComboBox
        Friend WithEvents cboReplace As System.Windows.Forms.ComboBox
        Friend WithEvents chkMatchCase As System.Windows.Forms.CheckBox
        Friend WithEvents lblReplace As System.Windows.Forms.Label
        Friend WithEvents btnFindNext As System.Windows.Forms.Button
        Friend WithEvents btnReplace As System.Windows.Forms.Button
        Friend WithEvents btnReplaceAll As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button

        Public Sub New(ByVal editor As Compona.Windows.Forms.SyntaxBoxControl)
            MyBase.New()
            mEditor = editor
            Me.cboFind = New System.Windows.Forms.ComboBox
            Me.cboReplace = New System.Windows.Forms.ComboBox
            Me.chkMatchCase = New System.Windows.Forms.CheckBox
            Me.lblReplace = New System.Windows.Forms.Label
            Me.btnFindNext = New System.Windows.Forms.Button
            Me.btnReplace = New System.Windows.Forms.Button
            Me.btnReplaceAll = New System.Windows.Forms.Button
            Me.btnClose = New System.Windows.Forms.Button
            Dim lblFind As New System.Windows.Forms.Label
            lblFind.Text = "Find what:"
            lblFind.Location = New System.Drawing.Point(8, 12)
            lblFind.Size = New System.Drawing.Size(80, 20)
            Me.cboFind.Location = New System.Drawing.Point(90, 8)
            Me.cboFind.Size = New System.Drawing.Size(220, 21)
            Me.lblReplace.Text = "Replace with:"
            Me.lblReplace.Location = New System.Drawing.Point(8, 40)
            Me.lblReplace.Size = New System.Drawing.Size(80, 20)
            Me.cboReplace.Location = New System.Drawing.Point(90, 36)
            Me.cboReplace.Size = New System.Drawing.Size(220, 21)
            Me.chkMatchCase.Text = "Match case"
            Me.chkMatchCase.Location = New System.Drawing.Point(90, 66)
            Me.chkMatchCase.Size = New System.Drawing.Size(120, 20)
            Me.btnFindNext.Text = "Find Next"
            Me.btnFindNext.Location = New System.Drawing.Point(320, 8)
            Me.btnReplace.Text = "Replace"
            Me.btnReplace.Location = New System.Drawing.Point(320, 36)
            Me.btnReplaceAll.Text = "Replace All"
            Me.btnReplaceAll.Location = New System.Drawing.Point(320, 64)
            Me.btnClose.Text = "Close"
            Me.btnClose.Location = New System.Drawing.Point(320, 92)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {lblFind, Me.cboFind, Me.lblReplace, Me.cboReplace, Me.chkMatchCase, Me.btnFindNext, Me.btnReplace, Me.btnReplaceAll, Me.btnClose})
            Me.AcceptButton = Me.btnFindNext
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(404, 124)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
            Me.ShowInTaskbar = False
            Me.Text = "Find"
        End Sub

        Public Sub ShowFind()
            ShowMode(False)
        End Sub

        Public Sub ShowReplace()
            ShowMode(True)
        End Sub

        Private Sub ShowMode(ByVal replace As Boolean)
            Me.Text = IIf(replace, "Replace", "Find")
            lblReplace.Visible = replace
            cboReplace.Visible = replace
            btnReplace.Visible = replace
            btnReplaceAll.Visible = replace
            If Not Me.Visible Then Me.Show(mEditor.FindForm())
            Me.Activate()
            cboFind.Focus()
        End Sub

        ''' <summary>
        ''' Selects the next match after the selection, going round to the top once; returns False
        ''' when the text is nowhere in the document.
        ''' </summary>
        Public Function FindNext() As Boolean
            Dim what As String = cboFind.Text
            If what.Length = 0 Then Return False
            Remember(cboFind)
            Dim text As String = mEditor.Text
            Dim rule As StringComparison = IIf(chkMatchCase.Checked, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Dim from As Integer = Math.Min(mEditor.SelectionStart + mEditor.SelectedText.Length, text.Length)
            Dim found As Integer = text.IndexOf(what, from, rule)
            If found < 0 Then found = text.IndexOf(what, 0, rule)
            If found < 0 Then
                MessageBox.Show(Me, """" & what & """ was not found.", Me.Text)
                Return False
            End If
            mEditor.Select(found, what.Length)
            mEditor.ScrollToCaret()
            Return True
        End Function

        Private Function Selected() As Boolean
            Return String.Compare(mEditor.Selection.Text, cboFind.Text, Not chkMatchCase.Checked) = 0
        End Function

        Private Sub Remember(ByVal box As System.Windows.Forms.ComboBox)
            If box.Text.Length > 0 AndAlso Not box.Items.Contains(box.Text) Then box.Items.Insert(0, box.Text)
        End Sub

        Private Sub btnFindNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFindNext.Click
            FindNext()
        End Sub

        Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReplace.Click
            If cboFind.Text.Length = 0 Then Exit Sub
            Remember(cboReplace)
            If Selected() Then mEditor.Selection.Text = cboReplace.Text
            FindNext()
        End Sub

        Private Sub btnReplaceAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReplaceAll.Click
            If cboFind.Text.Length = 0 Then Exit Sub
            Remember(cboFind)
            Remember(cboReplace)
            Dim count As Integer = 0
            mEditor.Document.StartUndoCapture()
            mEditor.Select(0, 0)
            Dim text As String = mEditor.Text
            Dim rule As StringComparison = IIf(chkMatchCase.Checked, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Dim found As Integer = text.IndexOf(cboFind.Text, 0, rule)
            Do While found >= 0
                mEditor.Select(found, cboFind.Text.Length)
                mEditor.Selection.Text = cboReplace.Text
                count += 1
                text = mEditor.Text
                found = text.IndexOf(cboFind.Text, found + cboReplace.Text.Length, rule)
            Loop
            mEditor.Document.EndUndoCapture()
            MessageBox.Show(Me, count & " occurrence(s) replaced.", Me.Text)
        End Sub

        Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
            Me.Hide()
        End Sub

        Private Sub FindReplaceForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
            e.Cancel = True
            Me.Hide()
        End Sub

    End Class

End Namespace
