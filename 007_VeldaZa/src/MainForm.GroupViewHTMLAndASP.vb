Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms
Imports System.IO.Path
Imports System.Text.RegularExpressions

Imports RapidSpell
Imports Microsoft.Win32.Registry
Imports Compona.SourceCode
Imports Compona.SyntaxDocument
Imports mshtml.IHTMLEventObj

Imports System.Web
Imports System.CodeDom.Compiler
Imports System.ServiceProcess

Imports VeldaZa.BrightIdeasSoftware


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form




#Region " GROUP VIEW "

#Region " GroupView Html"

    ''' <summary>
    ''' Inserts the HTML snippet that matches the palette's current selection at the caret of the
    ''' active document. Every branch runs the same five steps in the same order, with only the
    ''' string changing. Because the function has no As clause and no Return, it returns Nothing
    ''' typed as Object, and callers get no result from it. If the selection matches no constant, no
    ''' branch runs and the document is left untouched.
    ''' </summary>
    Public Function GV_HTMLControls()
        ' With On Error Resume Next, any statement that raises a runtime error is skipped and
        ' execution carries on with the next statement, so a failure partway through a branch does
        ' not stop the steps after it.
        On Error Resume Next
        ' DirectCast only succeeds when the active MDI child really is an EditDocument. The later
        ' calls all reach the editor through this reference.
        ActiveDoc = DirectCast(ActiveMdiChild, EditDocument)
        ' The position is captured once, before the undo group opens. X is the column and Y is the
        ' line that InsertText receives below.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' The If/ElseIf chain is evaluated top to bottom and only the first matching branch runs,
        ' so each click inserts exactly one snippet.
        If GroupViewHTMLControls.SelectedItem = Containers.LABEL Then

            ' Opening the undo capture before the insert, and closing it only after the caret move
            ' and focus change, makes the whole insertion a single undo step.
            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The label is wrapped in a span, so the inserted text holds two nested element pairs
            ' in one line.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<span><label>Label</label></span>", cp.X, cp.Y, True)
            ' Moving the caret to the end of the line happens after the insert, so the new text is
            ' already counted. For example, with "abc|def" and the caret at X=3, inserting "<hr>"
            ' gives "abc<hr>def" and the caret ends at column 10, past the existing "def" as well.
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ' Focus goes back to the editor after the palette click, so the user's next keystrokes
            ' go into the document rather than the palette.
            ActiveDoc.SyntaxBoxControl1.Focus()
            ' Closes the group opened by StartUndoCapture. Every branch pairs these two calls, and
            ' a branch that opened capture without closing it would merge later edits into the
            ' same undo step.
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.TEXTBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Doubled quotes inside a VB string produce one quote character, so the inserted text
            ' is <input type="text">, which is 19 characters long.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""text"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.TEXTAREA Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' A single space sits between the opening and closing tags, so the element is not
            ' empty.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<textarea> </textarea>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.PASSWORD Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Same input element as the text box, differing only in its type attribute.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""password"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.BUTTON Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Button, submit and reset inputs each carry a value attribute, so the browser shows a
            ' caption on the control.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""button"" value=""Button"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.SUBMIT Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""submit"" value=""Submit"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.RESET Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""reset"" value=""Reset"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.CHECKBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Checkbox and radio inputs are inserted without name or value attributes.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""checkbox"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.RADIO Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""radio"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.DROPDOWN Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' With no size attribute the select element renders as a drop-down; the list-box
            ' branch below differs only by adding a size.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<select> </select>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.LISTBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' size=3 is left unquoted and makes the select show three rows at once, which turns it
            ' into a list box.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<select size=3> </select>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.FILE Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<input type=""file"">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.FIELDSET Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The fieldset is inserted with a legend child already in place, whose placeholder
            ' text is "Legend".
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<fieldset><legend>Legend</legend></fieldset>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.LINK Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Uppercase tag and attribute names, with placeholder href, NAME, TARGET and link
            ' text, all meant for the user to replace after insertion.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<A HREF=""http://www.yourdomain.com"" NAME=""name"" TARGET=""target"">Your Text Here</A>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.ANCHOR Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The href is an empty string, written as four quote characters inside the VB literal.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<a href="""">Anchor</a>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.IMAGE Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The img tag is inserted with an empty src and no closing tag.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<img src="""">", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.TABLE Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Builds a three-by-three table on a single line. The first cell holds the text
            ' "Table" and the other eight cells each hold a single space.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<table><tr><td>Table</td><td> </td><td> </td></tr><tr><td> </td><td> </td><td> </td></tr><tr><td> </td><td> </td><td> </td></tr></table>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.FORM Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' An empty form with only a space inside, and no action or method attributes.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<form> </form>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.HR Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' hr and br are void elements, so they are inserted without closing tags.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<hr>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.BR Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<br>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.DIV Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Despite its own constant, this branch shares the div tag with the branch below,
            ' which adds only an inline style.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<div>Div</div>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.DHTML_EDITOR Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The style attribute sets the height and width exactly as written in the literal. The
            ' editor inserts it as plain text and does not validate it.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<div style=""height = 100; width=100"">Div</div>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewHTMLControls.SelectedItem = Containers.IFRAME Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' An iframe with a space as its content and no src attribute.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<iframe> </iframe>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        End If
    End Function

#End Region

#Region " GroupView ASP Controls "

    ''' <summary>
    ''' Any selection in the ASP.NET palette runs the insertion immediately, so choosing an item is
    ''' the only action needed to insert markup.
    ''' </summary>
    Private Sub GroupViewASPControls_GroupViewItemSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupViewASPControls.GroupViewItemSelected

        ' Called with no arguments. GV_ASPControls reads the selection straight from the palette.
        GV_ASPControls()

    End Sub

    ''' <summary>
    ''' Uses the same capture, insert, move, focus and close sequence as GV_HTMLControls, with
    ''' ASPControls constants and server-control markup. It also returns Nothing, and inserts
    ''' nothing when no constant matches.
    ''' </summary>
    Public Function GV_ASPControls()
        ' Runtime errors are skipped one statement at a time here too, so the later steps still
        ' run after a failing one.
        On Error Resume Next
        ' Resolves the target document on every call, so the insertion follows the MDI child that
        ' is active at selection time.
        ActiveDoc = DirectCast(ActiveMdiChild, EditDocument)
        ' Captured before any edit, so InsertText uses the pre-insertion caret.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' Only the first matching ASPControls constant is acted on.
        If GroupViewASPControls.SelectedItem = ASPControls.LABEL Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' runat="server" is the attribute that makes ASP.NET build a server control from the
            ' tag. Every snippet in this method carries it, and apart from the LinkButton none of
            ' them set an id.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Label runat=""server"">Label</asp:Label>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.LITERAL Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' Most ASP.NET snippets put a single space between the opening and closing tags,
            ' rather than a self-closing tag.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Literal runat=""server""> </asp:Literal>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.TEXTBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' As in the HTML palette, each branch brackets its edit in its own undo capture, so
            ' pressing Undo removes just this control.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:TextBox runat=""server""> </asp:TextBox>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.HYPERLINK Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The HyperLink is inserted with visible text but without a NavigateUrl attribute.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:HyperLink runat=""server"">HyperLink</asp:HyperLink>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.CHECKBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:CheckBox runat=""server""> </asp:CheckBox>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.MULTI_CHECKBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The CheckBoxList and RadioButtonList snippets are inserted with no list items inside
            ' them.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:CheckBoxList runat=""server""> </asp:CheckBoxList>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.RADIO Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:RadioButton runat=""server""> </asp:RadioButton>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.MULTI_RADIO Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:RadioButtonList runat=""server""> </asp:RadioButtonList>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.DROPDOWN Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:DropDownList runat=""server""> </asp:DropDownList>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.LISTBOX Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:ListBox runat=""server""> </asp:ListBox>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.BUTTON Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The Button caption comes from the Text attribute rather than from its inner content.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Button runat=""server"" Text=""Button""> </asp:Button>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.LINKBUTTON Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' This is the only snippet with a fixed id. Inserting it twice in one page gives two
            ' controls with id LinkButton1, and ASP.NET requires ids to be unique among controls
            ' in the same naming container.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:LinkButton id=""LinkButton1"" runat=""server"">LinkButton</asp:LinkButton>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.IMAGEBUTTON Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:ImageButton runat=""server""> </asp:ImageButton>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.IMAGE Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Image runat=""server""> </asp:Image>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.PANEL Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The Panel is inserted with visible placeholder text, so it is not empty when first
            ' rendered.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Panel runat=""server"">Panel</asp:Panel>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.PLACEHOLDER Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:PlaceHolder runat=""server""> </asp:PlaceHolder>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.TABLE Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The Table server control is inserted with no rows. Unlike the plain HTML table
            ' branch, no cells are generated.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Table runat=""server""> </asp:Table>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.CALENDAR Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Calendar runat=""server""> </asp:Calendar>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.MXDATAGRID Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' This tag uses the wmx prefix rather than asp. ASP.NET resolves a non-built-in tag
            ' prefix only through an @ Register directive in the page, and this insertion adds the
            ' element alone.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<wmx:MxDataGrid runat=""server""> </wmx:MxDataGrid>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.DATAGRID Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' DataGrid, DataList and Repeater are inserted as empty shells, with no templates or
            ' data-binding attributes.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:DataGrid runat=""server""> </asp:DataGrid>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.DATALIST Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:DataList runat=""server""> </asp:DataList>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.REPEATER Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Repeater runat=""server""> </asp:Repeater>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.VALIDATIONSUMMARY Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:ValidationSummary runat=""server""> </asp:ValidationSummary>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        ElseIf GroupViewASPControls.SelectedItem = ASPControls.XML Then

            ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
            ' The Xml control is inserted with no document or transform attributes.
            ActiveDoc.SyntaxBoxControl1.Document.InsertText("<asp:Xml runat=""server""> </asp:Xml>", cp.X, cp.Y, True)
            ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

        End If
    End Function

#End Region

#Region " GroupView VB.Net"

    ''' <summary>
    ''' Forwards any selection in the GroupViewVBNet palette to GV_VBNetControls with no arguments.
    ''' </summary>
    Private Sub GroupViewVBNet_GroupViewItemSelected(ByVal sender As Object, ByVal e As EventArgs) Handles GroupViewVBNet.GroupViewItemSelected

        GV_VBNetControls()

    End Sub

#End Region

#End Region

#Region " Regular Expressions "

    ''' <summary>
    ''' Tests the pattern of TextBox1 on the text of TextBox2 with the options checked (ignore case,
    ''' multiline, singleline) and lists the matches in TextBox3. A pattern that does not parse is
    ''' reported there instead.
    ''' </summary>
    Private Sub TestRegExButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestRegExButton.Click
        Dim options As RegexOptions = RegexOptions.None
        If CheckBox1.Checked Then options = options Or RegexOptions.IgnoreCase
        If CheckBox2.Checked Then options = options Or RegexOptions.Multiline
        If CheckBox3.Checked Then options = options Or RegexOptions.Singleline
        Dim re As Regex
        Try
            re = New Regex(TextBox1.Text, options)
        Catch ex As ArgumentException
            TextBox3.Text = "ERROR: " & ex.Message
            Exit Sub
        End Try
        Dim found As MatchCollection = re.Matches(TextBox2.Text)
        Dim result As String = found.Count & " match(es)" & vbCrLf
        Dim m As Match
        For Each m In found
            result = result & m.Index & ": " & m.Value & vbCrLf
        Next
        TextBox3.Text = result
    End Sub

#End Region

End Class

''' <summary>
''' The items of GroupViewHTMLControls, in the order they stand in the group view, so SelectedItem
''' compares with these values.
''' </summary>
Public Enum Containers
    LABEL
    TEXTBOX
    TEXTAREA
    PASSWORD
    BUTTON
    SUBMIT
    RESET
    CHECKBOX
    RADIO
    DROPDOWN
    LISTBOX
    FILE
    FIELDSET
    LINK
    ANCHOR
    IMAGE
    TABLE
    FORM
    HR
    BR
    DIV
    DHTML_EDITOR
    IFRAME
End Enum

''' <summary>
''' The items of GroupViewASPControls, in the order they stand in the group view.
''' </summary>
Public Enum ASPControls
    LABEL
    LITERAL
    TEXTBOX
    HYPERLINK
    CHECKBOX
    MULTI_CHECKBOX
    RADIO
    MULTI_RADIO
    DROPDOWN
    LISTBOX
    BUTTON
    LINKBUTTON
    IMAGEBUTTON
    IMAGE
    PANEL
    PLACEHOLDER
    TABLE
    CALENDAR
    MXDATAGRID
    DATAGRID
    DATALIST
    REPEATER
    VALIDATIONSUMMARY
    XML
End Enum
