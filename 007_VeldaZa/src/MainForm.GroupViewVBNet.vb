Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms.Clipboard
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Net.Sockets
Imports System.Management
Imports System.ServiceProcess
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports Keyoti.RapidSpell
Imports Compona.SyntaxDocument
Imports Compona.SyntaxBox
Imports Microsoft.JScript
Imports System.Configuration.Install
Imports System.Web.Mail


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
'##################################### VB.NET Control Designer Code #####################################
    Public Function GV_VBNetControls()
        ' Any run-time error from here on is discarded and execution continues with the next
        ' statement, so a failure never reaches the caller. This covers no editor window being
        ' open and an insert that throws. The caret moves and EndUndoCapture of the chosen branch
        ' still run after such a failure.
        On Error Resume Next
        ' ActiveMdiChild is the MDI child window that currently has focus, or Nothing when no
        ' child is open. Every branch reaches the editor only through ActiveDoc, so this
        ' assignment has to come first. With no child open, each later member access fails and the
        ' error handler above skips it, so no document changes.
        ActiveDoc = ActiveMdiChild
        ' The caret position is read once, before any branch runs and before an undo group opens.
        ' Each branch passes its X (column) and Y (row) to InsertText as the insertion point. The
        ' same Y is the row from which each branch later steps the caret down to the snippet's
        ' last line.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' SelectedItem is compared against fixed indexes 0 through 37, one per control type, in
        ' the order the items appear in the group view. Reordering or adding items there shifts
        ' every index after the change. An index outside 0 to 37 matches no branch, so nothing is
        ' inserted and the caret stays where it was.
        If GroupViewVBNet.SelectedItem = 0 Then 'bulbutton
            ' Opens an undo group on the document. The matching EndUndoCapture further down closes
            ' it after the insert and the caret moves, so a single undo reverts the inserted
            ' block. Each branch opens exactly one group and closes exactly one.
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The snippet is twelve lines joined by vbCrLf with no trailing break, so it holds
            ' eleven line breaks. Its first line, indented four spaces, is a class-level Friend
            ' WithEvents field that the user must move to the declarations. The other lines are
            ' indented eight spaces for a form's setup method. Doubled quotes inside the literal
            ' arrive as single quotes, so Name = ""Button1"" is inserted as Name = "Button1".
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents Button1 As System.Windows.Forms.Button ' Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Button1 = New System.Windows.Forms.Button()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'Button1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Button1.Location = New System.Drawing.Point(10, 20)" & vbCrLf _
            & "        Me.Button1.Name = ""Button1""" & vbCrLf _
            & "        Me.Button1.Size = New System.Drawing.Size(75, 25)" & vbCrLf _
            & "        Me.Button1.TabIndex = 0" & vbCrLf _
            & "        Me.Button1.Text = ""Button1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1})" _
            , cp.X, cp.Y, True)
            ' Eleven is the snippet's break count, so stepping down from the insertion row lands
            ' on its final AddRange line. With cp.Y at 20 the snippet fills rows 20 through 31,
            ' and 20 + 11 = 31. MoveEnd then puts the caret after that line's last character.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ' Gives keyboard focus back to the editor, since picking an item in the group view
            ' took it away.
            ActiveDoc.SyntaxBoxControl1.Focus()
            ' Closes the undo group opened at the top of this branch. Here and in the checkbox
            ' branch this happens after Focus. The later branches close the group first and focus
            ' the editor afterwards.
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ElseIf GroupViewVBNet.SelectedItem = 1 Then 'checkbox
            ' Each branch repeats the same open, insert, move, close pattern on its own, so a
            ' change to the pattern has to be made in all thirty-eight branches.
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Same twelve-line shape as the button snippet, eleven breaks. The CheckBox sits at
            ' (25, 25), is 90 by 20, and has TabIndex 1 where the button had 0.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox ' Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.CheckBox1 = New System.Windows.Forms.CheckBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'CheckBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.CheckBox1.Location = New System.Drawing.Point(25, 25)" & vbCrLf _
            & "        Me.CheckBox1.Name = ""CheckBox1""" & vbCrLf _
            & "        Me.CheckBox1.Size = New System.Drawing.Size(90, 20)" & vbCrLf _
            & "        Me.CheckBox1.TabIndex = 1" & vbCrLf _
            & "        Me.CheckBox1.Text = ""CheckBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1})" _
            , cp.X, cp.Y, True)
            ' Counting from insertion row cp.Y, eleven rows down is the Controls.AddRange line,
            ' the twelfth and last of the snippet.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        ElseIf GroupViewVBNet.SelectedItem = 2 Then 'checklistbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Twelve lines with eleven breaks. Instead of a Text assignment, this snippet fills
            ' the list with three strings through Items.AddRange. That line sits before Location
            ' and counts toward the eleven.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'CheckedListBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.CheckedListBox1.Items.AddRange(New Object() {""Item 1"", ""Item 2"", ""Item 3""})" & vbCrLf _
            & "        Me.CheckedListBox1.Location = New System.Drawing.Point(8, 64)" & vbCrLf _
            & "        Me.CheckedListBox1.Name = ""CheckedListBox1""" & vbCrLf _
            & "        Me.CheckedListBox1.Size = New System.Drawing.Size(120, 94)" & vbCrLf _
            & "        Me.CheckedListBox1.TabIndex = 2" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckedListBox1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps land on the final Controls.AddRange line. From this branch on, the undo
            ' group is closed before focus is handed back to the editor.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 3 Then 'colordialogbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Dialog snippets are five lines with four breaks: declaration, three comment lines,
            ' then New. Unlike the control snippets, New comes after the comment header, and there
            ' is no AddRange line, because a ColorDialog is a component shown on demand and not a
            ' control placed in the form's Controls.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ColorDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()" _
            , cp.X, cp.Y, True)
            ' Four steps down from the insertion row reach the closing New line: with cp.Y at 7
            ' the snippet covers rows 7 to 11.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 4 Then 'combobox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines and twelve breaks. The combo box snippet has both an Items.AddRange
            ' with three entries and a Text assignment, one line more than the button snippet.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox ' Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ComboBox1 = New System.Windows.Forms.ComboBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ComboBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ComboBox1.Items.AddRange(New Object() {""Item 1"", ""Item 2"", ""Item 3""})" & vbCrLf _
            & "        Me.ComboBox1.Location = New System.Drawing.Point(20, 20)" & vbCrLf _
            & "        Me.ComboBox1.Name = ""ComboBox1""" & vbCrLf _
            & "        Me.ComboBox1.Size = New System.Drawing.Size(160, 20)" & vbCrLf _
            & "        Me.ComboBox1.TabIndex = 0" & vbCrLf _
            & "        Me.ComboBox1.Text = ""ComboBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBox1})" _
            , cp.X, cp.Y, True)
            ' Twelve matches the extra line. A count of eleven would stop at the Text line, one
            ' row above the closing AddRange.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 5 Then 'datagrid
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Fifteen lines, fourteen breaks. The grid is cast to ISupportInitialize, and its
            ' BeginInit and EndInit calls bracket the property assignments so the grid takes them
            ' as one batch when EndInit runs. EndInit follows Controls.AddRange and is the
            ' snippet's last line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DataGrid1 = New System.Windows.Forms.DataGrid()" & vbCrLf _
            & "        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'DataGrid1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DataGrid1.DataMember = """"" & vbCrLf _
            & "        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText" & vbCrLf _
            & "        Me.DataGrid1.Location = New System.Drawing.Point(20, 60)" & vbCrLf _
            & "        Me.DataGrid1.Name = ""DataGrid1""" & vbCrLf _
            & "        Me.DataGrid1.Size = New System.Drawing.Size(250, 175)" & vbCrLf _
            & "        Me.DataGrid1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid1})" & vbCrLf _
            & "        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()" _
            , cp.X, cp.Y, True)
            ' Fourteen steps reach the EndInit line, so the caret finishes after the call that
            ' closes the initialization bracket rather than after AddRange.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 6 Then 'datetimepicker
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Twelve lines, eleven breaks. The fourth line is a Me.SuspendLayout call placed right
            ' after the picker is created, and it counts toward the eleven like any other line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()" & vbCrLf _
            & "        Me.SuspendLayout()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'DateTimePicker1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DateTimePicker1.Location = New System.Drawing.Point(20, 40)" & vbCrLf _
            & "        Me.DateTimePicker1.Name = ""DateTimePicker1""" & vbCrLf _
            & "        Me.DateTimePicker1.Size = New System.Drawing.Size(190, 20)" & vbCrLf _
            & "        Me.DateTimePicker1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DateTimePicker1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps from cp.Y reach the AddRange line: for cp.Y = 0 the caret ends on row
            ' 11.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 7 Then 'domainupdown
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' DomainUpDown follows the standard twelve-line control shape, including a Text
            ' assignment, so it again has eleven breaks.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents DomainUpDown1 As System.Windows.Forms.DomainUpDown 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DomainUpDown1 = New System.Windows.Forms.DomainUpDown()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'DomainUpDown1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.DomainUpDown1.Location = New System.Drawing.Point(20, 20)" & vbCrLf _
            & "        Me.DomainUpDown1.Name = ""DomainUpDown1""" & vbCrLf _
            & "        Me.DomainUpDown1.Size = New System.Drawing.Size(150, 20)" & vbCrLf _
            & "        Me.DomainUpDown1.TabIndex = 0" & vbCrLf _
            & "        Me.DomainUpDown1.Text = ""DomainUpDown1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DomainUpDown1})" _
            , cp.X, cp.Y, True)
            ' Eleven rows down from the insertion row is the Controls.AddRange line that ends this
            ' snippet.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 8 Then 'errprovider
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Seven lines, six breaks. The ErrorProvider is created and given DataMember =
            ' Nothing. There is no Location, Size or AddRange line, since it is a component and
            ' not a control on the form.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ErrorProvider1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ErrorProvider1.DataMember = Nothing" _
            , cp.X, cp.Y, True)
            ' Six steps down land on the DataMember line, the last of the seven.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(6, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 9 Then 'fontdialogbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' FontDialog uses the same five-line dialog shape as the color dialog: declaration,
            ' three comment lines, then New last.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'FontDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.FontDialog1 = New System.Windows.Forms.FontDialog()" _
            , cp.X, cp.Y, True)
            ' Four steps, one per break, put the caret on the New line: cp.Y = 30 gives row 34.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 10 Then 'groupbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines, twelve breaks. Besides Text, the group box snippet sets TabStop =
            ' False, which adds the extra line over the button snippet.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.GroupBox1 = New System.Windows.Forms.GroupBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'GroupBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.GroupBox1.Location = New System.Drawing.Point(20, 100)" & vbCrLf _
            & "        Me.GroupBox1.Name = ""GroupBox1""" & vbCrLf _
            & "        Me.GroupBox1.Size = New System.Drawing.Size(150, 125)" & vbCrLf _
            & "        Me.GroupBox1.TabIndex = 0" & vbCrLf _
            & "        Me.GroupBox1.TabStop = False" & vbCrLf _
            & "        Me.GroupBox1.Text = ""GroupBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1})" _
            , cp.X, cp.Y, True)
            ' Twelve steps cover the TabStop and Text lines as well and end on the AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 11 Then 'helpprovider
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' HelpProvider is another five-line component snippet with four breaks and no
            ' AddRange, because it is not a control.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'HelpProvider1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()" _
            , cp.X, cp.Y, True)
            ' Four steps reach the New line at the end of the five.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 12 Then 'hscrollbar
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Eleven lines, ten breaks. This snippet sets no Text, so it is one line shorter than
            ' the button snippet.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'HScrollBar1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.HScrollBar1.Location = New System.Drawing.Point(50, 400)" & vbCrLf _
            & "        Me.HScrollBar1.Name = ""HScrollBar1""" & vbCrLf _
            & "        Me.HScrollBar1.Size = New System.Drawing.Size(300, 20)" & vbCrLf _
            & "        Me.HScrollBar1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.HScrollBar1})" _
            , cp.X, cp.Y, True)
            ' Ten steps: for cp.Y = 12 the caret ends on row 22, the AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 13 Then 'label
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The label snippet has the button snippet's twelve-line shape, with Location (20, 20)
            ' and Size 100 by 25, so it again has eleven breaks.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents Label1 As System.Windows.Forms.Label 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Label1 = New System.Windows.Forms.Label()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'Label1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Label1.Location = New System.Drawing.Point(20, 20)" & vbCrLf _
            & "        Me.Label1.Name = ""Label1""" & vbCrLf _
            & "        Me.Label1.Size = New System.Drawing.Size(100, 25)" & vbCrLf _
            & "        Me.Label1.TabIndex = 0" & vbCrLf _
            & "        Me.Label1.Text = ""Label1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps from the insertion row reach the closing AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 14 Then 'linklabel
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Fourteen lines, thirteen breaks. The link label adds TabStop = True and a Links.Add
            ' call whose string argument, like every doubled quote in the literal, is inserted
            ' with single quotes.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'LinkLabel1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.LinkLabel1.Location = New System.Drawing.Point(20, 190)" & vbCrLf _
            & "        Me.LinkLabel1.Name = ""LinkLabel1""" & vbCrLf _
            & "        Me.LinkLabel1.Size = New System.Drawing.Size(150, 25)" & vbCrLf _
            & "        Me.LinkLabel1.TabIndex = 0" & vbCrLf _
            & "        Me.LinkLabel1.TabStop = True" & vbCrLf _
            & "        Me.LinkLabel1.Text = ""LinkLabel1""" & vbCrLf _
            & "        Me.LinkLabel1.Links.Add (0, -1, ""http://www.yourdomain.com"")" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel1})" _
            , cp.X, cp.Y, True)
            ' Thirteen steps reach the AddRange line that follows Links.Add.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(13, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 15 Then 'listbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines, twelve breaks. There is a SuspendLayout line after creation and an
            ' Items.AddRange with three entries, and no Text line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ListBox1 = New System.Windows.Forms.ListBox()" & vbCrLf _
            & "        Me.SuspendLayout()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ListBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ListBox1.Items.AddRange(New Object() {""Item 1"", ""Item 2"", ""Item 3""})" & vbCrLf _
            & "        Me.ListBox1.Location = New System.Drawing.Point(10, 80)" & vbCrLf _
            & "        Me.ListBox1.Name = ""ListBox1""" & vbCrLf _
            & "        Me.ListBox1.Size = New System.Drawing.Size(140, 50)" & vbCrLf _
            & "        Me.ListBox1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox1})" _
            , cp.X, cp.Y, True)
            ' Twelve steps take in both the SuspendLayout and Items lines and stop on the AddRange
            ' line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 16 Then 'listview
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Fifteen lines, fourteen breaks. The three ListViewItem values are local variables
            ' declared with Dim before the ListView is created. In the target code they must
            ' therefore sit in the same method as the Items.AddRange line that uses them, and
            ' above it. Each item uses the system window text and window colors and a font sized
            ' 8.25 in points.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ListView1 As System.Windows.Forms.ListView 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item1""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item2""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item3""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Me.ListView1 = New System.Windows.Forms.ListView()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ListView1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3})" & vbCrLf _
            & "        Me.ListView1.Location = New System.Drawing.Point(56, 120)" & vbCrLf _
            & "        Me.ListView1.Name = ""ListView1""" & vbCrLf _
            & "        Me.ListView1.Size = New System.Drawing.Size(136, 104)" & vbCrLf _
            & "        Me.ListView1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListView1})" _
            , cp.X, cp.Y, True)
            ' Fourteen steps from cp.Y reach the form's Controls.AddRange line: with cp.Y at 3,
            ' row 17.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 17 Then 'listview2
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirty-four lines, thirty-three breaks. The first four lines are class-level
            ' declarations, for the ListView and its three ColumnHeaders. The headers are created
            ' with the view, attached through Columns.AddRange before the items are added, and
            ' given their captions last. The literal goes in exactly as written, including the
            ' lines indented by seven and six spaces.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ListView1 As System.Windows.Forms.ListView         'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader 'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader 'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader 'Place these line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item1""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item2""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {""Item3""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font(""Microsoft Sans Serif"", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))" & vbCrLf _
            & "        Me.ListView1 = New System.Windows.Forms.ListView()" & vbCrLf _
            & "        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()" & vbCrLf _
            & "        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()" & vbCrLf _
            & "        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ListView1" & vbCrLf _
            & "        '" & vbCrLf _
            & "       Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})" & vbCrLf _
            & "       Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3})" & vbCrLf _
            & "       Me.ListView1.Location = New System.Drawing.Point(56, 120)" & vbCrLf _
            & "       Me.ListView1.Name = ""ListView1""" & vbCrLf _
            & "       Me.ListView1.Size = New System.Drawing.Size(136, 104)" & vbCrLf _
            & "       Me.ListView1.TabIndex = 0" & vbCrLf _
            & "       Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListView1})" & vbCrLf _
            & "       '" & vbCrLf _
            & "       'ColumnHeader1" & vbCrLf _
            & "       '" & vbCrLf _
            & "       Me.ColumnHeader1.Text = ""ColumnHeader1""" & vbCrLf _
            & "       '" & vbCrLf _
            & "       'ColumnHeader2" & vbCrLf _
            & "       '" & vbCrLf _
            & "      Me.ColumnHeader2.Text = ""ColumnHeader2""" & vbCrLf _
            & "      '" & vbCrLf _
            & "      'ColumnHeader3" & vbCrLf _
            & "      '" & vbCrLf _
            & "      Me.ColumnHeader3.Text = ""ColumnHeader3""" _
            , cp.X, cp.Y, True)
            ' Thirty-three steps reach the ColumnHeader3 caption line: with cp.Y = 40 the snippet
            ' spans rows 40 to 73.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(33, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 18 Then 'monthcalendar
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Ten lines, nine breaks. The calendar gets a Location and TabIndex but no Size line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'MonthCalendar1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.MonthCalendar1.Location = New System.Drawing.Point(20, 250)" & vbCrLf _
            & "        Me.MonthCalendar1.Name = ""MonthCalendar1""" & vbCrLf _
            & "        Me.MonthCalendar1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MonthCalendar1})" _
            , cp.X, cp.Y, True)
            ' Nine steps land on the AddRange line because the Size line is missing from this
            ' snippet.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(9, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 19 Then 'nummericupdown
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines, twelve breaks. It uses the same ISupportInitialize BeginInit and
            ' EndInit bracket as the grid snippet, with EndInit again as the final line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()" & vbCrLf _
            & "        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'NumericUpDown1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.NumericUpDown1.Location = New System.Drawing.Point(200, 80)" & vbCrLf _
            & "        Me.NumericUpDown1.Name = ""NumericUpDown1""" & vbCrLf _
            & "        Me.NumericUpDown1.Size = New System.Drawing.Size(125, 20)" & vbCrLf _
            & "        Me.NumericUpDown1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.NumericUpDown1})" & vbCrLf _
            & "        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()" _
            , cp.X, cp.Y, True)
            ' Twelve steps end on the EndInit line, after the control has already been added to
            ' the form.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 20 Then 'openfiledialog
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' OpenFileDialog is a five-line component snippet: four breaks, New last, no AddRange.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'OpenFileDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()" _
            , cp.X, cp.Y, True)
            ' Four steps from the insertion row reach the New line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 21 Then 'pagesetupdialog
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' PageSetupDialog uses the same five-line component shape as the other dialogs.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'PageSetupDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()" _
            , cp.X, cp.Y, True)
            ' With cp.Y = 0 the caret ends on row 4, the New line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 22 Then 'panel
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Eleven lines, ten breaks. The panel snippet has no Text line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents Panel1 As System.Windows.Forms.Panel 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Panel1 = New System.Windows.Forms.Panel()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'Panel1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Panel1.Location = New System.Drawing.Point(180, 120)" & vbCrLf _
            & "        Me.Panel1.Name = ""Panel1""" & vbCrLf _
            & "        Me.Panel1.Size = New System.Drawing.Size(200, 100)" & vbCrLf _
            & "        Me.Panel1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})" _
            , cp.X, cp.Y, True)
            ' Ten steps reach the AddRange line, the panel snippet's last.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 23 Then 'pictureboxframe
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Twelve lines, eleven breaks. The picture box sets TabStop = False where most control
            ' snippets set Text.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.PictureBox1 = New System.Windows.Forms.PictureBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'PictureBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.PictureBox1.Location = New System.Drawing.Point(125, 125)" & vbCrLf _
            & "        Me.PictureBox1.Name = ""PictureBox1""" & vbCrLf _
            & "        Me.PictureBox1.Size = New System.Drawing.Size(175, 150)" & vbCrLf _
            & "        Me.PictureBox1.TabIndex = 0" & vbCrLf _
            & "        Me.PictureBox1.TabStop = False" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps end on the AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 24 Then 'printdialogbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' PrintDialog uses the five-line component shape with four breaks.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'PrintDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()" _
            , cp.X, cp.Y, True)
            ' Four steps reach the New line that ends the snippet.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' Unlike the other branches, this one and the print document branch also set the
            ' document's SyntaxFile, to a path built by appending a fixed relative file name to
            ' Appath. The assignment falls outside the StartUndoCapture and EndUndoCapture pair.
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath & ".\bin\ASP.syn"
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 25 Then 'printdocument
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' PrintDocument lives in System.Drawing.Printing, not System.Windows.Forms, so both
            ' the field type and the New call name that namespace. The snippet is five lines with
            ' four breaks.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        'PrintDocument1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()" _
            , cp.X, cp.Y, True)
            ' Four steps, as in the other five-line component snippets.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' Same SyntaxFile assignment as the print dialog branch, again after EndUndoCapture
            ' and before Focus.
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath & ".\bin\ASP.syn"
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 26 Then 'radiobutton
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' RadioButton uses the twelve-line control shape with a Text line, so it has eleven
            ' breaks.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.RadioButton1 = New System.Windows.Forms.RadioButton()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'RadioButton1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.RadioButton1.Location = New System.Drawing.Point(8, 8)" & vbCrLf _
            & "        Me.RadioButton1.Name = ""RadioButton1""" & vbCrLf _
            & "        Me.RadioButton1.Size = New System.Drawing.Size(96, 24)" & vbCrLf _
            & "        Me.RadioButton1.TabIndex = 0" & vbCrLf _
            & "        Me.RadioButton1.Text = ""RadioButton1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps reach the AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 27 Then 'richtextbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' RichTextBox also uses the twelve-line shape, placed at (208, 136) and sized 304 by
            ' 256.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'RichTextBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.RichTextBox1.Location = New System.Drawing.Point(208, 136)" & vbCrLf _
            & "        Me.RichTextBox1.Name = ""RichTextBox1""" & vbCrLf _
            & "        Me.RichTextBox1.Size = New System.Drawing.Size(304, 256)" & vbCrLf _
            & "        Me.RichTextBox1.TabIndex = 0" & vbCrLf _
            & "        Me.RichTextBox1.Text = ""RichTextBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.RichTextBox1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps from the insertion row end on the closing AddRange.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 28 Then 'savefiledialog
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Seven lines, six breaks. The save dialog snippet ends with a FileName assignment and
            ' has no AddRange, since the dialog is not a control.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'SaveFileDialog1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.SaveFileDialog1.FileName = ""doc1""" _
            , cp.X, cp.Y, True)
            ' Six steps land on the FileName line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(6, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 29 Then 'splitter
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Eleven lines, ten breaks. The splitter snippet has no Location line and sets only
            ' Name, Size, TabIndex and TabStop before AddRange.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Splitter1 = New System.Windows.Forms.Splitter()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'Splitter1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Splitter1.Name = ""Splitter1""" & vbCrLf _
            & "        Me.Splitter1.Size = New System.Drawing.Size(16, 445)" & vbCrLf _
            & "        Me.Splitter1.TabIndex = 0" & vbCrLf _
            & "        Me.Splitter1.TabStop = False" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Splitter1})" _
            , cp.X, cp.Y, True)
            ' Ten steps reach the AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 30 Then 'textboxbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Index 30 inserts exactly the same TextBox text as index 32, so both group view items
            ' produce identical code.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TextBox1 = New System.Windows.Forms.TextBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TextBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TextBox1.Location = New System.Drawing.Point(8, 16)" & vbCrLf _
            & "        Me.TextBox1.Name = ""TextBox1""" & vbCrLf _
            & "        Me.TextBox1.Size = New System.Drawing.Size(160, 20)" & vbCrLf _
            & "        Me.TextBox1.TabIndex = 0" & vbCrLf _
            & "        Me.TextBox1.Text = ""TextBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps end on the AddRange line, as in the index-32 branch.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 31 Then 'tabcontrol
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The first four lines are class-level declarations for the tab control and its three
            ' pages. The pages are created with the control, attached through
            ' TabControl1.Controls.AddRange, and each is then given its own TabIndex of 0, 1 or 2.
            ' The control is added to the form before TabControl1.ResumeLayout(False), which ends
            ' the SuspendLayout issued right after the four New calls.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl 'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage       'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage       'Place these line in the delcaration section." & vbCrLf _
            & "    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage       'Place these line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TabControl1 = New System.Windows.Forms.TabControl()" & vbCrLf _
            & "        Me.TabPage1 = New System.Windows.Forms.TabPage()" & vbCrLf _
            & "        Me.TabPage2 = New System.Windows.Forms.TabPage()" & vbCrLf _
            & "        Me.TabPage3 = New System.Windows.Forms.TabPage()" & vbCrLf _
            & "        Me.TabControl1.SuspendLayout()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TabControl1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})" & vbCrLf _
            & "        Me.TabControl1.Location = New System.Drawing.Point(216, 152)" & vbCrLf _
            & "        Me.TabControl1.Name = ""TabControl1""" & vbCrLf _
            & "        Me.TabControl1.SelectedIndex = 0" & vbCrLf _
            & "        Me.TabControl1.Size = New System.Drawing.Size(260, 200)" & vbCrLf _
            & "        Me.TabControl1.TabIndex = 0" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TabPage1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TabPage1.Location = New System.Drawing.Point(5, 25)" & vbCrLf _
            & "        Me.TabPage1.Name = ""TabPage1""" & vbCrLf _
            & "        Me.TabPage1.Size = New System.Drawing.Size(250, 200)" & vbCrLf _
            & "        Me.TabPage1.TabIndex = 0" & vbCrLf _
            & "        Me.TabPage1.Text = ""Tab1""" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TabPage2" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TabPage2.Location = New System.Drawing.Point(5, 25)" & vbCrLf _
            & "        Me.TabPage2.Name = ""TabPage2""" & vbCrLf _
            & "        Me.TabPage2.Size = New System.Drawing.Size(250, 200)" & vbCrLf _
            & "        Me.TabPage2.TabIndex = 1" & vbCrLf _
            & "        Me.TabPage2.Text = ""Tab2""" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TabPage3" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TabPage3.Location = New System.Drawing.Point(5, 25)" & vbCrLf _
            & "        Me.TabPage3.Name = ""TabPage3""" & vbCrLf _
            & "        Me.TabPage3.Size = New System.Drawing.Size(250, 200)" & vbCrLf _
            & "        Me.TabPage3.TabIndex = 2" & vbCrLf _
            & "        Me.TabPage3.Text = ""Tab3""" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})" & vbCrLf _
            & "        Me.TabControl1.ResumeLayout(False)" _
            , cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(45, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ' Closes the undo group this branch opened, after both caret moves.
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 32 Then 'textbox
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Same text as the index-30 branch: a TextBox at (8, 16), 160 by 20.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TextBox1 = New System.Windows.Forms.TextBox()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TextBox1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TextBox1.Location = New System.Drawing.Point(8, 16)" & vbCrLf _
            & "        Me.TextBox1.Name = ""TextBox1""" & vbCrLf _
            & "        Me.TextBox1.Size = New System.Drawing.Size(160, 20)" & vbCrLf _
            & "        Me.TextBox1.TabIndex = 0" & vbCrLf _
            & "        Me.TextBox1.Text = ""TextBox1""" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps reach the AddRange line, matching the index-30 branch.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 33 Then 'toolbar
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Twelve lines, eleven breaks. The toolbar sets DropDownArrows and ShowToolTips and
            ' has no Location line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ToolBar1 = New System.Windows.Forms.ToolBar()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ToolBar1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ToolBar1.DropDownArrows = True" & vbCrLf _
            & "        Me.ToolBar1.Name = ""ToolBar1""" & vbCrLf _
            & "        Me.ToolBar1.ShowToolTips = True" & vbCrLf _
            & "        Me.ToolBar1.Size = New System.Drawing.Size(400, 39)" & vbCrLf _
            & "        Me.ToolBar1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBar1})" _
            , cp.X, cp.Y, True)
            ' Eleven steps end on the toolbar's AddRange line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 34 Then 'tooltip
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Seven lines, six breaks. The ToolTip is constructed with Me.components as its
            ' container argument, and the snippet also contains the line that creates that
            ' Container. The text goes in with the lines in the order shown.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.components = New System.ComponentModel.Container()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'ToolTip1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)" _
            , cp.X, cp.Y, True)
            ' Six steps put the caret on the ToolTip line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(6, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 35 Then 'trackbar
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines, twelve breaks. The trackbar snippet uses the ISupportInitialize
            ' BeginInit and EndInit bracket, with EndInit last.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TrackBar1 = New System.Windows.Forms.TrackBar()" & vbCrLf _
            & "        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TrackBar1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TrackBar1.Location = New System.Drawing.Point(216, 384)" & vbCrLf _
            & "        Me.TrackBar1.Name = ""TrackBar1""" & vbCrLf _
            & "        Me.TrackBar1.Size = New System.Drawing.Size(192, 42)" & vbCrLf _
            & "        Me.TrackBar1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TrackBar1})" & vbCrLf _
            & "        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()" _
            , cp.X, cp.Y, True)
            ' Twelve steps end on the EndInit line.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 36 Then 'treeview
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Thirteen lines, twelve breaks. ImageIndex and SelectedImageIndex are both set to -1.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TreeView1 = New System.Windows.Forms.TreeView()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'TreeView1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.TreeView1.ImageIndex = -1" & vbCrLf _
            & "        Me.TreeView1.Location = New System.Drawing.Point(160, 25)" & vbCrLf _
            & "        Me.TreeView1.Name = ""TreeView1""" & vbCrLf _
            & "        Me.TreeView1.SelectedImageIndex = -1" & vbCrLf _
            & "        Me.TreeView1.Size = New System.Drawing.Size(100, 225)" & vbCrLf _
            & "        Me.TreeView1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TreeView1})" _
            , cp.X, cp.Y, True)
            ' Twelve steps cover both image index lines and end on AddRange.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Focus()
        ElseIf GroupViewVBNet.SelectedItem = 37 Then 'vscrollbar
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Eleven lines, ten breaks. This is the vertical counterpart of the HScrollBar
            ' snippet, with Location (500, 40) and Size 25 by 375.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar 'Place this line in the delcaration section." & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()" & vbCrLf _
            & "        '" & vbCrLf _
            & "        'VScrollBar1" & vbCrLf _
            & "        '" & vbCrLf _
            & "        Me.VScrollBar1.Location = New System.Drawing.Point(500, 40)" & vbCrLf _
            & "        Me.VScrollBar1.Name = ""VScrollBar1""" & vbCrLf _
            & "        Me.VScrollBar1.Size = New System.Drawing.Size(25, 375)" & vbCrLf _
            & "        Me.VScrollBar1.TabIndex = 0" & vbCrLf _
            & "        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VScrollBar1})" _
            , cp.X, cp.Y, True)
            ' Ten steps from the insertion row reach the AddRange line: for cp.Y = 50, row 60.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' Focus is the last statement of the final branch. The If chain has no Else, so an
            ' index with no branch ends the function with the document untouched.
            ActiveDoc.SyntaxBoxControl1.Focus()
        End If
    End Function

End Class
