Partial Public Class MBox
    Inherits System.Windows.Forms.Form

#Region " Button Style "

    ''' <summary>
    ''' Relabels the three default-button radios to match the chosen button set, so each
    ''' default-button choice names a real button. Sets without a second or third button disable
    ''' those slots. Example: Yes/No/Cancel labels the slots Yes, No and Cancel and enables all
    ''' three.
    ''' </summary>
    Private Sub ShowButtonStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        rdoOkOnly.CheckedChanged, rdoOkCancel.CheckedChanged, _
        rdoYesNo.CheckedChanged, rdoYesNoCancel.CheckedChanged, _
        rdoRetryCancel.CheckedChanged, rdoAbortRetryIgnore.CheckedChanged
        ' The cases compare the sender's Name with each style radio's name, read late-bound from
        ' an Object, so every style radio wired in the Handles clause needs its own case here.
        Select Case sender.Name
            Case rdoOkOnly.Name
                rdoButton1.Text = "Ok"
                ' A slot with no matching button is disabled and gets its neutral placeholder
                ' label back, so no label is left over from the previous style.
                rdoButton2.Enabled = False
                rdoButton3.Enabled = False
                rdoButton2.Text = "Button Two"
                rdoButton3.Text = "Button Three"
                ' Every case ends by checking the first slot, so the default button never stays on
                ' a slot that was just disabled.
                rdoButton1.Checked = True
            Case rdoOkCancel.Name
                rdoButton1.Text = "Ok"
                rdoButton2.Enabled = True
                rdoButton2.Text = "Cancel"
                rdoButton3.Enabled = False
                rdoButton3.Text = "Button Three"
                rdoButton1.Checked = True
            Case rdoYesNo.Name
                rdoButton1.Text = "Yes"
                rdoButton2.Enabled = True
                rdoButton2.Text = "No"
                rdoButton3.Enabled = False
                rdoButton3.Text = "Button Three"
                rdoButton1.Checked = True
            Case rdoYesNoCancel.Name
                rdoButton1.Text = "Yes"
                rdoButton2.Enabled = True
                rdoButton2.Text = "No"
                rdoButton3.Enabled = True
                rdoButton3.Text = "Cancel"
                rdoButton1.Checked = True
            Case rdoRetryCancel.Name
                rdoButton1.Text = "Retry"
                rdoButton2.Enabled = True
                rdoButton2.Text = "Cancel"
                rdoButton3.Enabled = False
                rdoButton3.Text = "Button Three"
                rdoButton1.Checked = True
            ' This is the only case besides Yes/No/Cancel that enables all three slots.
            Case rdoAbortRetryIgnore.Name
                rdoButton1.Text = "Abort"
                rdoButton2.Enabled = True
                rdoButton2.Text = "Retry"
                rdoButton3.Enabled = True
                rdoButton3.Text = "Ignore"
                rdoButton1.Checked = True
        End Select
    End Sub

#End Region

#Region " Code Generation Preview "

    ''' <summary>
    ''' Turns the message text into a Visual Basic string expression. Each line becomes a quoted
    ''' literal joined by "&amp; vbCrLf" and a line continuation. Example: "A" vbCrLf "B" splits
    ''' into two pieces and comes back as "A" &amp; vbCrLf _, then a new tab-indented line &amp;
    ''' "B". The text is inserted between the quotes with each double quote doubled.
    ''' </summary>
    Function QuoteStringForVBCoding(ByVal sString As String) As String
        Dim sText As String, iTotal As Integer, i As Integer, sQuoteString As String
        Dim sArray

        sQuoteString = ""
        iTotal = 0

        Try
            ' Text without a CR/LF pair takes the single-literal branch. A lone CR or LF stays
            ' inside that literal.
            If InStr(sString, vbCrLf) <> 0 Then
                sArray = Split(sString, vbCrLf)
                iTotal = UBound(sArray)
                For i = 0 To iTotal
                    ' An empty piece, such as the one between two consecutive line breaks, becomes
                    ' a bare vbCrLf term with no empty quotes.
                    If Len(sArray(i)) = 0 Then
                        sQuoteString = sQuoteString & "vbCrLf _" & vbCrLf & vbTab & "& "
                    Else
                        ' Each piece ends with the same 16-character tail (" & vbCrLf _", CR/LF,
                        ' tab, "& "). The Substring after the loop depends on that length.
                        ' btnCopy_Click trims trailing line breaks before generating, so the last
                        ' piece is a quoted line and has this exact tail.
                        sQuoteString = sQuoteString & ControlChars.Quote & Replace(sArray(i), ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote & " & vbCrLf _" & vbCrLf & vbTab & "& "
                    End If
                Next i
                ' Remove the trailing " & vbCrLf _" line break added after the last line
                Return sQuoteString.Substring(0, Len(sQuoteString) - 16)
            Else
                ' Example: Hello becomes "Hello", wrapped in the ControlChars.Quote character on
                ' each side.
                Return ControlChars.Quote & Replace(sString, ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
            End If
        Catch
            ' Any exception during splitting or cutting only raises this notice. No string is
            ' assigned on that path.
            MessageBox.Show("Error formatting code", "Format Error", MessageBoxButtons.OK)
        End Try
    End Function

    ''' <summary>
    ''' Removes CR and LF characters from both ends and keeps every inner line break. Spaces and
    ''' tabs are never trimmed. Trace for CR LF CR LF "Hi" CR LF: the first loop drops four
    ''' characters and leaves "Hi" CR LF. The second loop cuts LF, then CR, and stops at "i". The
    ''' result is "Hi". The argument itself is left unchanged, and callers assign the returned
    ''' value.
    ''' </summary>
    Function TrimAllBlankLinesLeftAndRightOfString(ByRef sString As String) As String
        ' Looks for the first non-compare and trims everything to the left of the non-compare
        ' then looks for the last non-compare and trims everything right of that
        Dim iLoop As Integer, sWorked As String, sReturn As String
        sWorked = sString
        sReturn = ""

        ' The loop reads the untouched sString and cuts at iLoop + 1 each time, so after n leading
        ' breaks sWorked holds everything from character n + 1 onward.
        For iLoop = 1 To Len(sString)
            If Asc(Mid$(sString, iLoop, 1)) = 10 Or Asc(Mid$(sString, iLoop, 1)) = 13 Then
                sWorked = Mid$(sString, iLoop + 1)
            Else
                Exit For
            End If
        Next iLoop

        sReturn = sWorked

        ' This scans back from the end of the already left-trimmed text, and each break found
        ' shortens sReturn to the characters before it.
        For iLoop = Len(sWorked) To 1 Step -1
            If Asc(Mid$(sWorked, iLoop, 1)) = 10 Or Asc(Mid$(sWorked, iLoop, 1)) = 13 Then
                sReturn = Mid$(sWorked, 1, iLoop - 1)
            Else
                Exit For
            End If
        Next iLoop

        ' An empty string, or one made only of CR/LF, skips or empties both loops and returns "".
        Return sReturn
    End Function

#Region " Preview "

    ''' <summary>
    ''' Builds a real MessageBox from the current form settings so its look can be checked. It
    ''' applies the same trimming, proper-casing and length limit as the copy path. Each settings
    ''' group is read with independent Ifs. Because the radios in a group are exclusive, at most one
    ''' assignment fires. If none is checked, the variable keeps its type's default.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sTTitle As String, eButtonStyle As MessageBoxButtons, eOptionDefaultButton As MessageBoxDefaultButton
        Dim eIconStyle As MessageBoxIcon, eOption As MessageBoxOptions

        sTTitle = ""

        ' run its own specific code to trim blank space above and after message only if
        ' used in the preview of the MessageBox
        txtMessage.Text = TrimAllBlankLinesLeftAndRightOfString(txtMessage.Text)

        ' StrConv ProperCase writes back into the textbox, so "save changes" becomes "Save
        ' Changes" on screen as well as in the preview.
        If chkProperCase.Checked = True Then
            txtTitle.Text = StrConv(txtTitle.Text, VbStrConv.ProperCase)
        End If

        ' Form validation here
        ' TextBoxes must not exceed 1024 characters
        If Len(txtMessage.Text) > 1000 Then
            ' The check rejects texts longer than 1000 characters. Focus goes back to the message
            ' so the user can shorten it, and nothing is shown.
            MessageBox.Show("The maximum length for a message is approximately 1024 characters.", "Message Overrun", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            txtMessage.Focus()
            Exit Sub
        End If

        ' Define DialogResult variable that will take the choice by the user for one of the three Buttons in the MessageBox
        ' Message will be MessageBoxButtons.AbortRetryIgnore, MessageBoxButtons.OK, MessageBoxButtons.YesNoCancel
        If rdoAbortRetryIgnore.Checked = True Then eButtonStyle = MessageBoxButtons.AbortRetryIgnore
        ' With no style radio checked, eButtonStyle stays at its zero default, which is
        ' MessageBoxButtons.OK.
        If rdoOkOnly.Checked = True Then eButtonStyle = MessageBoxButtons.OK
        If rdoOkCancel.Checked = True Then eButtonStyle = MessageBoxButtons.OKCancel
        If rdoYesNoCancel.Checked = True Then eButtonStyle = MessageBoxButtons.YesNoCancel
        If rdoYesNo.Checked = True Then eButtonStyle = MessageBoxButtons.YesNo
        If rdoRetryCancel.Checked = True Then eButtonStyle = MessageBoxButtons.RetryCancel

        ' Define MessageBoxIcon
        If rdoError.Checked = True Then eIconStyle = MessageBoxIcon.Error
        If rdoQuestion.Checked = True Then eIconStyle = MessageBoxIcon.Question
        ' MessageBoxIcon.Warning and MessageBoxIcon.Exclamation are the same enum value, so this
        ' matches the Exclamation text that code generation emits.
        If rdoExclamation.Checked = True Then eIconStyle = MessageBoxIcon.Warning
        If rdoInformation.Checked = True Then eIconStyle = MessageBoxIcon.Information
        If rdoNone.Checked = True Then eIconStyle = MessageBoxIcon.None

        ' Define default button from the MessageBoxDefaultButton Enumerator
        If rdoButton1.Checked = True Then eOptionDefaultButton = MessageBoxDefaultButton.Button1
        ' The second and third slots are only checkable when ShowButtonStyle has enabled them.
        If rdoButton2.Checked = True Then eOptionDefaultButton = MessageBoxDefaultButton.Button2
        If rdoButton3.Checked = True Then eOptionDefaultButton = MessageBoxDefaultButton.Button3
        ' Define options for MessageBox
        If rdoDefaultDesktopOnly.Checked = True Then eOption = MessageBoxOptions.DefaultDesktopOnly
        If rdoRightAlign.Checked = True Then eOption = MessageBoxOptions.RightAlign
        If rdoRtlReading.Checked = True Then eOption = MessageBoxOptions.RtlReading
        ' These options are passed only when the "no options" radio is unchecked. Otherwise the
        ' five-argument overload is used.
        If rdoServiceNotification.Checked = True Then eOption = MessageBoxOptions.ServiceNotification

        ' Change caption of MessageBox depending on the chosen response
        If rdoCustomTitle.Checked = True Then sTTitle = txtTitle.Text
        ' Both title choices use the textbox here. With the application-name choice, the preview
        ' shows the placeholder text set by rdoApplicationName_CheckedChanged, not a real product
        ' name.
        If rdoApplicationName.Checked = True Then sTTitle = txtTitle.Text

        ' Display the selected values
        If rdoOptionsNone.Checked = True Then
            ' Removed MessageBoxOptions option
            MessageBox.Show(txtMessage.Text, sTTitle, eButtonStyle, eIconStyle, eOptionDefaultButton)
        Else
            ' Included MessageBoxOptions option
            MessageBox.Show(txtMessage.Text, sTTitle, eButtonStyle, eIconStyle, eOptionDefaultButton, eOption)
        End If
    End Sub

#End Region

#Region " Code Generation "

    ''' <summary>
    ''' Returns one MessageBox.Show call as source text, built from the same radio groups as the
    ''' preview. Example with defaults: tab, then MessageBox.Show("Hi", "Title" ,
    ''' MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1). A sixth
    ''' MessageBoxOptions argument is added when an option radio is chosen. An empty message returns
    ''' Nothing after the notice.
    ''' </summary>
    Private Function BasicMessageBox() As String
        Dim sSelectCase As String, sMsg As String, sMsgBoxButton As String
        Dim sMsgBoxIcon As String, sMsgBoxDefaultButton As String, sMsgBoxOption As String
        Dim sMsgBoxTitle As String

        sSelectCase = ""
        sMsg = ""
        sMsgBoxButton = ""
        sMsgBoxIcon = ""
        sMsgBoxDefaultButton = ""
        sMsgBoxOption = ""
        sMsgBoxTitle = ""

        ' Form validation here
        If txtMessage.Text = "" Then
            ' btnCopy_Click checks emptiness on the trimmed text. So a message made only of line
            ' breaks is stopped there before reaching this point.
            MessageBox.Show("Must have a message to continue", "Enter Text For Message Box", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            txtMessage.Focus()
            Exit Function
        End If

        ' Define code construct
        If rdoBasicMessage.Checked = True Then sMsg = vbTab & "MessageBox.Show("
        ' The plain call gets its own leading tab. The Select Case templates place this text after
        ' a tab and "Result = ", so it has no indent there.
        If rdoSelectCase.Checked = True Then sMsg = "MessageBox.Show("

        ' Define DialogResult variable that will take the choice by the user
        ' Do selected value via own logic and place into a string variable
        If rdoAbortRetryIgnore.Checked = True Then sMsgBoxButton = "MessageBoxButtons.AbortRetryIgnore"
        ' These strings are emitted as they stand. A group with nothing checked contributes an
        ' empty argument, for example ", ,".
        If rdoOkOnly.Checked = True Then sMsgBoxButton = "MessageBoxButtons.OK"
        If rdoOkCancel.Checked = True Then sMsgBoxButton = "MessageBoxButtons.OKCancel"
        If rdoYesNoCancel.Checked = True Then sMsgBoxButton = "MessageBoxButtons.YesNoCancel"
        If rdoYesNo.Checked = True Then sMsgBoxButton = "MessageBoxButtons.YesNo"
        If rdoRetryCancel.Checked = True Then sMsgBoxButton = "MessageBoxButtons.RetryCancel"
        ' Define MessageBoxIcon
        If rdoError.Checked = True Then sMsgBoxIcon = "MessageBoxIcon.Error"
        If rdoQuestion.Checked = True Then sMsgBoxIcon = "MessageBoxIcon.Question"
        If rdoExclamation.Checked = True Then sMsgBoxIcon = "MessageBoxIcon.Exclamation"
        If rdoInformation.Checked = True Then sMsgBoxIcon = "MessageBoxIcon.Information"
        If rdoNone.Checked = True Then sMsgBoxIcon = "MessageBoxIcon.None"
        ' Define default button from the MessageBoxDefaultButton Enumerator
        If rdoButton1.Checked = True Then sMsgBoxDefaultButton = "MessageBoxDefaultButton.Button1"
        If rdoButton2.Checked = True Then sMsgBoxDefaultButton = "MessageBoxDefaultButton.Button2"
        If rdoButton3.Checked = True Then sMsgBoxDefaultButton = "MessageBoxDefaultButton.Button3"
        ' Define FOURTH option set used for the MessageBoxOptions
        If rdoDefaultDesktopOnly.Checked = True Then sMsgBoxOption = "MessageBoxOptions.DefaultDesktopOnly"
        If rdoRightAlign.Checked = True Then sMsgBoxOption = "MessageBoxOptions.RightAlign"
        If rdoRtlReading.Checked = True Then sMsgBoxOption = "MessageBoxOptions.RtlReading"
        If rdoServiceNotification.Checked = True Then sMsgBoxOption = "MessageBoxOptions.ServiceNotification"

        ' Change caption of MessageBox depending on the chosen response
        If rdoCustomTitle.Checked = True Then sMsgBoxTitle = ControlChars.Quote & Replace(txtTitle.Text, ControlChars.Quote, ControlChars.Quote & ControlChars.Quote) & ControlChars.Quote
        ' Unlike the preview, this writes the Application.ProductName expression into the
        ' generated code, so the caller's program fills in its own name at run time.
        If rdoApplicationName.Checked = True Then sMsgBoxTitle = "Application.ProductName"

        ' Display the selected values
        If rdoOptionsNone.Checked = True Then
            ' Removed MessageBoxOptions option
            BasicMessageBox = sMsg & QuoteStringForVBCoding(txtMessage.Text) & ", " & _
                sMsgBoxTitle & " , " & sMsgBoxButton & ", " & _
                sMsgBoxIcon & ", " & sMsgBoxDefaultButton & ")"
        Else
            ' Included MessageBoxOptions option
            BasicMessageBox = sMsg & QuoteStringForVBCoding(txtMessage.Text) & ", " & _
                sMsgBoxTitle & " , " & sMsgBoxButton & ", " & _
                sMsgBoxIcon & ", " & sMsgBoxDefaultButton & ", " & _
                sMsgBoxOption & ")"
        End If
    End Function

#Region "OkOnly"

    ''' <summary>
    ''' Wraps the generated call in a DialogResult variable and a Select Case with one Case for the
    ''' OK result. It first asks whether to add Case Else. Each statement is separated by a blank
    ''' line and indented one tab, with Case lines at two tabs.
    ''' </summary>
    Function ResultOkOnly(ByVal sMsg) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ' The Yes answer gives the same text as the No branch, with a Case Else line added
                ' before End Select.
                ResultOkOnly = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ok" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultOkOnly = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ok" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

#Region "OkCancel"

    ''' <summary>
    ''' Same layout as ResultOkOnly, with Case DialogResult.Ok and Case DialogResult.Cancel.
    ''' </summary>
    Function ResultOkCancel(ByVal sMsg As String) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ResultOkCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ok" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultOkCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ok" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

#Region "YesNo"

    ''' <summary>
    ''' Same layout, with Case DialogResult.Yes and Case DialogResult.No for the Yes/No button set.
    ''' </summary>
    Function ResultYesNo(ByVal sMsg) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ResultYesNo = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Yes" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.No" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultYesNo = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Yes" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.No" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

#Region "YesNoCancel"

    ''' <summary>
    ''' Same layout, with Yes, No and Cancel cases for the three-button Yes/No/Cancel set.
    ''' </summary>
    Function ResultYesNoCancel(ByVal sMsg) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ResultYesNoCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Yes" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.No" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultYesNoCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Yes" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.No" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

#Region "RetryCancel"

    ''' <summary>
    ''' Same layout, with Retry and Cancel cases.
    ''' </summary>
    Function ResultRetryCancel(ByVal sMsg) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ResultRetryCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Retry" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultRetryCancel = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Retry" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Cancel" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

#Region "AbortRetryIgnore"

    ''' <summary>
    ''' Same layout, with Abort, Retry and Ignore cases, in the order the buttons appear.
    ''' </summary>
    Function ResultAbortRetryIgnore(ByVal sMsg) As String
        Select Case MessageBox.Show("Do you want to add a Case Else statement within Select Case", "Add Case Else", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            Case Windows.Forms.DialogResult.Yes
                ResultAbortRetryIgnore = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Abort" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Retry" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ignore" & vbCrLf & vbCrLf & vbTab & vbTab & "Case Else" & vbCrLf & vbCrLf & vbTab & "End Select"
            Case Windows.Forms.DialogResult.No
                ResultAbortRetryIgnore = "" & vbTab & "Dim Result As DialogResult" & vbCrLf & vbCrLf & vbTab & "Result = " & sMsg & vbCrLf & vbCrLf & vbTab & "Select Case Result" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Abort" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Retry" & vbCrLf & vbCrLf & vbTab & vbTab & "Case DialogResult.Ignore" & vbCrLf & vbCrLf & vbTab & "End Select"
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Validates, normalizes and generates the code, shows it in the code view, copies it to the
    ''' clipboard, and can close the form. The order matters: trimming must run before generation so
    ''' QuoteStringForVBCoding's fixed-length cut lands on a quoted line. Proper-casing must run
    ''' first so the quoted custom title carries it.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Form validation here
        If TrimAllBlankLinesLeftAndRightOfString(txtMessage.Text) = "" Then
            ' Stops before generation when the message box text is empty or only line breaks.
            MessageBox.Show("Must have a message to continue", "Enter Text For Message Box", _
                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            txtMessage.Focus()
            Exit Sub
        End If

        ' run its own specific code to trim blank space above and after message only if
        ' used in the preview of the MessageBox
        txtMessage.Text = TrimAllBlankLinesLeftAndRightOfString(txtMessage.Text)

        ' TextBoxes must not exceed 1024 characters
        If Len(txtMessage.Text) > 1000 Then
            ' This is the same 1000-character limit the preview uses, checked on the already
            ' trimmed text.
            MessageBox.Show("The maximum length for a message is approximately 1024 characters.", "Message Overrun", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            txtMessage.Focus()
            Exit Sub
        End If

        ' The changed title also shows in txtTitle, and BasicMessageBox reads it from there.
        If chkProperCase.Checked = True Then
            txtTitle.Text = StrConv(txtTitle.Text, VbStrConv.ProperCase)
        End If

        ' Write the generated code to the code view
        If rdoBasicMessage.Checked = True Then
            ' For a plain call, the code view gets the single MessageBox.Show line with no result
            ' handling.
            txtCode.Document.Text = BasicMessageBox()
        Else
            ' Otherwise the checked button-style radio chooses the matching Select Case template.
            ' BasicMessageBox is evaluated as the argument before the template asks its Case Else
            ' question. The style radios are exclusive, so the code view is written once.
            If rdoOkOnly.Checked = True Then txtCode.Document.Text = ResultOkOnly(BasicMessageBox)
            If rdoOkCancel.Checked = True Then txtCode.Document.Text = ResultOkCancel(BasicMessageBox)
            If rdoYesNo.Checked = True Then txtCode.Document.Text = ResultYesNo(BasicMessageBox)
            If rdoYesNoCancel.Checked = True Then txtCode.Document.Text = ResultYesNoCancel(BasicMessageBox)
            If rdoRetryCancel.Checked = True Then txtCode.Document.Text = ResultRetryCancel(BasicMessageBox)
            If rdoAbortRetryIgnore.Checked = True Then txtCode.Document.Text = ResultAbortRetryIgnore(BasicMessageBox)
        End If

        ' Selecting everything first makes Copy put the whole generated text on the clipboard, not
        ' just whatever was selected before.
        txtCode.SelectAll()
        txtCode.Copy()

        ' The form closes only after the copy.
        If chkClose.Checked = True Then Me.Close()
    End Sub

    ''' <summary>
    ''' Puts a textbox's whole text on the Windows clipboard. An empty textbox leaves the clipboard
    ''' as it was.
    ''' </summary>
    Public Sub CopyAllTextInTextBox(ByRef txtBox As System.Windows.Forms.TextBox)
        Dim sTextBoxPlainText As String
        With txtBox
            If Len(.Text) > 0 Then
                ' copy all text in a textbox to the Windows Clipboard
                sTextBoxPlainText = .Text
                ' The True argument keeps the data on the clipboard after this application exits.
                System.Windows.Forms.Clipboard.SetDataObject(sTextBoxPlainText, True)
            End If
        End With
    End Sub

#End Region

#End Region

#Region " Toolbar Items "

    ''' <summary>
    ''' Unlike btnCopy, this copies only the current selection in the code view and does not
    ''' regenerate anything.
    ''' </summary>
    Private Sub btnCopyView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyView.Click
        txtCode.Copy()
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Checking the custom-title radio raises its CheckedChanged only if it was unchecked. The
        ' explicit Clear below still empties the title when it was already selected.
        rdoCustomTitle.Checked = True
        txtTitle.Clear()
        txtMessage.Clear()
        txtTitle.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region " Form "

    ''' <summary>
    ''' Moves focus to the main input of each tab page, identified by position: 0 for the message
    ''' box title, 1 for the input title, 2 for the code view. Any other index changes nothing.
    ''' </summary>
    Private Sub tabMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        If tabMain.SelectedIndex = 0 Then
            txtTitle.Focus()
        ElseIf tabMain.SelectedIndex = 1 Then
            txtInputTitle.Focus()
        ElseIf tabMain.SelectedIndex = 2 Then
            txtCode.Focus()
        End If
    End Sub

    Private Sub chkTop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTop.CheckedChanged
        If chkTop.Checked = True Then
            ' Mirrors this box onto chkInputOnTop. That raises its handler, which sets this box to
            ' the value it already has. CheckedChanged fires only on a real change, so the pair
            ' stops after one round.
            chkInputOnTop.Checked = True
            Me.TopMost = True
        Else
            chkInputOnTop.Checked = False
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' This is the counterpart of chkTop_CheckedChanged. Either box keeps both boxes and the form's
    ''' TopMost in agreement.
    ''' </summary>
    Private Sub chkInputOnTop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInputOnTop.CheckedChanged
        If chkInputOnTop.Checked = True Then
            chkTop.Checked = True
            Me.TopMost = True
        Else
            chkTop.Checked = False
            Me.TopMost = False
        End If
    End Sub

#End Region

#Region " Tab Message Box "

#Region " DialogBox TextBoxes Key Press Events or Enter Key "

    Private Sub txtTitle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTitle.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtMessage.Focus()
            ' Marking Enter as handled keeps the keystroke from reaching the textbox, so Enter
            ' only moves focus to the message.
            e.Handled = True
        End If
    End Sub

#End Region

#Region " RadioButtons Events "

    ' Title MessageBox
    Private Sub rdoCustomTitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCustomTitle.CheckedChanged
        ' The title is unlocked and emptied so the application-name placeholder does not become a
        ' custom title.
        txtTitle.ReadOnly = False
        txtTitle.Clear()
    End Sub

    Private Sub rdoApplicationName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoApplicationName.CheckedChanged
        txtTitle.ReadOnly = True
        ' A read-only TextBox is normally drawn grey. Resetting BackColor keeps the locked
        ' placeholder looking like normal input.
        txtTitle.BackColor = SystemColors.Window
        txtTitle.Text = "Application Name"
    End Sub

#End Region

#Region " RadioButton ToolTips "

    Private Sub rdoButton1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoButton1.MouseHover
        ' The tip reads the radio's current text when the mouse hovers, so it follows the labels
        ' ShowButtonStyle sets, for example "set Retry button as default".
        ToolTip.SetToolTip(CType(sender, Control), "set " & sender.text & " button as default")
    End Sub

    Private Sub rdoButton2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoButton2.MouseHover
        ToolTip.SetToolTip(CType(sender, Control), "set " & sender.text & " button as default")
    End Sub

    Private Sub rdoButton3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoButton3.MouseHover
        ToolTip.SetToolTip(CType(sender, Control), "set " & sender.text & " button as default")
    End Sub

#End Region

#End Region

End Class
