''' <summary>
''' Every command in this form is forwarded to the single editing control AxDHTMLEdit1, which holds
''' the document, selection, undo history and file path; the toolbars, main menu, context menu and
''' font box hold no document state of their own.
''' </summary>
Public Class DHTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, after InitializeComponent has created the controls, so the
    ''' context menu built there exists and can be attached.
    ''' </summary>
    Private Sub DHTML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Attaches the Cut/Copy/Paste/Delete/Select All/Insert Picture/Hyperlink menu to the
        ' editor, so that a right-click inside the page shows it.
        AxDHTMLEdit1.ContextMenu = ContextMenuDHTML
    End Sub

    ''' <summary>
    ''' One handler serves every button on the first toolbar. It compares e.Button by reference
    ''' against each named button, so separator buttons and any unmatched button fall through and do
    ''' nothing.
    ''' </summary>
    Private Sub ToolBarDHTML_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarDHTML.ButtonClick
        ' A run-time error in any branch moves on to the next statement instead of raising. For
        ' example, if the colour box has no selected item, the branch ends quietly and no command
        ' reaches the editor.
        On Error Resume Next
        Dim strColor As String
        Dim strTextBackColor As String
        ' Formatting commands here use OLECMDEXECOPT_DONTPROMPTUSER, so they act straight on the
        ' current selection without a dialog.
        If e.Button Is ToolBarButtonLeft Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYLEFT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonCenter Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYCENTER, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonRight Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYRIGHT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonBold Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonItalic Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonUnderline Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonORDERLIST Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ORDERLIST, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonUNORDERLIST Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNORDERLIST, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonHTMLNew Then
                ' Replaces the editor's content with an empty document; nothing in the handler
                ' asks whether unsaved changes should be kept first.
                AxDHTMLEdit1.NewDocument()
            ElseIf e.Button Is ToolBarButtonHTMLOpen Then
                ' With an empty path and True as the prompt argument, the control shows its own
                ' file-open dialog and loads the chosen file.
                AxDHTMLEdit1.LoadDocument("", True)
            ElseIf e.Button Is ToolBarButtonCut Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonCopy Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonPaste Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonUndo Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonRedo Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonPicture Then
                ' DODEFAULT lets the control show its own picture dialog, unlike the formatting
                ' commands, which suppress any prompt.
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_IMAGE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
            ElseIf e.Button Is ToolBarButtonColor Then
                ' The colour is passed to the editor as a known-colour name, for example a red
                ' swatch becomes the string "Red", which the page can use as a named colour.
                strColor = ColorDropDownControl1.SelectedItem.Color.ToKnownColor().ToString()
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETFORECOLOR, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, strColor)
            ElseIf e.Button Is ToolBarButtonHTMLSave Then
                ' An empty CurrentDocumentPath means the document has never been saved or opened
                ' from a file. In that case the control prompts for a name; otherwise it writes
                ' silently back to the same path. The Save menu item repeats this logic, so change
                ' both together.
                If Len(AxDHTMLEdit1.CurrentDocumentPath) <= 0 Then
                    AxDHTMLEdit1.SaveDocument("", True)
                Else
                    AxDHTMLEdit1.SaveDocument(AxDHTMLEdit1.CurrentDocumentPath)
                End If
                If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            ElseIf e.Button Is ToolBarButtonPreview Then
                ' Flips between editing and browse preview. BrowseMode is a Boolean, so exactly
                ' one of the two branches runs on each click.
                If AxDHTMLEdit1.BrowseMode = True Then
                    AxDHTMLEdit1.BrowseMode = False
                ElseIf AxDHTMLEdit1.BrowseMode = False Then
                    AxDHTMLEdit1.BrowseMode = True
                End If
            ElseIf e.Button Is ToolBarButtonDelete Then
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
            ElseIf e.Button Is ToolBarButtonTextBackColor Then
                ' Uses the same colour box as the font colour button, so one chosen colour can
                ' serve as either foreground or background.
                strTextBackColor = ColorDropDownControl1.SelectedItem.Color.ToKnownColor().ToString()
                AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETBACKCOLOR, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, strTextBackColor)
            End If
    End Sub

    ''' <summary>
    ''' Handles the second toolbar: layering, links, find, font size, detail view and refresh. As
    ''' with the first toolbar, buttons are matched by reference and errors are passed over.
    ''' </summary>
    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        On Error Resume Next
        Dim strColor As String
        Dim FontSize As Long
        If e.Button Is ToolBarButtonTextBackColor Then
            strColor = ColorDropDownControl1.SelectedItem.Color.ToKnownColor().ToString()
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETBACKCOLOR, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, strColor)
        ElseIf e.Button Is ToolBarButtonFoward Then
            ' Layering commands act on the selected positioned element and move it one step, or
            ' all the way, in stacking order.
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BRING_FORWARD, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
        ElseIf e.Button Is ToolBarButtonFront Then
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BRING_TO_FRONT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
        ElseIf e.Button Is ToolBarButtonBackward Then
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SEND_BACKWARD, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
        ElseIf e.Button Is ToolBarButtonBack Then
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SEND_TO_BACK, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
        ElseIf e.Button Is ToolBarButtonFind Then
            ' DODEFAULT is used for find, link and unlink, letting the control show whatever
            ' dialog it uses for each.
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FINDTEXT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        ElseIf e.Button Is ToolBarButtonLink Then
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_HYPERLINK, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        ElseIf e.Button Is ToolBarButtonUnLink Then
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNLINK, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
        ElseIf e.Button Is ToolBarButtonFontSizeUp Then
            ' Reads the selection's current font size as the value returned by ExecCommand, then
            ' writes back one more. For example, a size of 3 becomes 4. Any limit on the range is
            ' left to the control.
            FontSize = AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_GETFONTSIZE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
            FontSize = FontSize + 1
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETFONTSIZE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, FontSize)
        ElseIf e.Button Is ToolBarButtonFontSizeDown Then
            ' Same read, adjust and write sequence as the increase button, one step down: a size
            ' of 3 becomes 2.
            FontSize = AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_GETFONTSIZE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
            FontSize = FontSize - 1
            AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETFONTSIZE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, FontSize)
        ElseIf e.Button Is ToolBarButtonDetails Then
            ' Inverts ShowDetails; the expression is true exactly when ShowDetails is currently
            ' False.
            AxDHTMLEdit1.ShowDetails = Not (AxDHTMLEdit1.ShowDetails = True)
        ElseIf e.Button Is ToolBarButtonRefresh Then
            ' Redraws the editor control.
            AxDHTMLEdit1.Refresh()
        ElseIf e.Button Is ToolBarButtonCodeView Then
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+S path. Same never-saved check as the toolbar Save button; unlike the toolbar handlers,
    ''' this handler has no error trap, so a failure is raised to the caller.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        If Len(AxDHTMLEdit1.CurrentDocumentPath) <= 0 Then
            AxDHTMLEdit1.SaveDocument("", True)
        Else
            AxDHTMLEdit1.SaveDocument(AxDHTMLEdit1.CurrentDocumentPath)
        End If
    End Sub

    ''' <summary>
    ''' Always prompts for a file name, even when the document already has a path, so the user can
    ''' save a copy under a new name.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        AxDHTMLEdit1.SaveDocument("", True)
    End Sub

    ''' <summary>
    ''' Closes only this editor window; any content not yet saved is not written.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Edit menu handlers send the same command IDs as the matching toolbar buttons, so menu
    ''' and toolbar act on the same undo history and selection.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    ''' <summary>
    ''' Selects the whole document; no toolbar button sends this command, so it exists only in the
    ''' menus.
    ''' </summary>
    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_FINDTEXT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
    End Sub

    ''' <summary>
    ''' Context-menu handlers mirror the Edit menu: Cut, Copy, Paste, Delete and Select All call the
    ''' same commands as MenuItem15 to MenuItem21.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER)
    End Sub

    ''' <summary>
    ''' Opens the control's own picture dialog, the same way as the toolbar picture button.
    ''' </summary>
    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_IMAGE, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_HYPERLINK, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DODEFAULT)
    End Sub

    ''' <summary>
    ''' Fires on every change of the font box's selection, and applies the chosen family at once to
    ''' the current selection in the editor.
    ''' </summary>
    Private Sub FontComboBox_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontComboBox1.SelectedIndexChanged
        Dim StrFont As String
        ' The box is a DropDownList filled with name strings, so the selected item is one of the
        ' listed font names.
        StrFont = FontComboBox1.SelectedItem
        AxDHTMLEdit1.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SETFONTNAME, DHTMLEDLib.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, StrFont)
    End Sub

End Class
