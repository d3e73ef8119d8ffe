Partial Public Class MBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Each branch sets all four picture boxes explicitly, so after it runs exactly one icon is
    ''' visible, or none for rdoNone. The match is on the sender's Name through late binding, not on
    ''' its Checked state.
    ''' </summary>
    Private Sub ShowIconStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoError.CheckedChanged, rdoExclamation.CheckedChanged, rdoInformation.CheckedChanged, rdoNone.CheckedChanged, rdoQuestion.CheckedChanged
        Select Case sender.Name
            Case rdoError.Name
                picError.Visible = True
                picQuestion.Visible = False
                picExclamation.Visible = False
                picInformation.Visible = False
            Case rdoQuestion.Name
                picError.Visible = False
                picQuestion.Visible = True
                picExclamation.Visible = False
                picInformation.Visible = False
            Case rdoExclamation.Name
                picError.Visible = False
                picQuestion.Visible = False
                picExclamation.Visible = True
                picInformation.Visible = False
            Case rdoInformation.Name
                picError.Visible = False
                picQuestion.Visible = False
                picExclamation.Visible = False
                picInformation.Visible = True
            Case rdoNone.Name
                picError.Visible = False
                picQuestion.Visible = False
                picExclamation.Visible = False
                picInformation.Visible = False
        End Select
    End Sub

    Private Sub chkWWInputMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWWInputMessage.CheckedChanged
        ' Word wrap simply mirrors the check box state.
        If chkWWInputMessage.Checked = True Then
            txtInputMessage.WordWrap = True
        Else
            txtInputMessage.WordWrap = False
        End If
    End Sub
    Private Sub chkWWtxtMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWWtxtMessage.CheckedChanged
        If chkWWtxtMessage.Checked = True Then
            txtMessage.WordWrap = True
        Else
            txtMessage.WordWrap = False
        End If
    End Sub
 
    Private Sub txtReturnValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReturnValue.KeyPress
        ' Enter moves on to the next input field instead of being typed; Handled stops the key
        ' from reaching the text box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtDefaultValue.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub txtDefaultValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDefaultValue.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtInputTitle.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub txtInputTitle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInputTitle.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtInputMessage.Focus()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both position boxes share one handler, which picks the control that receives focus on Enter:
    ''' X goes to Y, and Y goes to the input title.
    ''' </summary>
    Private Sub TextBoxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtXAxis.KeyPress, txtYAxis.KeyPress
        ' call NumbersOnlyInTextBox
        Select Case sender.Name
            Case txtXAxis.Name
                Call NumbersOnlyInTextBox(sender, e, txtYAxis)
            Case txtYAxis.Name
                Call NumbersOnlyInTextBox(sender, e, txtInputTitle)
        End Select
    End Sub

    ''' <summary>
    ''' Accepts digits, Return and Backspace. Any other key shows a notice and is swallowed.
    ''' Keys.Return and Keys.Enter share a value, so Enter passes the digit check and then moves
    ''' focus to NextCtrl.
    ''' </summary>
    Sub NumbersOnlyInTextBox(ByVal txtBoxCtrl As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal NextCtrl As System.Windows.Forms.Control)
        ' check for numbers only
        Dim keyNumbers As String = "1234567890" & ChrW(Keys.Return) & ChrW(Keys.Back)
        ' InStr returns 0 when the typed character is not in the allowed set.
        If InStr(keyNumbers, e.KeyChar) = 0 Then
            MessageBox.Show("Input numbers only", "Numbers Only", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If
        ' check to see is ENTER key is pressed
        If e.KeyChar = ChrW(Keys.Enter) Then
            NextCtrl.Focus()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enum locals that no checked radio sets stay at 0, which is MessageBoxButtons.OK,
    ''' MessageBoxIcon.None and MessageBoxDefaultButton.Button1.
    ''' </summary>
    Private Sub btnPreview_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim mbtype As MessageBoxButtons
        Dim defbtn As MessageBoxDefaultButton
        Dim icon As MessageBoxIcon
        Dim opt As MessageBoxOptions
        Dim Title As String = ""
        ' trim blank lines on both sides of text
        txtMessage.Text = TrimAllBlankLinesLeftAndRightOfString(txtMessage.Text)
        ' chck for ProperCase
        If chkProperCase.Checked = True Then
            ' Proper case capitalises the first letter of each word, so "save your work" becomes
            ' "Save Your Work", and the box shows the converted text.
            txtTitle.Text = StrConv(txtTitle.Text, VbStrConv.ProperCase)
        End If
        ' check for length of messageBox, as a large message needs to be told they cannot preview

        If Len(txtMessage.Text) > 1000 Then
            MessageBox.Show("The maximum length for a message is approximately 1024 characters.", "Message Overrun", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtMessage.Focus()
        Else
            ' check which messageBox buttons should be returned
            If rdoAbortRetryIgnore.Checked = True Then
                mbtype = MessageBoxButtons.AbortRetryIgnore
            End If
            If rdoOkOnly.Checked = True Then
                mbtype = MessageBoxButtons.OK
            End If
            If rdoOkCancel.Checked = True Then
                mbtype = MessageBoxButtons.OKCancel
            End If
            If rdoYesNoCancel.Checked = True Then
                mbtype = MessageBoxButtons.YesNoCancel
            End If
            If rdoYesNo.Checked = True Then
                mbtype = MessageBoxButtons.YesNo
            End If
            If rdoRetryCancel.Checked = True Then
                mbtype = MessageBoxButtons.RetryCancel
            End If
            ' check which Icon should be returned
            If rdoError.Checked = True Then
                icon = MessageBoxIcon.Error
            End If
            If rdoQuestion.Checked = True Then
                icon = MessageBoxIcon.Question
            End If
            If rdoExclamation.Checked = True Then
                icon = MessageBoxIcon.Exclamation
            End If
            If rdoInformation.Checked = True Then
                icon = MessageBoxIcon.Information
            End If
            If rdoNone.Checked = True Then
                icon = MessageBoxIcon.None
            End If
            ' check which Button is the Default to return
            If rdoButton1.Checked = True Then
                defbtn = MessageBoxDefaultButton.Button1
            End If
            If rdoButton2.Checked = True Then
                defbtn = MessageBoxDefaultButton.Button2
            End If
            If rdoButton3.Checked = True Then
                defbtn = MessageBoxDefaultButton.Button3
            End If
            ' check which Options to return
            If rdoDefaultDesktopOnly.Checked = True Then
                opt = MessageBoxOptions.DefaultDesktopOnly
            End If
            If rdoRightAlign.Checked = True Then
                opt = MessageBoxOptions.RightAlign
            End If
            If rdoRtlReading.Checked = True Then
                opt = MessageBoxOptions.RtlReading
            End If
            If rdoServiceNotification.Checked = True Then
                opt = MessageBoxOptions.ServiceNotification
            End If
            ' check which Title to display
            If rdoCustomTitle.Checked = True Then
                Title = txtTitle.Text
            End If
            If rdoApplicationName.Checked = True Then
                Title = txtTitle.Text
            End If
            ' Now lets display
            If rdoOptionsNone.Checked = True Then
                MessageBox.Show(txtMessage.Text, Title, mbtype, icon, defbtn)
            Else
                MessageBox.Show(txtMessage.Text, Title, mbtype, icon, defbtn, opt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the message, builds one InputBox line in txtCode, may append a cancel-handling
    ''' block, copies the editor text, and optionally closes the form. Each early Exit Sub leaves
    ''' txtCode unchanged.
    ''' </summary>
    Private Sub btnInputCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputCopy.Click
        Dim sMsg As String = ""
        Dim sInputBox As String = ""
        Dim sDefault As String = ""

        ' Ensure that a messageis inserted
        If txtInputMessage.Text = "" Then
            MessageBox.Show("Must have a message to continue", "Enter Text For Input Box", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtInputMessage.Focus()
            Exit Sub
        End If

        ' check for length of messageBox, as a large message needs to be truncated
        If Len(txtInputMessage.Text) > 1000 Then
            MessageBox.Show("The maximum length for a message is approximately 1024 characters.", "Message Overrun", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtInputMessage.Focus()
            Exit Sub
        Else
            ' check whether input message has too many lines
            If CountTotalLinesInTextBox(txtInputMessage) > 6 Then
                MessageBox.Show("Inputbox can only view 6 lines of text correctly" & vbCrLf & vbCrLf & "Note if a line contains more than 50 characters the " & vbCrLf & "width of the of the line can also be viewed incorrectly" & vbCrLf & "depending on the width of the characters", "Input Box Lines", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' pull out check for ProperCase
            If chkInputProperCase.Checked = True Then
                txtInputTitle.Text = StrConv(txtInputTitle.Text, VbStrConv.ProperCase)
            End If
            ' retrieve message text for InputBox
            sMsg = QuoteStringForVBCoding(txtInputMessage.Text)
            ' retrieve return value of InputBox
            If Len(txtReturnValue.Text) > 0 Then ' if a return value is put there, add it
                ' With a return value such as "s", the statement begins "s = InputBox("; without
                ' one it is a bare call.
                sInputBox = txtReturnValue.Text & " = InputBox("
            Else
                sInputBox = "InputBox("
            End If
            ' retrieve default value for InputBox
            If Len(txtDefaultValue.Text) > 0 Then ' if a default is in, then add it
                sDefault = """" & Replace(txtDefaultValue.Text, """", """""") & """"
            Else
                ' Nothing compares equal to "" in VB string comparison, so the test below treats a
                ' missing default as empty.
                sDefault = Nothing
            End If
            ' check whether position chk has been checked so that values can be read from that.
            If chkPosition.Checked = True Then
                ' Position arguments come after the default, so the default slot is always
                ' written. With title "Name", no default, X 100 and Y 200, this gives:
                ' InputBox(<msg>, "Name", , 100, 200). The empty slot between the commas keeps X
                ' and Y in their own places.
                txtCode.Document.Text = sInputBox & sMsg & ", """ & Replace(txtInputTitle.Text, """", """""") & """, " & sDefault & ", " & txtXAxis.Text & ", " & txtYAxis.Text & ")"
            Else
                ' this logic ensures that the position is ALL either used or not used otherwise will fail
                If sDefault = "" Then
                    txtCode.Document.Text = sInputBox & sMsg & ", """ & Replace(txtInputTitle.Text, """", """""") & """" & ")"
                Else
                    txtCode.Document.Text = sInputBox & sMsg & ", """ & Replace(txtInputTitle.Text, """", """""") & """" & ", " & sDefault & ")"
                End If
            End If
            ' The Select Case block tests the length of the return variable, so it is only offered
            ' when there is a variable to test.
            If Len(txtReturnValue.Text) > 0 Then ' only ADD If a ReturnValue is used
                Call AddSelectCaseForInputBox(txtReturnValue.Text, txtCode.Document.Text)
            End If
            ' Select All and copy to write to clipboard
            txtCode.SelectAll()
            txtCode.Copy()
            If chkInputClose.Checked = True Then
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears only the four text fields; the position boxes and check boxes keep their values.
    ''' </summary>
    Private Sub btnInputReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputReset.Click
        ' Clear the TextBox controls.
        txtInputTitle.Clear()
        txtInputMessage.Clear()
        txtReturnValue.Clear()
        txtDefaultValue.Clear()
        ' Set the focus to the title TextBox.
        txtInputTitle.Focus()
    End Sub

    Private Sub btnInputExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Yes, appends a tabbed Select Case Len(variable) block with one Case for zero length and
    ''' one for length above zero, separated by blank lines. On No, the text is left unchanged.
    ''' </summary>
    Private Sub AddSelectCaseForInputBox(ByVal sReturnVale As String, ByVal sMsg As String)
        Select Case MessageBox.Show("Do you want to add a Select Case Cancel statement", "Add Cancel Handling", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case DialogResult.Yes
                txtCode.Document.Text = txtCode.Document.Text & vbCrLf & vbCrLf & vbTab & "Select Case Len(" & sReturnVale & ")" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Is = 0 ' Cancel button pressed" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Is > 0 ' Ok button pressed" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case DialogResult.No
                txtCode.Document.Text = txtCode.Document.Text
        End Select
    End Sub

 
    ''' <summary>
    ''' Moves focus to the first field the user now needs: X when a position is wanted, otherwise
    ''' the input title.
    ''' </summary>
    Private Sub chkPosition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPosition.CheckedChanged
        If chkPosition.Checked = True Then
            txtXAxis.Focus()
        Else
            txtInputTitle.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Counts lines by splitting on CR+LF: "a" &amp; vbCrLf &amp; "b" gives two parts, UBound 1, so
    ''' the result is 2. Wrapped lines that contain no CR+LF count as one.
    ''' </summary>
    Public Function CountTotalLinesInTextBox(ByRef txtBox As System.Windows.Forms.TextBox) As Integer
        On Error Resume Next
        Dim temp_array As Object = Split(txtBox.Text, vbCrLf)
        CountTotalLinesInTextBox = UBound(temp_array) + 1
    End Function
    Private Sub MBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The syntax file path is built from ScriptCheck.Appath.
        Me.SyntaxDocument1.SyntaxFile = ScriptCheck.Appath & ".\bin\VBNet.syn"
    End Sub

    ''' <summary>
    ''' The context-menu handlers pass Copy, Cut, Paste, Select All, Delete and Undo straight to the
    ''' txtCode editor.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' copy
        Me.txtCode.Copy()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.txtCode.Cut()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.txtCode.Paste()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.txtCode.SelectAll()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Me.txtCode.Delete()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.txtCode.Undo()
    End Sub
End Class
