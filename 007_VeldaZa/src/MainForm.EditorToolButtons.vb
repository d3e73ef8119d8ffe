Imports Comzept.Genesis.NetRix 
Imports Comzept.Genesis.NetRix.UI 
Imports Compona.SourceCode

Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms 
Imports Infragistics.Win.UltraWinToolbars
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid
Imports Compona.Windows.Forms
Imports Compona.Win.Coding

Imports licX  
Imports System.ComponentModel 

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Sets the flag rather than toggling it, so clicking twice on an already bookmarked row leaves
    ''' it bookmarked.
    ''' </summary>
    Private Sub Shape3DButtonAddBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonAddBookmark.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.Bookmarked = True
        ' Returning focus to the editor lets typing continue at the caret straight after the
        ' toolbar click.
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub
 
    Private Sub Shape3DButtonGoToNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonGoToNext.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.GotoNextBookmark()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub Shape3DButtonToggleBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonToggleBookmark.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Flips the bookmark on the caret's row: one click on a bookmarked row removes the mark,
        ' the next click adds it back.
        ActiveDoc.SyntaxBoxControl1.ToggleBookmark()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub Shape3DButtonGoToPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonGoToPrev.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' No Focus call follows here, unlike the next-bookmark handler, so keyboard focus stays on
        ' the toolbar button after the jump.
        ActiveDoc.SyntaxBoxControl1.GotoPreviousBookmark()
    End Sub

    Private Sub Shape3DButtonCreateOutline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonCreateOutline.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Switches the document's Folding property on, so the editor can show fold regions.
        ActiveDoc.SyntaxBoxControl1.Document.Folding = True
    End Sub

    Private Sub Shape3DButtonRemoveOutline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonRemoveOutline.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Calls FoldAll on the document, which acts on every fold region at once, not just the one
        ' at the caret.
        ActiveDoc.SyntaxBoxControl1.Document.FoldAll()
    End Sub

    Private Sub Shape3DButtonCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonCollapse.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Switches Folding off for the whole document; the buttons above can turn it back on.
        ActiveDoc.SyntaxBoxControl1.Document.Folding = False
    End Sub

    Private Sub Shape3DButtonCollapseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonCollapseAll.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Calls UnFoldAll on the document, acting on every region in one call.
        ActiveDoc.SyntaxBoxControl1.Document.UnFoldAll()
    End Sub

    Private Sub Shape3DButtonEnableScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonEnableScope.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Scope markers are drawn in dark blue; the paired handler below sets this same property
        ' to Transparent.
        ActiveDoc.SyntaxBoxControl1.ScopeIndicatorColor = Color.DarkBlue
    End Sub

    Private Sub Shape3DButtonDisableScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonDisableScope.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' The markers stay on, but drawn in a transparent colour they cannot be seen, which is how
        ' this button hides them.
        ActiveDoc.SyntaxBoxControl1.ScopeIndicatorColor = Color.Transparent
    End Sub

    Private Sub ShadowButtonColor32ARGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColor32ARGB.Click
        On Error Resume Next
        Dim ColorX As String
        ActiveDoc = ActiveMdiChild
        ' The caret position is taken before anything else changes, and the insert below uses its
        ' X as the column and Y as the row.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' EndUndoCapture sits after the If, so the capture is closed on both branches, and also
        ' when InsertText fails and On Error Resume Next moves past it.
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' ToArgb returns a signed Integer that is implicitly converted to a String: opaque red,
        ' alpha 255 and red 255, gives FFFF0000, which as a signed value is -65536, so "-65536" is
        ' inserted.
        ColorX = UltraColorPicker1.Color.ToArgb
        ' The emptiness check comes after the value is read, but nothing is inserted when it is
        ' empty, so the earlier read only fills a variable that is then dropped.
        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(ColorX, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ' Refreshes the picker control itself; the chosen colour is kept for the next insert.
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub


    Private Sub ShadowButtonColorNameValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColorNameValue.Click
        On Error Resume Next
        Dim ColorX As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Color.Name gives a known colour's name such as "Red"; for a colour made from raw
        ' components it gives that colour's hexadecimal ARGB digits instead.
        ColorX = UltraColorPicker1.Color.Name
        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ' Focus is set both before and after the insert here; the insertion point still comes
            ' from cp, taken above, not from any caret move focusing may cause.
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(ColorX, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub ShadowButtonColorHashValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColorHashValue.Click
        On Error Resume Next
        Dim ColorX As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Inserts the number returned by GetHashCode on the picked Color structure, converted
        ' implicitly to a String.
        ColorX = UltraColorPicker1.Color.GetHashCode
        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(ColorX, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub ShadowButtonColorRGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColorRGB.Click
        On Error Resume Next
        ' Each channel is read as a Byte, so every value lies between 0 and 255.
        Dim R, G, B As Integer

        ActiveDoc = ActiveMdiChild

        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        R = UltraColorPicker1.Color.R
        G = UltraColorPicker1.Color.G
        B = UltraColorPicker1.Color.B

        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ActiveDoc.SyntaxBoxControl1.Focus()
            ' The channels are joined with commas and no spaces: red 255, green 128, blue 0 gives
            ' "255,128,0".
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(R & "," & G & "," & B, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub ShadowButtonColorWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColorWeb.Click
        On Error Resume Next
        Dim ColorX As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Inserts the picker's ColorHtml string exactly as the control formats it.
        ColorX = UltraColorPicker1.ColorHtml
        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(ColorX, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub ShadowButtonColorWin32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonColorWin32.Click
        On Error Resume Next
        Dim ColorX As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Inserts the picker's ColorWin32 value, converted implicitly to a String.
        ColorX = UltraColorPicker1.ColorWin32
        If UltraColorPicker1.Color.IsEmpty Then
            MsgBox("Please Select a Color from the pallet first.")
        Else
            ActiveDoc.SyntaxBoxControl1.Document.InsertText(ColorX, cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Focus()
            UltraColorPicker1.Refresh()
        End If
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub ShadowButtonDateSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonDateSelect.Click
        On Error Resume Next
        ' Holds the date text inserted at the caret.
        Dim dateText As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Assigning the DateTime to a String uses the implicit Visual Basic conversion, which
        ' follows the current culture; unlike the buttons below, this keeps whatever date the user
        ' picked.
        dateText = DateTimePickerExt1.Value
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(dateText, cp.X, cp.Y, True)
        ' Here the capture is closed before focus moves back, the reverse of the order in the
        ' colour handlers; both orders close the capture within the same click.
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()

    End Sub

    Private Sub ShadowButtonInsertDateLong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonInsertDateLong.Click
        On Error Resume Next
        Dim today As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Today's date is written into the picker first, so the insert ignores any date the user
        ' picked.
        DateTimePickerExt1.Value = DateTime.Today
        ' ToLongDateString follows the current culture's long date pattern, so the inserted text
        ' depends on the machine's regional settings.
        today = DateTimePickerExt1.Value.ToLongDateString
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonInsertDateShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonInsertDateShort.Click
        On Error Resume Next
        Dim today As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        DateTimePickerExt1.Value = DateTime.Today
        ' Uses the culture's short date pattern, which gives a compact form of the same date as
        ' the long-date button.
        today = DateTimePickerExt1.Value.ToShortDateString
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonInsertTimeLong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonInsertTimeLong.Click
        On Error Resume Next
        Dim today As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        DateTimePickerExt1.Value = DateTime.Now
        ' Formats the picker's value, which the previous line set to DateTime.Now.
        today = DateTimePickerExt1.Value.ToLongTimeString
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonInsertTimeShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonInsertTimeShort.Click
        On Error Resume Next
        Dim today As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        DateTimePickerExt1.Value = DateTime.Now
        ' Uses the culture's short time pattern on the value set just above.
        today = DateTimePickerExt1.Value.ToShortTimeString
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonDateTimeLong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonDateTimeLong.Click
        On Error Resume Next
        Dim today As String
        Dim time As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        DateTimePickerExt1.Value = DateTime.Now
        today = DateTimePickerExt1.Value.ToLongDateString
        time = DateTimePickerExt1.Value.ToLongTimeString
        ' The date and the time are joined by a single space into one string, so one InsertText
        ' puts both in place at once.
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today & " " & time, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonDateTimeShort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonDateTimeShort.Click
        On Error Resume Next
        Dim today As String
        Dim time As String
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        DateTimePickerExt1.Value = DateTime.Now
        today = DateTimePickerExt1.Value.ToShortDateString
        time = DateTimePickerExt1.Value.ToShortTimeString
        ' Both parts come from the same picker value, so the date and the time in the text always
        ' match each other.
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(today & " " & time, cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonBlueBC_Click_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonBlueBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Colours the whole row under the caret, not just the selection; every row colour is set
        ' inside an undo capture.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.Cyan
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonBlueXBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonBlueXBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Every clear button in this group sets White rather than a per-colour reset, so any one
        ' of them clears a row of any colour.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonGreenBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonGreenBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.Lime
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonGreenXBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonGreenXBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Identical in effect to the other clear buttons: the row's previous colour is not
        ' checked.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonRedBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonRedBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Red background on the caret's row, replacing any colour that row had before.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.Red
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonRedXBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonRedXBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Clearing writes White, which is a fixed colour rather than the editor's own background
        ' setting.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonYellowBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonYellowBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ' Yellow background on the caret's row, set the same way as the other colours.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.Yellow
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    Private Sub ShadowButtonYellowXBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonYellowXBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub

    ''' <summary>
    ''' Sets rows back to White, starting from the last row and then running the first-row step
    ''' after the loop.
    ''' </summary>
    Private Sub ShadowButtonRemoveAllBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonRemoveAllBC.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Stores the caret position taken before the caret is moved to the end of the document.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' The caret is moved to the document's end so the walk can work upward one row at a time.
        ActiveDoc.SyntaxBoxControl1.Caret.MoveAbsoluteEnd(False)
        Do
            ' Each pass colours the caret's current row, then moves the caret up one row.
            ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
            ActiveDoc.SyntaxBoxControl1.Caret.MoveUp(1, True)
            If ActiveDoc.SyntaxBoxControl1.Caret.Position.Y = 0 Then Exit Do
        Loop
        ' After the loop, the caret jumps to the document's start so the first row is also set to
        ' White.
        ActiveDoc.SyntaxBoxControl1.Caret.MoveAbsoluteHome(True)
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentRow.BackColor = Color.White
        ActiveDoc.SyntaxBoxControl1.Focus()
    End Sub


    Private Sub ShadowButtonBlueWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonBlueWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' The colour is set before the flag, so the mark first appears already in the chosen
        ' colour.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.ErrorColor = Color.Blue
        ' Marks only the word under the caret; other words keep their own marks.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = True
    End Sub

    Private Sub ShadowButtonBlueXWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonBlueXWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Only the flag is cleared and ErrorColor is left as it was, so any clear button removes a
        ' mark of any colour, and the word shows its last colour if it is marked again.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = False
    End Sub

    Private Sub ShadowButtonGreenWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonGreenWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.ErrorColor = Color.Green
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = True
    End Sub

    Private Sub ShadowButtonGreenXWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonGreenXWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Clears the mark on the caret's word, whatever colour it was drawn in.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = False
    End Sub

    Private Sub ShadowButtonYellowWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonYellowWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Yellow mark on the word under the caret, set in the same colour-then-flag order.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.ErrorColor = Color.Yellow
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = True
    End Sub

    Private Sub ShadowButtonYellowXWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonYellowXWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Clears the flag only, like the other clear buttons.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = False
    End Sub

    Private Sub ShadowButtonRedWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonRedWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Red mark on the word under the caret.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.ErrorColor = Color.Red
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = True
    End Sub

    Private Sub ShadowButtonRedXWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonRedXWave.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Clears the flag on the caret's word.
        ActiveDoc.SyntaxBoxControl1.Caret.CurrentWord.HasError = False
    End Sub

    Private Sub ShadowButtonIndMargineOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonIndMargineOn.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Despite the button's name, this switches on highlighting of the line that holds the
        ' caret.
        ActiveDoc.SyntaxBoxControl1.HighLightActiveLine = True
    End Sub

    Private Sub ShadowButtonIndMargineOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonIndMargineOff.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Turns that line highlight off again.
        ActiveDoc.SyntaxBoxControl1.HighLightActiveLine = False
    End Sub

    Private Sub ShadowButtonSelMargineOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonSelMargineOn.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Shows the gutter margin of the active editor.
        ActiveDoc.SyntaxBoxControl1.ShowGutterMargin = True
    End Sub

    Private Sub ShadowButtonSelMargineOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonSelMargineOff.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Hides the gutter margin; bookmarks set earlier stay set on their rows.
        ActiveDoc.SyntaxBoxControl1.ShowGutterMargin = False
    End Sub

    Private Sub ShadowButtonLineCountOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonLineCountOn.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Line numbers are a display setting of the active editor only, not of the document text.
        ActiveDoc.SyntaxBoxControl1.ShowLineNumbers = True
    End Sub

    Private Sub ShadowButtonLineCountOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShadowButtonLineCountOff.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Hides the line numbers in the active editor.
        ActiveDoc.SyntaxBoxControl1.ShowLineNumbers = False
    End Sub

    Private Sub Shape3DButtonImeModeOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonImeModeOn.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Each IME button sets the editor control's Windows Forms ImeMode, which then applies
        ' while that control has focus.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.On
    End Sub

    Private Sub Shape3DButtonNoControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonNoControl.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' NoControl leaves the input method state as it is.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    End Sub

    Private Sub Shape3DButtonHiragana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonHiragana.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks the input method for Hiragana input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    End Sub

    Private Sub Shape3DButtonKatakanaHalf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonKatakanaHalf.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for half-width Katakana input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
    End Sub

    Private Sub Shape3DButtonKatakana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonKatakana.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for full-width Katakana input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.Katakana
    End Sub

    Private Sub Shape3DButtonHangulFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonHangulFull.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for full-width Hangul input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.HangulFull
    End Sub

    Private Sub Shape3DButtonHangul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonHangul.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for Hangul input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub


    Private Sub Shape3DButtonAlpha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonAlpha.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for half-width alphanumeric input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub Shape3DButtonAlphaFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButtonAlphaFull.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Asks for full-width alphanumeric input.
        ActiveDoc.SyntaxBoxControl1.ImeMode = System.Windows.Forms.ImeMode.AlphaFull
    End Sub

    Private Sub FontComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontComboBox1.SelectedIndexChanged
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' The selected item is cast to a String and used as the font name; if the item is not a
        ' String the cast raises, the line is skipped and the font stays as it was.
        ActiveDoc.SyntaxBoxControl1.FontName = CType(FontComboBox1.SelectedItem, String)
    End Sub

    Private Sub UltraTreeCode_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTreeCode.DoubleClick
        ' Runs TreeCode on every double-click of the tree; with no On Error Resume Next here, any
        ' exception from TreeCode leaves this handler.
        TreeCode()
    End Sub

    ''' <summary>
    ''' Inserts the code held in the Tag of the code tree's active node at the caret of the active
    ''' document, in one undo step, as ListSymbols does for a symbol.
    ''' </summary>
    Public Function TreeCode()
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        If UltraTreeCode.ActiveNode.Tag Is Nothing Then Exit Function
        ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
        ActiveDoc.SyntaxBoxControl1.Document.InsertText(CStr(UltraTreeCode.ActiveNode.Tag), cp.X, cp.Y, True)
        ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
        ActiveDoc.SyntaxBoxControl1.Focus()
        ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
    End Function

End Class
