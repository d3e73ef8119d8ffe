Imports System.ComponentModel
Imports System.Drawing
Imports Mshtml
Imports System.Resources
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Syncfusion.Windows.Forms.Tools
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	'Public function to insert C# code for the Windows Form Controls in the GroupView Controls View
	Public Function GV_CSharpControls()
		' Unstructured error handling covers the whole function. Any statement that raises is
		' skipped and execution resumes at the next one, so no exception ever reaches the caller.
		' The function never assigns its return value, so every call returns Nothing. Callers get
		' no signal of whether a snippet was inserted.
		On Error Resume Next
		' The active MDI child is the editor window that receives the snippet. When no child is
		' open, the cast gives Nothing. Every later member access on ActiveDoc then raises and is
		' skipped by the handler above, so the call ends without inserting anything.
		ActiveDoc = CType(ActiveMdiChild, EditDocument)
		' The caret position is read once, before any edit. Every branch inserts at cp.X as the
		' column and cp.Y as the line, so the snippet begins exactly where the caret stood when
		' the palette entry was chosen, and no branch reads the caret again before inserting.
		cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
		' Each branch compares SelectedItem, the index of the chosen palette entry, with one fixed
		' number. Indexes 0 to 41 and 50 each have a branch. Any other value matches none, so
		' nothing is inserted and no undo capture is opened. Every test is an exact equality, so
		' the branch for 50 sitting between 27 and 28 does not change which branch runs.
		If GroupViewCSharp.SelectedItem = 0 Then 
			' Opening an undo capture before the insert groups the inserted text with the caret
			' moves below into one undo step. It is paired with EndUndoCapture at the end of the
			' branch. That call still runs if InsertText raises, because the error handler only
			' skips the failing statement rather than leaving the branch.
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The web browser snippet builds a ResourceManager from typeof(Form1), so the pasted
			' C# compiles only where a class named Form1 exists. It reads the control's OcxState
			' from that resource set. In a VB string literal a doubled quote yields one quote, so
			' ""axWebBrowser1.OcxState"" reaches the editor as "axWebBrowser1.OcxState". BeginInit
			' and EndInit through ISupportInitialize bracket the property assignments.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private AxSHDocVw.AxWebBrowser axWebBrowser1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));" & vbCrLf & _
			"			this.axWebBrowser1 = new AxSHDocVw.AxWebBrowser();" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.axWebBrowser1)).BeginInit();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// axWebBrowser1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.axWebBrowser1.Enabled = true;" & vbCrLf & _
			"			this.axWebBrowser1.Location = new System.Drawing.Point(20, 50);" & vbCrLf & _
			"			this.axWebBrowser1.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject(""axWebBrowser1.OcxState"")));" & vbCrLf & _
			"			this.axWebBrowser1.Size = new System.Drawing.Size(500, 400);" & vbCrLf & _
			"			this.axWebBrowser1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {this.axWebBrowser1});" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.axWebBrowser1)).EndInit();", cp.X, cp.Y, True)
			' With its second argument True, MoveDown extends a selection from the caret downward
			' by the given number of lines. The count therefore decides how far the highlighted
			' block reaches into the pasted text, and it has to be kept in step with the number of
			' vbCrLf in the literal whenever a snippet is edited.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
			' MoveEnd then takes the caret to the end of the line that MoveDown reached, instead
			' of leaving it at the column where the insertion began.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			' Closing the capture here ends the group opened before the insert, so one undo
			' afterwards removes the whole pasted block.
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			' Focus goes back to the editor after the click on the palette, so the highlight is
			' visible and the next keystroke lands in the document.
			ActiveDoc.SyntaxBoxControl1.Focus()
			
			
		ElseIf GroupViewCSharp.SelectedItem = 1 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The button snippet sets location (20, 20), a 75 by 25 size, the name and the
			' caption, then adds the button to the form's Controls. Only the first line joins
			' existing text, right after the caret column. After each vbCrLf a new line begins at
			' column 0, so later lines keep just the tabs and spaces written in the literal. Any
			' text that stood after the caret ends up after the last inserted line.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("        private System.Windows.Forms.Button button1; //Place this line in the delcaration section." & vbCrLf & _
			"            //" & vbCrLf & _
			"            // button1" & vbCrLf & _
			"            //" & vbCrLf & _
			"            this.button1.Location = new System.Drawing.Point(20, 20);" & vbCrLf & _
			"			this.button1.Name = ""button1"";" & vbCrLf & _
			"			this.button1.Size = new System.Drawing.Size(75, 25);" & vbCrLf & _
			"			this.button1.TabIndex = 0;" & vbCrLf & _
			"			this.button1.Text = ""button1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"			                                                            this.button1});", cp.X, cp.Y, True)
			' Worked count: the button snippet is eleven lines joined by ten vbCrLf. Moving down
			' 10 lines from the first line therefore reaches the line holding this.button1});, the
			' last line of the block.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
 
			
		ElseIf GroupViewCSharp.SelectedItem = 2 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The check box snippet is indented with runs of spaces rather than tabs. It places
			' the box at (20, 20) with an 80 by 20 size and ends with a single-line AddRange that
			' puts checkBox1 on the form.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("                private System.Windows.Forms.CheckBox checkBox1; //Place this line in the delcaration section." & vbCrLf & _
			"                        //" & vbCrLf & _
			"                        // checkBox1" & vbCrLf & _
			"                        //" & vbCrLf & _
			"                        this.checkBox1.Location = new System.Drawing.Point(20, 20);" & vbCrLf & _
			"                        this.checkBox1.Name = ""checkBox1"";" & vbCrLf & _
			"                        this.checkBox1.Size = new System.Drawing.Size(80, 20);" & vbCrLf & _
			"                        this.checkBox1.TabIndex = 0;" & vbCrLf & _
			"                        this.checkBox1.Text = ""checkBox1"";" & vbCrLf & _
			"                        this.Controls.AddRange(new System.Windows.Forms.Control[] {this.checkBox1});", cp.X, cp.Y, True)
			' Ten lines joined by nine vbCrLf, hence a move of 9 lines to reach the AddRange line
			' that closes the block.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(9, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 3 Then 
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The checked list box snippet creates the control, calls the form's SuspendLayout,
			' and fills the box with three items through Items.AddRange. Each item literal sits on
			' its own line. It then sets position (32, 64), size 184 by 64, name and tab index.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("        private System.Windows.Forms.CheckedListBox checkedListBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.checkedListBox1 = new System.Windows.Forms.CheckedListBox();" & vbCrLf & _
			"			this.SuspendLayout();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// checkedListBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.checkedListBox1.Items.AddRange(new object[] {" & vbCrLf & _
			"											  ""Item 1""," & vbCrLf & _
			"											  ""Item 2""," & vbCrLf & _
			"											  ""Item 3""});" & vbCrLf & _
			"			this.checkedListBox1.Location = new System.Drawing.Point(32, 64);" & vbCrLf & _
			"			this.checkedListBox1.Name = ""checkedListBox1"";" & vbCrLf & _
			"			this.checkedListBox1.Size = new System.Drawing.Size(184, 64);" & vbCrLf & _
			"			this.checkedListBox1.TabIndex = 0;", cp.X, cp.Y, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 4 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' A color dialog is a component rather than a visible control. Its snippet only
			' declares and constructs it, with no location, size or AddRange line.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ColorDialog colorDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// colorDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.colorDialog1 = new System.Windows.Forms.ColorDialog();", cp.X, cp.Y, True)
			' Six lines joined by five vbCrLf, so moving down 5 lines lands on the constructor
			' line that ends the block.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(5, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()

		
		
		ElseIf GroupViewCSharp.SelectedItem = 5 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The combo box snippet adds three starting items, places the box at (250, 250) with a
			' 125 by 25 size, and gives it initial text equal to its name before adding it to the
			' form's Controls. The item strings and the closing this.comboBox1}); each take a line
			' of their own, which is why this block is longer than the button's.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ComboBox comboBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.comboBox1 = new System.Windows.Forms.ComboBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// comboBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.comboBox1.Items.AddRange(new object[] {" & vbCrLf & _
			"											   ""Item 1""," & vbCrLf & _
			"											   ""Item 2""," & vbCrLf & _
			"											   ""Item 3""});" & vbCrLf & _
			"			this.comboBox1.Location = new System.Drawing.Point(250, 250);" & vbCrLf & _
			"			this.comboBox1.Name = ""comboBox1"";" & vbCrLf & _
			"			this.comboBox1.Size = new System.Drawing.Size(125, 25);" & vbCrLf & _
			"			this.comboBox1.TabIndex = 0;" & vbCrLf & _
			"			this.comboBox1.Text = ""comboBox1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.comboBox1});", cp.X, cp.Y, True)
			' Seventeen lines with sixteen vbCrLf, so 16 moves reach the closing this.comboBox1});
			' line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(16, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 6 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The data grid snippet brackets its setup with BeginInit and EndInit through
			' ISupportInitialize. It sets DataMember, sets the header text color to the system
			' ControlText color, and places the grid at (16, 128) with a 320 by 200 size.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.DataGrid dataGrid1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.dataGrid1 = new System.Windows.Forms.DataGrid();" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.dataGrid1)).BeginInit();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// dataGrid1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.dataGrid1.DataMember = """";" & vbCrLf & _
			"			this.dataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText;" & vbCrLf & _
			"			this.dataGrid1.Location = new System.Drawing.Point(16, 128);" & vbCrLf & _
			"			this.dataGrid1.Name = ""dataGrid1"";" & vbCrLf & _
			"			this.dataGrid1.Size = new System.Drawing.Size(320, 200);" & vbCrLf & _
			"			this.dataGrid1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.dataGrid1)).EndInit();", cp.X, cp.Y, True)
			' Fifteen lines joined by fourteen vbCrLf, so 14 moves reach the EndInit line at the
			' bottom.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 7 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The date picker snippet places the control at (400, 20), 190 wide and 20 high, and
			' adds it to the form's Controls. Unlike the button and label snippets it sets no
			' Text.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.DateTimePicker dateTimePicker1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.dateTimePicker1 = new System.Windows.Forms.DateTimePicker();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// dateTimePicker1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.dateTimePicker1.Location = new System.Drawing.Point(400, 20);" & vbCrLf & _
			"			this.dateTimePicker1.Name = ""dateTimePicker1"";" & vbCrLf & _
			"			this.dateTimePicker1.Size = new System.Drawing.Size(190, 20);" & vbCrLf & _
			"			this.dateTimePicker1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"										    this.dateTimePicker1});", cp.X, cp.Y, True)
			' Twelve lines and eleven vbCrLf, so 11 moves reach this.dateTimePicker1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 8 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The domain up-down snippet follows the same steps as the text box: construct,
			' position (25, 25), size 150 by 20, name, text equal to the name, then add to the
			' form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.DomainUpDown domainUpDown1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.domainUpDown1 = new System.Windows.Forms.DomainUpDown();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// domainUpDown1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.domainUpDown1.Location = new System.Drawing.Point(25, 25);" & vbCrLf & _
			"			this.domainUpDown1.Name = ""domainUpDown1"";" & vbCrLf & _
			"			this.domainUpDown1.Size = new System.Drawing.Size(150, 20);" & vbCrLf & _
			"			this.domainUpDown1.TabIndex = 0;" & vbCrLf & _
			"			this.domainUpDown1.Text = ""domainUpDown1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"										     this.domainUpDown1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves reach the closing line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 9 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The error provider is a component, so the snippet constructs it and sets DataMember
			' to null without placing anything on the form.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ErrorProvider errorProvider1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.errorProvider1 = new System.Windows.Forms.ErrorProvider();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// errorProvider1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.errorProvider1.DataMember = null;", cp.X, cp.Y, True)
			' Seven lines with six vbCrLf, so 6 moves reach the DataMember line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(6, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
			
		
		
		ElseIf GroupViewCSharp.SelectedItem = 10 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The font dialog snippet holds only the declaration and the constructor, separated by
			' a three-line comment header in the generated code.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.FontDialog fontDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// fontDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.fontDialog1 = new System.Windows.Forms.FontDialog();", cp.X, cp.Y, True)
			' Five lines joined by four vbCrLf, so 4 moves reach the constructor line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 11 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The group box snippet sets TabStop to false along with position (24, 96), a 120 by
			' 216 size, name and caption, then adds the box to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.GroupBox groupBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.groupBox1 = new System.Windows.Forms.GroupBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// groupBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.groupBox1.Location = new System.Drawing.Point(24, 96);" & vbCrLf & _
			"			this.groupBox1.Name = ""groupBox1"";" & vbCrLf & _
			"			this.groupBox1.Size = new System.Drawing.Size(120, 216);" & vbCrLf & _
			"			this.groupBox1.TabIndex = 0;" & vbCrLf & _
			"			this.groupBox1.TabStop = false;" & vbCrLf & _
			"			this.groupBox1.Text = ""groupBox1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"										     this.groupBox1}); ", cp.X, cp.Y, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(13, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 12 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The help provider snippet only declares and constructs the component, so nothing is
			' added to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.HelpProvider helpProvider1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// HelpProvider1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.helpProvider1 = new System.Windows.Forms.HelpProvider();", cp.X, cp.Y, True)
			' Five lines, so the same four-line move as the other declaration-plus-constructor
			' snippets.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 13 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The horizontal scroll bar snippet puts the bar at (80, 360) with a 472 by 16 size
			' and adds it to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.HScrollBar hScrollBar1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.hScrollBar1 = new System.Windows.Forms.HScrollBar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// hScrollBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.hScrollBar1.Location = new System.Drawing.Point(80, 360);" & vbCrLf & _
			"			this.hScrollBar1.Name = ""hScrollBar1"";" & vbCrLf & _
			"			this.hScrollBar1.Size = new System.Drawing.Size(472, 16);" & vbCrLf & _
			"			this.hScrollBar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"										      this.hScrollBar1});", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves reach this.hScrollBar1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 14 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The label snippet uses position (20, 20), size 100 by 20, and name and text both
			' label1, then adds the label to the form's Controls. It has the same shape as the
			' radio button and text box snippets.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.Label label1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.label1 = new System.Windows.Forms.Label();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// label1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.label1.Location = new System.Drawing.Point(20, 20);" & vbCrLf & _
			"			this.label1.Name = ""label1"";" & vbCrLf & _
			"			this.label1.Size = new System.Drawing.Size(100, 20);" & vbCrLf & _
			"			this.label1.TabIndex = 0;" & vbCrLf & _
			"			this.label1.Text = ""label1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											this.label1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 15 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The link label snippet sets TabStop to true and registers one link through
			' Links.Add, with start 0 and length -1, before adding the control to the form's
			' Controls. The doubled quotes around the link text become single quotes in the C#
			' output.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.LinkLabel linkLabel1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.linkLabel1 = new System.Windows.Forms.LinkLabel();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// linkLabel1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.linkLabel1.Location = new System.Drawing.Point(16, 16);" & vbCrLf & _
			"			this.linkLabel1.Name = ""linkLabel1"";" & vbCrLf & _
			"			this.linkLabel1.Size = new System.Drawing.Size(192, 16);" & vbCrLf & _
			"			this.linkLabel1.TabIndex = 0;" & vbCrLf & _
			"			this.linkLabel1.TabStop = true;" & vbCrLf & _
			"			this.linkLabel1.Text = ""linkLabel1"";" & vbCrLf & _
			"			this.linkLabel1.Links.Add (0, -1, ""http://www.yourdomain.com"");" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											this.linkLabel1});", cp.X, cp.Y, True)
			' Fifteen lines and fourteen vbCrLf, so 14 moves reach this.linkLabel1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(14, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()

		
		
		ElseIf GroupViewCSharp.SelectedItem = 16 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The list box snippet adds three starting items through Items.AddRange, positions the
			' box at (230, 175) with a 150 by 55 size, and adds it to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ListBox listBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.listBox1 = new System.Windows.Forms.ListBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// listBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.listBox1.Items.AddRange(new object[] {" & vbCrLf & _
			"											  ""Item 1""," & vbCrLf & _
			"											  ""Item 2""," & vbCrLf & _
			"											  ""Item 3""});" & vbCrLf & _
			"			this.listBox1.Location = new System.Drawing.Point(230, 175);" & vbCrLf & _
			"			this.listBox1.Name = ""listBox1"";" & vbCrLf & _
			"			this.listBox1.Size = new System.Drawing.Size(150, 55);" & vbCrLf & _
			"			this.listBox1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.listBox1});", cp.X, cp.Y, True)
			' Sixteen lines joined by fifteen vbCrLf, so 15 moves reach the closing line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(15, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()

		
		
		ElseIf GroupViewCSharp.SelectedItem = 17 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The list view snippet first builds three ListViewItem locals. Each comes from a
			' one-element string array, image index -1 (no image), the system window text and
			' window colors, and an explicit 8.25 point font. Each item constructor spans two
			' lines. Only then is the list view created and the three items handed to
			' Items.AddRange in order.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ListView listView1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			System.Windows.Forms.ListViewItem listViewItem1 = new System.Windows.Forms.ListViewItem(new string[] {" & vbCrLf & _
			"													 ""Item 1""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, new System.Drawing.Font(""Microsoft Sans Serif"", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0))));" & vbCrLf & _
			"			System.Windows.Forms.ListViewItem listViewItem2 = new System.Windows.Forms.ListViewItem(new string[] {" & vbCrLf & _
			"													 ""Item 2""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, new System.Drawing.Font(""Microsoft Sans Serif"", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0))));" & vbCrLf & _
			"			System.Windows.Forms.ListViewItem listViewItem3 = new System.Windows.Forms.ListViewItem(new string[] {" & vbCrLf & _
			"													 ""Item 3""}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, new System.Drawing.Font(""Microsoft Sans Serif"", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0))));" & vbCrLf & _
			"			this.listView1 = new System.Windows.Forms.ListView();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// listView1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.listView1.Items.AddRange(new System.Windows.Forms.ListViewItem[] {" & vbCrLf & _
			"												  listViewItem1," & vbCrLf & _
			"												  listViewItem2," & vbCrLf & _
			"												  listViewItem3});" & vbCrLf & _
			"			this.listView1.Location = new System.Drawing.Point(424, 288);" & vbCrLf & _
			"			this.listView1.Name = ""listView1"";" & vbCrLf & _
			"			this.listView1.Size = new System.Drawing.Size(192, 96);" & vbCrLf & _
			"			this.listView1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"												  this.listView1});", cp.X, cp.Y, True)
			' Worked count: the declaration, one comment line, six lines for the three items and
			' fourteen more make 22 lines joined by 21 vbCrLf. Moving down 21 lines therefore
			' reaches the closing this.listView1}); line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(21, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 18 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The month calendar snippet sets no Size, only position (20, 240), name and tab
			' index, before adding the calendar to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.MonthCalendar monthCalendar1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.monthCalendar1 = new System.Windows.Forms.MonthCalendar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// monthCalendar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.monthCalendar1.Location = new System.Drawing.Point(20, 240);" & vbCrLf & _
			"			this.monthCalendar1.Name = ""monthCalendar1"";" & vbCrLf & _
			"			this.monthCalendar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.monthCalendar1});", cp.X, cp.Y, True)
			' Eleven lines joined by ten vbCrLf, so 10 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(10, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()

		
		ElseIf GroupViewCSharp.SelectedItem = 19 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The notify icon snippet assigns this.components a new Container and passes it to the
			' NotifyIcon constructor, which adds the icon to that container so disposing the
			' container also disposes the icon. It then sets the tooltip text and makes the icon
			' visible.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.NotifyIcon notifyIcon1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.components = new System.ComponentModel.Container();" & vbCrLf & _
			"			this.notifyIcon1 = new System.Windows.Forms.NotifyIcon(this.components);" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// notifyIcon1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.notifyIcon1.Text = ""notifyIcon1"";" & vbCrLf & _
			"			this.notifyIcon1.Visible = true;", cp.X, cp.Y, True)
			' Nine lines with eight vbCrLf, so 8 moves reach the Visible line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(8, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 20 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The numeric up-down snippet brackets position (8, 8), size 136 by 20, name and tab
			' index between BeginInit and EndInit through ISupportInitialize.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.NumericUpDown numericUpDown1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.numericUpDown1 = new System.Windows.Forms.NumericUpDown();" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.numericUpDown1)).BeginInit();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// numericUpDown1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.numericUpDown1.Location = new System.Drawing.Point(8, 8);" & vbCrLf & _
			"			this.numericUpDown1.Name = ""numericUpDown1"";" & vbCrLf & _
			"			this.numericUpDown1.Size = new System.Drawing.Size(136, 20);" & vbCrLf & _
			"			this.numericUpDown1.TabIndex = 0;" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.numericUpDown1)).EndInit();", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves reach the EndInit line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 21 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The open file dialog snippet is a declaration, two empty comment lines and the
			' constructor. The constructor line is indented with spaces rather than tabs.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.OpenFileDialog openFileDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			//" & vbCrLf & _
			"                        this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();", cp.X, cp.Y, True)
			' Four lines and three vbCrLf, so 3 moves reach the constructor.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(3, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()

		
		
		ElseIf GroupViewCSharp.SelectedItem = 22 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The page setup dialog snippet emits two field declarations, both marked for the
			' declaration section: the dialog itself and an IContainer named components. The
			' constructor follows.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.PageSetupDialog pageSetupDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"		private System.ComponentModel.IContainer components;           //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.pageSetupDialog1 = new System.Windows.Forms.PageSetupDialog();", cp.X, cp.Y, True)
			' Five lines with four vbCrLf, so 4 moves reach the constructor line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 23 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The panel snippet uses position (8, 8), size 176 by 104, name and tab index, then
			' adds the panel to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.Panel panel1;           //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.panel1 = new System.Windows.Forms.Panel();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// panel1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.panel1.Location = new System.Drawing.Point(8, 8);" & vbCrLf & _
			"			this.panel1.Name = ""panel1"";" & vbCrLf & _
			"			this.panel1.Size = new System.Drawing.Size(176, 104);" & vbCrLf & _
			"			this.panel1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.panel1});", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		
		ElseIf GroupViewCSharp.SelectedItem = 24 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The picture box snippet follows the panel's steps, adds TabStop set to false, and
			' uses a 160 by 120 size.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.PictureBox pictureBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.pictureBox1 = new System.Windows.Forms.PictureBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// pictureBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.pictureBox1.Location = new System.Drawing.Point(8, 8);" & vbCrLf & _
			"			this.pictureBox1.Name = ""pictureBox1"";" & vbCrLf & _
			"			this.pictureBox1.Size = new System.Drawing.Size(160, 120);" & vbCrLf & _
			"			this.pictureBox1.TabIndex = 0;" & vbCrLf & _
			"			this.pictureBox1.TabStop = false;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.pictureBox1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves reach this.pictureBox1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 25 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The print dialog snippet holds only the declaration and the constructor.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.PrintDialog printDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// printDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.printDialog1 = new System.Windows.Forms.PrintDialog();", cp.X, cp.Y, True)
			' Five lines, so 4 moves, as with the other component-only dialogs.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 26 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The print document type comes from System.Drawing.Printing rather than
			' System.Windows.Forms. Its snippet only declares and constructs it.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Drawing.Printing.PrintDocument printDocument1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// printDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.printDocument1 = new System.Drawing.Printing.PrintDocument();", cp.X, cp.Y, True)
			' Five lines joined by four vbCrLf, so 4 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(4, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 27 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The print preview control snippet sets position (100, 75), size 150 by 175 and Zoom
			' 0.3. On the Zoom scale 1.0 is full size, so pages draw at 30 percent. The control is
			' then added to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.PrintPreviewControl printPreviewControl1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.printPreviewControl1 = new System.Windows.Forms.PrintPreviewControl();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// printPreviewControl1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.printPreviewControl1.Location = new System.Drawing.Point(100, 75);" & vbCrLf & _
			"			this.printPreviewControl1.Name = ""printPreviewControl1"";" & vbCrLf & _
			"			this.printPreviewControl1.Size = new System.Drawing.Size(150, 175);" & vbCrLf & _
			"			this.printPreviewControl1.TabIndex = 0;" & vbCrLf & _
			"			this.printPreviewControl1.Zoom = 0.3;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.printPreviewControl1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 50 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The print preview dialog snippet, reached by index 50, loads the dialog's icon from
			' a ResourceManager built on typeof(Form1). It therefore needs a Form1 class and a
			' resource named printPreviewDialog1.Icon. It sets client size 400 by 300, opacity 1
			' and MaximumSize 0 by 0, and leaves the dialog hidden with Visible false.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.PrintPreviewDialog printPreviewDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));" & vbCrLf & _
			"			this.printPreviewDialog1 = new System.Windows.Forms.PrintPreviewDialog();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// printPreviewDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.printPreviewDialog1.AutoScrollMargin = new System.Drawing.Size(0, 0);" & vbCrLf & _
			"			this.printPreviewDialog1.AutoScrollMinSize = new System.Drawing.Size(0, 0);" & vbCrLf & _
			"			this.printPreviewDialog1.ClientSize = new System.Drawing.Size(400, 300);" & vbCrLf & _
			"			this.printPreviewDialog1.Enabled = true;" & vbCrLf & _
			"			this.printPreviewDialog1.Icon = ((System.Drawing.Icon)(resources.GetObject(""printPreviewDialog1.Icon"")));" & vbCrLf & _
			"			this.printPreviewDialog1.Location = new System.Drawing.Point(20, 30);" & vbCrLf & _
			"			this.printPreviewDialog1.MaximumSize = new System.Drawing.Size(0, 0);" & vbCrLf & _
			"			this.printPreviewDialog1.Name = ""printPreviewDialog1"";" & vbCrLf & _
			"			this.printPreviewDialog1.Opacity = 1;" & vbCrLf & _
			"			this.printPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty;" & vbCrLf & _
			"			this.printPreviewDialog1.Visible = false;", cp.X, cp.Y, True)
			' Eighteen lines and seventeen vbCrLf, so 17 moves reach the Visible line at the
			' bottom.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(17, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 28 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The progress bar snippet places the bar at (8, 312) with a 440 by 24 size and adds
			' it to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ProgressBar progressBar1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.progressBar1 = new System.Windows.Forms.ProgressBar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// progressBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.progressBar1.Location = new System.Drawing.Point(8, 312);" & vbCrLf & _
			"			this.progressBar1.Name = ""progressBar1"";" & vbCrLf & _
			"			this.progressBar1.Size = new System.Drawing.Size(440, 24);" & vbCrLf & _
			"			this.progressBar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											this.progressBar1});", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 29 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The radio button snippet uses position (20, 20), size 90 by 25 and text equal to its
			' name.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.RadioButton radioButton1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.radioButton1 = new System.Windows.Forms.RadioButton();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// radioButton1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.radioButton1.Location = new System.Drawing.Point(20, 20);" & vbCrLf & _
			"			this.radioButton1.Name = ""radioButton1"";" & vbCrLf & _
			"			this.radioButton1.Size = new System.Drawing.Size(90, 25);" & vbCrLf & _
			"			this.radioButton1.TabIndex = 0;" & vbCrLf & _
			"			this.radioButton1.Text = ""radioButton1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"										       this.radioButton1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 30 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The rich text box snippet uses position (220, 120), size 250 by 350 and initial text
			' richTextBox1.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.RichTextBox richTextBox1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.richTextBox1 = new System.Windows.Forms.RichTextBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// richTextBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.richTextBox1.Location = new System.Drawing.Point(220, 120);" & vbCrLf & _
			"			this.richTextBox1.Name = ""richTextBox1"";" & vbCrLf & _
			"			this.richTextBox1.Size = new System.Drawing.Size(250, 350);" & vbCrLf & _
			"			this.richTextBox1.TabIndex = 0;" & vbCrLf & _
			"			this.richTextBox1.Text = ""richTextBox1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											this.richTextBox1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves reach this.richTextBox1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 31 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The save file dialog snippet sets FileName to doc1, the file name the dialog first
			' offers.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.SaveFileDialog saveFileDialog1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// saveFileDialog1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.saveFileDialog1.FileName = ""doc1"";", cp.X, cp.Y, True)
			' Seven lines with six vbCrLf, so 6 moves reach the FileName line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(6, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 32 Then 
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The splitter snippet sets no Location, only name, a 16 by 342 size, tab index and
			' TabStop false, then adds the splitter to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.Splitter splitter1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.splitter1 = new System.Windows.Forms.Splitter();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// splitter1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.splitter1.Name = ""splitter1"";" & vbCrLf & _
			"			this.splitter1.Size = new System.Drawing.Size(16, 342);" & vbCrLf & _
			"			this.splitter1.TabIndex = 0;" & vbCrLf & _
			"			this.splitter1.TabStop = false;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.splitter1});", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 33 Then 
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The status bar snippet uses position (0, 326), size 464 by 16 and text statusBar1.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.StatusBar statusBar1; //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.statusBar1 = new System.Windows.Forms.StatusBar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// statusBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.statusBar1.Location = new System.Drawing.Point(0, 326);" & vbCrLf & _
			"			this.statusBar1.Name = ""statusBar1"";" & vbCrLf & _
			"			this.statusBar1.Size = new System.Drawing.Size(464, 16);" & vbCrLf & _
			"			this.statusBar1.TabIndex = 0;" & vbCrLf & _
			"			this.statusBar1.Text = ""statusBar1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.statusBar1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 34 Then 
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The tab control snippet is the largest. It declares four fields, constructs the
			' control and three pages, and calls SuspendLayout on both the tab control and the
			' form. It adds the pages to tabControl1.Controls, then gives each page location (5,
			' 20), a 325 by 200 size, TabIndex 0, 1 and 2, and captions Tab Page 1 to 3. Only
			' tabControl1 itself is added to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.TabControl tabControl1;  //Place this line in the delcaration section." & vbCrLf & _
			"		private System.Windows.Forms.TabPage tabPage1;  //Place this line in the delcaration section." & vbCrLf & _
			"		private System.Windows.Forms.TabPage tabPage2;  //Place this line in the delcaration section." & vbCrLf & _
			"		private System.Windows.Forms.TabPage tabPage3;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.tabControl1 = new System.Windows.Forms.TabControl();" & vbCrLf & _
			"			this.tabPage1 = new System.Windows.Forms.TabPage();" & vbCrLf & _
			"			this.tabPage2 = new System.Windows.Forms.TabPage();" & vbCrLf & _
			"			this.tabPage3 = new System.Windows.Forms.TabPage();" & vbCrLf & _
			"			this.tabControl1.SuspendLayout();" & vbCrLf & _
			"			this.SuspendLayout();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// tabControl1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.tabControl1.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"												  this.tabPage1,"  & vbCrLf & _
			"												  this.tabPage2," & vbCrLf & _
			"												  this.tabPage3});" & vbCrLf & _
			"			this.tabControl1.Location = new System.Drawing.Point(125, 100);" & vbCrLf & _
			"			this.tabControl1.Name = ""tabControl1"";" & vbCrLf & _
			"			this.tabControl1.SelectedIndex = 0;" & vbCrLf & _
			"			this.tabControl1.Size = new System.Drawing.Size(350, 250);" & vbCrLf & _
			"			this.tabControl1.TabIndex = 0;" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// tabPage1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.tabPage1.Location = new System.Drawing.Point(5, 20);" & vbCrLf & _
			"			this.tabPage1.Name = ""tabPage1"";" & vbCrLf & _
			"			this.tabPage1.Size = new System.Drawing.Size(325, 200);" & vbCrLf & _
			"			this.tabPage1.TabIndex = 0;" & vbCrLf & _
			"			this.tabPage1.Text = ""Tab Page 1"";" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// tabPage2" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.tabPage2.Location = new System.Drawing.Point(5, 20);" & vbCrLf & _
			"			this.tabPage2.Name = ""tabPage2"";" & vbCrLf & _
			"			this.tabPage2.Size = new System.Drawing.Size(325, 200);" & vbCrLf & _
			"			this.tabPage2.TabIndex = 1;" & vbCrLf & _
			"			this.tabPage2.Text = ""Tab Page 2"";" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// tabPage3" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.tabPage3.Location = new System.Drawing.Point(5, 20);" & vbCrLf & _
			"			this.tabPage3.Name = ""tabPage3"";" & vbCrLf & _
			"			this.tabPage3.Size = new System.Drawing.Size(325, 200);" & vbCrLf & _
			"			this.tabPage3.TabIndex = 2;" & vbCrLf & _
			"			this.tabPage3.Text = ""Tab Page 3"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"												  this.tabControl1});", cp.X, cp.Y, True)
			' Worked count: four declarations plus 45 further lines make 49 lines joined by 48
			' vbCrLf. Moving down 48 lines from the first declaration therefore reaches the
			' closing this.tabControl1}); line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(48, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 35 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The text box snippet uses position (20, 20), size 250 by 20 and text textBox1.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.TextBox textBox1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.textBox1 = new System.Windows.Forms.TextBox();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// textBox1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.textBox1.Location = new System.Drawing.Point(20, 20);" & vbCrLf & _
			"			this.textBox1.Name = ""textBox1"";" & vbCrLf & _
			"			this.textBox1.Size = new System.Drawing.Size(250, 20);" & vbCrLf & _
			"			this.textBox1.TabIndex = 0;" & vbCrLf & _
			"			this.textBox1.Text = ""textBox1"";" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.textBox1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 36
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The timer snippet uses the same container steps as the notify icon. It assigns
			' this.components a new Container and passes it to the Timer constructor, which adds
			' the timer to that container.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.Timer timer1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// timer1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.components = new System.ComponentModel.Container();" & vbCrLf & _
			"			this.timer1 = new System.Windows.Forms.Timer(this.components);", cp.X, cp.Y, True)
			' Six lines with five vbCrLf, so 5 moves reach the Timer constructor.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(5, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 37
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The toolbar snippet sets no Location. It turns on DropDownArrows and ShowToolTips
			' and uses a 400 by 40 size before adding the toolbar to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ToolBar toolBar1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.toolBar1 = new System.Windows.Forms.ToolBar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// toolBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.toolBar1.DropDownArrows = true;" & vbCrLf & _
			"			this.toolBar1.Name = ""toolBar1"";" & vbCrLf & _
			"			this.toolBar1.ShowToolTips = true;" & vbCrLf & _
			"			this.toolBar1.Size = new System.Drawing.Size(400, 40);" & vbCrLf & _
			"			this.toolBar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.toolBar1});", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		
		ElseIf GroupViewCSharp.SelectedItem = 38
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The tooltip snippet uses the same container steps as the timer, passing
			' this.components to the ToolTip constructor.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.ToolTip toolTip1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			// toolTip1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.components = new System.ComponentModel.Container();" & vbCrLf & _
			"			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);", cp.X, cp.Y, True)
			' Six lines joined by five vbCrLf, so 5 moves.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(5, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 39 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The track bar snippet brackets position (24, 216), size 248 by 45, name and tab
			' index between BeginInit and EndInit.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.TrackBar trackBar1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.trackBar1 = new System.Windows.Forms.TrackBar();" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.trackBar1)).BeginInit();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// trackBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.trackBar1.Location = new System.Drawing.Point(24, 216);" & vbCrLf & _
			"			this.trackBar1.Name = ""trackBar1"";" & vbCrLf & _
			"			this.trackBar1.Size = new System.Drawing.Size(248, 45);" & vbCrLf & _
			"			this.trackBar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"			((System.ComponentModel.ISupportInitialize)(this.trackBar1)).EndInit();", cp.X, cp.Y, True)
			' Thirteen lines joined by twelve vbCrLf, so 12 moves reach the EndInit line.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(12, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			ActiveDoc.SyntaxBoxControl1.Focus()
		
		ElseIf GroupViewCSharp.SelectedItem = 40 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The tree view snippet sets ImageIndex and SelectedImageIndex to -1, so nodes show no
			' image. It places the view at (120, 64) with a 136 by 176 size and adds it to the
			' form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.TreeView treeView1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.treeView1 = new System.Windows.Forms.TreeView();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// treeView1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.treeView1.ImageIndex = -1;" & vbCrLf & _
			"			this.treeView1.Location = new System.Drawing.Point(120, 64);" & vbCrLf & _
			"			this.treeView1.Name = ""treeView1"";" & vbCrLf & _
			"			this.treeView1.SelectedImageIndex = -1;" & vbCrLf & _
			"			this.treeView1.Size = new System.Drawing.Size(136, 176);" & vbCrLf & _
			"			this.treeView1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.treeView1});", cp.X, cp.Y, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(13, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Focus()
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
		
		ElseIf GroupViewCSharp.SelectedItem = 41 Then
			ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
			' The vertical scroll bar snippet places the bar at (248, 24) with a 16 by 216 size
			' and adds it to the form's Controls.
			ActiveDoc.SyntaxBoxControl1.Document.InsertText("		private System.Windows.Forms.VScrollBar vScrollBar1;  //Place this line in the delcaration section." & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.vScrollBar1 = new System.Windows.Forms.VScrollBar();" & vbCrLf & _
			"			//" & vbCrLf & _
			"			// vScrollBar1" & vbCrLf & _
			"			//" & vbCrLf & _
			"			this.vScrollBar1.Location = new System.Drawing.Point(248, 24);" & vbCrLf & _
			"			this.vScrollBar1.Name = ""vScrollBar1"";" & vbCrLf & _
			"			this.vScrollBar1.Size = new System.Drawing.Size(16, 216);" & vbCrLf & _
			"			this.vScrollBar1.TabIndex = 0;" & vbCrLf & _
			"			this.Controls.AddRange(new System.Windows.Forms.Control[] {" & vbCrLf & _
			"											  this.vScrollBar1});", cp.X, cp.Y, True)
			' Twelve lines joined by eleven vbCrLf, so 11 moves reach this.vScrollBar1});.
			ActiveDoc.SyntaxBoxControl1.Caret.MoveDown(11, True)
			ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
			ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
			' This is the last branch. No Else follows, so an index without a branch leaves the
			' document, the caret and the undo history unchanged.
			ActiveDoc.SyntaxBoxControl1.Focus()
		End If
		
	
	End Function
		
End Class
