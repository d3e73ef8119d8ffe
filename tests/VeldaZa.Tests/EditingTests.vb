Imports System.Drawing

''' <summary>The editing of the active document, from the main window's toolbars and panels and the document's menus.</summary>
Public Class EditingTests
    Inherits EditorWindowTest

    <Fact>
    Public Sub ClipboardUndoAndRedoActOnTheActiveDocument()
        Dim doc As Form = form.ActiveMdiChild
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ed.SelectedText = "alpha beta"
        ed.Select(0, 5)
        Standard("ToolBarButtonStanCopy")
        ed.Select(10, 0)
        Standard("ToolBarButtonStanPaste")
        Assert.Equal("alpha betaalpha", ed.Text)
        Standard("ToolBarButtonStanUndo")
        Assert.Equal("alpha beta", ed.Text)
        Standard("ToolBarButtonStanRedo")
        Assert.Equal("alpha betaalpha", ed.Text)

        ' After a copy each typed change is still an undo step of its own.
        ed.Select(0, 5)
        Standard("ToolBarButtonStanCopy")
        Application.DoEvents()
        ed.Select(0, 0)
        ed.SelectedText = "1"
        ed.SelectedText = "2"
        Standard("ToolBarButtonStanUndo")
        Assert.Equal("1alpha betaalpha", ed.Text)

        ed.Select(0, 7)
        Standard("ToolBarButtonStanCut")
        Assert.Equal("betaalpha", ed.Text)
        Member(doc, "MenuItem21").PerformClick()
        Assert.Equal("betaalpha", ed.SelectedText)
        Member(doc, "MenuItem19").PerformClick()
        Assert.Equal("", ed.Text)
    End Sub

    <Fact>
    Public Sub FindFindNextAndReplaceWorkThroughTheFindDialog()
        Dim doc As Form = form.ActiveMdiChild
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ed.SelectedText = "one two one two"
        ed.Select(4, 3)
        Standard("ToolBarButtonStanFind")
        Dim find As Form = Application.OpenForms.OfType(Of VeldaZa.MyApp.Windows.Forms.FindReplaceForm)().Single()
        Try
            Assert.True(find.Visible)
            Assert.Equal("two", Member(find, "cboFind").Text)
            Standard("ToolBarButtonStanFindNext")
            Assert.Equal(12, ed.SelectionStart)

            Member(doc, "MenuItem25").PerformClick()
            Assert.Equal("Replace", find.Text)
            Member(find, "cboReplace").Text = "2"
            Dim said As List(Of String) = Answering(Sub() Member(find, "btnReplaceAll").PerformClick(), "OK")
            Assert.Equal("2 occurrence(s) replaced.", said.Single())
            Assert.Equal("one 2 one 2", ed.Text)
            Member(doc, "MenuItem13").PerformClick()
            Assert.Equal("one two one two", ed.Text)
        Finally
            find.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GoToLineAndCaseChangesOfTheSelection()
        Dim doc As Form = form.ActiveMdiChild
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ed.SelectedText = "a" & vbCrLf & "b" & vbCrLf & "Mixed Case"
        Answering(Sub() Member(doc, "MenuItem28").PerformClick(), "3")
        Assert.Equal(2, ed.Caret.Position.Y)
        Assert.Equal(0, ed.Caret.Position.X)

        ed.Select(ed.Text.IndexOf("Mixed"), 10)
        Member(doc, "MenuItem29").PerformClick()
        Assert.EndsWith("MIXED CASE", ed.Text)
        ed.Select(ed.Text.IndexOf("MIXED"), 5)
        Member(doc, "MenuItem11").PerformClick()
        Assert.EndsWith("mixed CASE", ed.Text)
        Member(doc, "MenuItem13").PerformClick()
        Assert.EndsWith("MIXED CASE", ed.Text)
    End Sub

    <Fact>
    Public Sub SpellCheckOffersTheWordsNotInTheWordListForReplacing()
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ed.SelectedText = "The quick bruwn fox"
        Member(form.ActiveMdiChild, "MenuItem26").PerformClick()
        Dim spell As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Spelling")
        Dim word As TextBox = Descendants(spell).OfType(Of TextBox)().Single()
        Assert.Equal("bruwn", word.Text)
        Assert.False(ed.Visible)
        word.Text = "brown"
        Descendants(spell).OfType(Of Button)().Single(Function(b) b.Text = "&Replace").PerformClick()
        Assert.Equal("The quick brown fox", ed.Text)
        Assert.True(ed.Visible)
    End Sub

    <Fact>
    Public Sub TheToolsPanelMarksAndShowsTheActiveDocument()
        Member(form, "MenuItem22").PerformClick()
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ed.SelectedText = "first" & vbCrLf & "second word" & vbCrLf & "third"
        ed.Select(ed.Text.IndexOf("word") + 1, 0)
        For Each button As String In {"Shape3DButtonAddBookmark", "Shape3DButtonCreateOutline", "Shape3DButtonEnableScope", "ShadowButtonRedBC", "ShadowButtonRedWave",
                                      "ShadowButtonLineCountOff", "ShadowButtonSelMargineOff", "ShadowButtonIndMargineOn", "Shape3DButtonHiragana"}
            Member(form, button).PerformClick()
        Next
        Assert.True(ed.Document(1).Bookmarked)
        Assert.True(ed.Document.Folding)
        Assert.Equal(Color.DarkBlue, ed.ScopeIndicatorColor)
        Assert.Equal(Color.Red, ed.Caret.CurrentRow.BackColor)
        Assert.Equal("word", ed.Caret.CurrentWord.Text)
        Assert.True(ed.Caret.CurrentWord.HasError)
        Assert.Equal(Color.Red, ed.Caret.CurrentWord.ErrorColor)
        Assert.False(ed.ShowLineNumbers)
        Assert.False(ed.ShowGutterMargin)
        Assert.True(ed.HighLightActiveLine)
        Assert.Equal(ImeMode.Hiragana, ed.ImeMode)

        ed.Select(0, 0)
        Member(form, "Shape3DButtonGoToNext").PerformClick()
        Assert.Equal(1, ed.Caret.Position.Y)
        For Each button As String In {"Shape3DButtonToggleBookmark", "Shape3DButtonCollapse", "Shape3DButtonDisableScope", "ShadowButtonRedXBC", "ShadowButtonRedXWave"}
            Member(form, button).PerformClick()
        Next
        Assert.False(ed.Document(1).Bookmarked)
        Assert.False(ed.Document.Folding)
        Assert.Equal(Color.Transparent, ed.ScopeIndicatorColor)
        Assert.Equal(Color.White, ed.Caret.CurrentRow.BackColor)
        Assert.False(ed.Caret.CurrentWord.HasError)
        Member(form.ActiveMdiChild, "MenuItem72").PerformClick()
        Assert.True(ed.ShowLineNumbers)

        Dim fonts As ComboBox = Member(form, "FontComboBox1")
        fonts.SelectedIndex = fonts.Items.Count - 1
        Assert.Equal(fonts.SelectedItem, ed.FontName)
        Dim size As Single = ed.FontSize
        Member(form, "FontIncreaseButton").PerformClick()
        Assert.Equal(size + 1, ed.FontSize)
        ' With another kind of window in front, the size buttons leave the documents alone.
        Member(form, "MenuItem92").PerformClick()
        Assert.IsNotType(Of VeldaZa.EditDocument)(form.ActiveMdiChild)
        Member(form, "FontDecreaseButton").PerformClick()
        Assert.Equal(size + 1, ed.FontSize)
    End Sub

    <Fact>
    Public Sub ColourDateSymbolAndControlCodeAreInsertedAtTheCaret()
        Member(form, "MenuItem22").PerformClick()
        Member(form, "MenuItem19").PerformClick()
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        Member(form, "UltraColorPicker1").Color = Color.FromArgb(1, 2, 3)
        Dim symbols As ListBox = Member(form, "ListBoxSymbols")
        symbols.SelectedItem = "<"
        Dim inserted As New List(Of String)
        Dim started As Date = Now
        For Each insert As Action In New Action() {
                Sub() Member(form, "ShadowButtonColorWeb").PerformClick(),
                Sub() Member(form, "ShadowButtonColorRGB").PerformClick(),
                Sub() Member(form, "ShadowButtonInsertDateShort").PerformClick(),
                Sub() Raise(symbols, "OnDoubleClick", EventArgs.Empty),
                Sub() ChooseItem("GroupViewHTMLControls", 0),
                Sub() ChooseItem("GroupViewASPControls", 0),
                Sub() ChooseItem("GroupViewVBNet", 1),
                Sub() ChooseItem("GroupViewCSharp", 1),
                Sub() Member(form, "ShadowButtonInsertTimeLong").PerformClick(),
                Sub() Member(form, "ShadowButtonDateTimeLong").PerformClick()}
            ed.Text = ""
            insert()
            inserted.Add(ed.Text)
        Next
        Assert.Equal({"#010203", "1,2,3", Date.Today.ToShortDateString(), "&lt;", "<span><label>Label</label></span>"}, inserted.Take(5))
        Assert.Contains("asp:Label", inserted(5))
        Assert.Contains("CheckBox", inserted(6))
        Assert.Contains("System.Windows.Forms.Button", inserted(7))
        ' The time is the current one, to the second.
        Dim times = Enumerable.Range(0, CInt((Now - started).TotalSeconds) + 2).Select(Function(s) started.AddSeconds(s))
        Assert.Contains(inserted(8), times.Select(Function(t) t.ToLongTimeString()))
        Assert.Contains(inserted(9), times.Select(Function(t) t.ToLongDateString() & " " & t.ToLongTimeString()))
    End Sub

    <Fact>
    Public Sub TheScriptsPanelListsEachLanguagesKeywordsAndTypingOpensTheListThatFits()
        Member(form, "MenuItem18").PerformClick()
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        For Each button As String In {"ButtonVB", "ButtonVBScript", "ButtonWSH", "ButtonJScript", "JavaScriptButton", "ButtonPerl", "ButtonHTML",
                                      "ButtonXSLT", "ButtonXSD", "ButtonWML", "ButtonCFScript", "ButtonKiXtart", "ButtonCSharp", "ButtonNet"}
            ed.AutoListVisible = False
            Member(form, button).PerformClick()
            Assert.True(ed.AutoListVisible, button)
        Next
        Assert.Contains("System.Collections", Listed(ed))
        Member(form, "ButtonCSharp").PerformClick()
        Assert.Contains("foreach", Listed(ed))
        Member(form, "ButtonXSD").PerformClick()
        Assert.Contains("<xsd:all maxOccurs="""" minOccurs="""">", Listed(ed))
        Member(form, "ButtonHTML").PerformClick()
        Assert.Contains("<td rowspan="""" colspan="""">", Listed(ed))
        ed.Text = "<xsd"
        ed.Select(ed.TextLength, 0)
        Raise(ed, "OnKeyDown", New KeyEventArgs(Keys.OemSemicolon Or Keys.Shift))
        Assert.Contains(":all maxOccurs="""" minOccurs="""">", Listed(ed))
        Raise(ed, "OnKeyDown", New KeyEventArgs(Keys.Oemcomma Or Keys.Shift))
        Assert.Contains("<img src="""" alt=""""/>", Listed(ed))
        For Each entry As String In {"<base> <base href=""""/>", "<bdo> <bdo dir=""""></bdo>", "<img> <img src="""" alt=""""/>", "<area> <area shape="""" alt=""""/>",
                                     "<col> <col width=""""></col>", "<colgroup> <colgroup span="""" style=""color:#000000;""></colgroup>"}
            Dim item() As String = entry.Split({" "c}, 2)
            Assert.Equal(item(1), Member(CType(Member(ed, "autoList"), ListBox).Items.Cast(Of Object)().Single(Function(i) Member(i, "Text") = item(0)), "InsertText"))
        Next

        For Each typed As String In {"Text System . .IO", "PHP mysql _ _connect", "JavaScript document . write", "WAP / WML WMLBrowser . getVar", "WAP / WML String . charAt"}
            Dim item() As String = typed.Split(" "c)
            ChooseSyntax(String.Join(" ", item.Take(item.Length - 3)), False)
            ed.AutoListVisible = False
            ed.Text = item(item.Length - 3)
            ed.Select(ed.TextLength, 0)
            Raise(ed, "OnKeyDown", New KeyEventArgs(If(item(item.Length - 2) = ".", Keys.OemPeriod, Keys.OemMinus Or Keys.Shift)))
            Assert.True(ed.AutoListVisible, typed)
            Assert.Contains(Listed(ed), Function(entry) entry.StartsWith(item(item.Length - 1)))
        Next
    End Sub

    <Fact>
    Public Sub DefineKeywordAndHoverShowTheHelpOfTheSelectedKeyword()
        Dim ed As Compona.Windows.Forms.SyntaxBoxControl = Editor()
        ChooseSyntax("KiXtart", False)
        ed.SelectedText = "AddKey(""x"") Abs(1) ReDim"
        ed.Select(0, 6)
        Member(form.ActiveMdiChild, "MenuItem38").PerformClick()
        Assert.True(ed.InfoTipVisible)
        Assert.Contains("Addkey(""subkey"")", ed.InfoTipText)
        ed.Select(ed.Text.IndexOf("Abs"), 3)
        Raise(ed, "OnMouseHover", EventArgs.Empty)
        Assert.Contains("Abs(expression)", ed.InfoTipText)
        ed.Select(ed.Text.IndexOf("ReDim"), 5)
        Raise(ed, "OnMouseHover", EventArgs.Empty)
        Assert.Contains("ReDim [PRESERVE]", ed.InfoTipText)
        ChooseSyntax("PHP", False)
        For Each name As String In {"acosh", "asinh", "cosh", "sinh", "tanh", "expm1", "mt_getrandmax", "srand", "array_rand", "bcpow", "bcpowmod", "bcsqrt",
                                    "uasort", "uksort", "usort", "in_array", "call_user_method_array", "ccvs_count", "com_get"}
            ed.Text = name & "(1)"
            ed.Select(0, name.Length)
            Raise(ed, "OnMouseHover", EventArgs.Empty)
            Assert.Contains("<b>" & name & "(", ed.InfoTipText)
        Next
        ChooseSyntax("JavaScript", False)
        For Each name As String In {"Math.max", "Math.min", "Math.pow", "Math.random", "Math.round", "Math.sin", "Math.sqrt", "Math.tan"}
            ed.Text = name & "(1)"
            ed.Select(0, name.Length)
            Raise(ed, "OnMouseHover", EventArgs.Empty)
            Assert.Contains(name & "(", ed.InfoTipText)
        Next
    End Sub

    <Fact>
    Public Sub TheSyntaxTreeAndTheSnippetComboSetTheSyntaxAndTheStatusBarNamesIt()
        Dim first As Form = form.ActiveMdiChild
        For Each choice As String In {"KiXtart Kixtart KiXtart", "WAP / WML WAP WAP/WML", "C# CSharp C#Sharp"}
            Dim item() As String = choice.Split(" "c)
            ChooseSyntax(String.Join(" ", item.Take(item.Length - 2)), False)
            Assert.EndsWith("\Syntax\" & item(item.Length - 2) & ".syn", SyntaxFile())
            Assert.Equal("Syntax: " & item(item.Length - 1) & "   AutoCase: Off", Status())
        Next
        ChooseSyntax("Perl", True)
        Assert.EndsWith("\Syntax\Perl.syn", SyntaxFile())

        Member(form, "MenuItem90").PerformClick()
        Assert.Equal("Syntax: Text   AutoCase: Off", Status())
        first.Activate()
        Assert.Equal("Syntax: Perl   AutoCase: Off", Status())

        Member(form, "ButtonInsertControls").PerformClick()
        Dim combo As ComboBox = Member(form, "ComboBoxSyntax")
        For Each choice As String In {"C# Sharp CSharp", "JScript JScript", "J# Sharp JSharp", "Kixtart Kixtart"}
            Dim item() As String = choice.Split(" "c)
            combo.SelectedItem = combo.Items.Cast(Of String)().Single(Function(i) i = String.Join(" ", item.Take(item.Length - 1)))
            Member(form, "ButtonSetSyntax").PerformClick()
            Assert.EndsWith("\Syntax\" & item.Last() & ".syn", Member(form, "SyntaxDocument1").SyntaxFile)
        Next
    End Sub

    ''' <summary>Picks the node of the syntax tree with the tag, as a click (or a double-click) on it does.</summary>
    Private Sub ChooseSyntax(ByVal tag As String, ByVal doubleClick As Boolean)
        Dim tree As Control = Member(form, "UltraTreeSyntax")
        Dim view As TreeView = tree.Controls(0)
        Dim pending As New Queue(Of TreeNode)(view.Nodes.Cast(Of TreeNode)())
        Do Until tag.Equals(pending.Peek().Tag)
            For Each child As TreeNode In pending.Dequeue().Nodes
                pending.Enqueue(child)
            Next
        Loop
        view.SelectedNode = pending.Peek()
        If doubleClick Then Raise(tree, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Picks the item of a control group view, as a click on it does.</summary>
    Private Sub ChooseItem(ByVal groupView As String, ByVal index As Integer)
        Dim view As Control = Member(form, groupView)
        CType(view, Object).SelectedItem = index
        Raise(view.Controls(0), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The entries of the editor's completion list.</summary>
    Private Shared Function Listed(ByVal ed As Compona.Windows.Forms.SyntaxBoxControl) As List(Of String)
        Dim list As ListBox = Member(ed, "autoList")
        Return list.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList()
    End Function

End Class
