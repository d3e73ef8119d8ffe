Option Compare Text

Imports System.DirectoryServices
Imports System.ComponentModel
Imports System.IO
Imports SHDocVw
Imports DHTMLEDLib

Imports VeldaZa.CustomControls

Imports System.Reflection
Imports System.Drawing
Imports System.Collections
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports System.Configuration.Install
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.EventArgs
Imports System.IO.File
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports System.Runtime.InteropServices
Imports Microsoft.mshtml


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form


#Region "Custom Code"

#Region "C ++  Syntax IntelliPrompt"

    ''' <summary>
    ''' Shows a help tip for a C++ keyword or attribute that appears anywhere in the editor's
    ''' current selection. It tests the selection text against a long ElseIf chain of Like patterns
    ''' of the form *keyword*. Option Compare Text makes every test ignore case, and the first
    ''' pattern found in the selection wins, so a keyword that contains another must be tested
    ''' before it, as with wmain before main or __inline before inline. The chosen branch gives
    ''' SyntaxBoxControl1 its tip text, then sets the tip visible with a count of 1, image 14 of
    ''' ImageListAuto and a position copied from the caret. If no pattern matches, no tip property
    ''' is touched and the state left by an earlier call stays as it was; the function has no As
    ''' clause and no Return, so it always yields Nothing.
    ''' </summary>
    Function CPlusTip()


        ' The Like test succeeds when the selected text contains aggregatable anywhere, in any
        ' case. A selection of [ AGGREGATABLE(never) ] matches because Option Compare Text makes
        ' Like ignore case and the leading and trailing asterisks absorb the brackets.
        ' Underscores, letters and digits in these patterns are literal. Like treats only the
        ' question mark, asterisk, hash sign and bracketed character lists specially, so a new
        ' pattern containing a hash or an opening bracket would not match its own text literally.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*aggregatable*" Then

            ' The string uses HTML-style tags: bold and italic runs, a red font for the keyword,
            ' br tags for line breaks, an hr rule between the syntax and the description, and nbsp
            ' entities to indent parameters. The source line break after the ampersand and
            ' underscore only continues the VB statement and adds nothing to the string, so every
            ' visible line break in the tip has to come from a br tag.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>aggregatable</font>(<br><i>&nbsp;&nbsp;&nbsp;value</i><br>) ]</b><br><hr>" & _
            "Indicates that the class supports aggregation."

            ' The text is assigned first, then the tip is switched visible, then the count, image
            ' and position are set. Every branch repeats this same four-line block, so a change to
            ' how the tip is shown has to be made in each branch, not in one place.
            SyntaxBoxControl1.InfoTipVisible = True
            ' Every branch assigns the same count of 1 alongside its single tip string; no branch
            ' sets any other count.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch uses image index 14 of ImageListAuto, so the icon is the same whichever
            ' keyword matched. ImageListAuto must hold at least fifteen images, or this indexer
            ' throws an ArgumentOutOfRangeException before the position is set.
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            ' A new TextPoint is built from the caret's X and Y values at the moment of the call,
            ' so the tip is anchored where the caret is when CPlusTip runs. Moving the caret
            ' afterwards does not change these numbers; the tip moves only if the function is
            ' called again.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*aggregates*" Then

            ' Reached only when the selection lacks aggregatable. aggregates and aggregatable
            ' share the stem aggregat but neither contains the other, so their relative order does
            ' not change which tip a one-word selection gets. The br tag inside the parameter list
            ' puts clsid and variable_name on separate rows.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>aggregates</font>(<br><i>&nbsp;&nbsp;&nbsp;clsid,<br>   variable_name</i><br>) ]</b><br><hr>" & _
            "Indicates that the object aggregates the object specified by the CLSID."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*align*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*__alignof*") Then

            ' Any selection containing align but not __alignof reaches this branch, including
            ' __declspec(align(16)) int x. That text also contains __declspec, but the align test comes much earlier in
            ' the chain, so the align tip wins over the general __declspec tip. The hash sign in
            ' this tip is only string content and plays no part in any Like pattern.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec(align(#))<i> declarator</i></b><br><hr>" & _
            "Use <b>__declspec(align(#))</b> to precisely control the alignment of global data. " & _
            "<br>By aligning frequently used data to the cache line size of a specific processor, you improve cache performance."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__alignof*" Then

            SyntaxBoxControl1.InfoTipText = "<b>__alignof( <i>type</i> )</b><br><hr>" & _
            "<b>__alignof</b> returns a value, of type size_t, that is the alignment requirement of the type."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*allocate*" Then

            SyntaxBoxControl1.InfoTipText = "<b>__declspec(<font color=red>allocate</font><i>(segname)) declarator</i></b><br><hr>" & _
            "This declaration specifier specifies a data segment in which the data item will be allocated. " & _
            "<br>The name <i>segname</i> must be declared using one of the following pragmas:" & _
            "<br><b>code_seg" & _
            "const_seg" & _
            "<br>data_seg" & _
            "init_seg" & _
            "section</b> "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*appobject*" Then

            ' The syntax line is the attribute alone in square brackets. There is no parameter
            ' list to lay out, so no nbsp indentation appears, unlike the aggregatable and
            ' aggregates tips above.
            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>appobject</font>]</b><br><hr>" & _
            "Identifies the coclass as an application object, which is associated with a full .exe application, and indicates that the functions and properties of the coclass are globally available in this type library."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)



        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__asm*" Then

            ' Built from eight literals. The first five rows show the single-line form and the
            ' braced block form, each row started by a br tag; the closing bold tag and hr rule
            ' end the syntax part before the two description sentences. The pattern includes the
            ' two leading underscores, so a selection of plain asm matches no branch in the chain
            ' and leaves the tip unchanged.
            SyntaxBoxControl1.InfoTipText = "<b>__asm" & _
            "<br><i>assembly-language-instruction</i>" & _
            "<br>__asm" & _
            "<br>{" & _
            "<br><i>assembly-language-instruction</i>" & _
            "<br>}</b> <br><hr>" & _
            "If used without braces, the <b>__asm</b> keyword means that the rest of the line is an assembly-language statement. " & _
            "<br>If used with braces, it means that each line between the braces is an assembly-language statement."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__assume*" Then

            ' __assume and __asm both begin with __as, but __asm needs an m right after that, so a
            ' selection such as __assume(x > 0) falls past the __asm test and lands here. The
            ' description is split across several br rows.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__assume</font><i>(expression)</i></b> <br><hr>" & _
            "The <b>__assume</b> keyword passes a hint to the optimizer. " & _
            "<br>The optimizer assumes that the condition represented by expression is true at the point where " & _
            "the keyword appears and remains true until expression is altered <br>(for example, by assignment to a variable). " & _
            "<br>Selective use of hints passed to the optimizer by <b>__assume</b> can improve optimization."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*async_uuid*" Then

            ' Tested long before the plain uuid pattern near the end of the chain. A selection
            ' such as [async_uuid(...)] therefore gets this tip even though it also contains uuid.
            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>async_uuid </font>(<i><br>&nbsp;&nbsp;&nbsp;uuid</i><br>)]</b> <br><hr>" & _
            "Specifies the UUID that directs the MIDL compiler to define both synchronous and asynchronous versions of a COM interface."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*attribute*" Then

            ' The three parameters, AllowOn, AllowMultiple and Inherited, each sit on their own br
            ' row, indented by nbsp entities inside the brackets. A selection such as
            ' [attribute(class, AllowMultiple=true)] stops here rather than at the later class
            ' test, because attribute is checked first.
            SyntaxBoxControl1.InfoTipText = "<b>[&nbsp;<font color=red>attribute</font>(<i><br>&nbsp;&nbsp;&nbsp;AllowOn,</i><br>&nbsp;&nbsp;&nbsp;AllowMultiple=<i>boolean,</i><br>&nbsp;&nbsp;&nbsp;Inherited=<i>boolean</i><br>) ]</b> <br><hr>" & _
            "Allows you to create a custom attribute."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*auto*" Then


            ' Any text containing auto matches in any case, so selecting AutoSave or m_autoplay
            ' also shows this storage-class tip. A selection gets a different tip only if it also
            ' contains an earlier pattern; for example, a selection containing both attribute and
            ' auto shows the attribute tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>auto </font><i>declarator;</i></b> <br><hr>" & _
            "The <b>auto</b> storage-class specifier declares an automatic variable, a variable with a local lifetime. <br>It is the default storage-class specifier for block-scoped variable declarations."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__based*" Then

            ' A br tag in the middle of the description moves the parenthetical onto its own line.
            ' The selection needs the leading underscores: based on its own contains no pattern
            ' from the chain and leaves the tip as it was.
            SyntaxBoxControl1.InfoTipText = "<b><i>type </i><font color=red>__based</font><i>( base ) declarator</i></b> <br><hr>" & _
            "The <b>__based</b> keyword allows you to declare pointers based on pointers <br>(pointers that are offsets from existing pointers)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bindable*" Then

            ' None of the patterns tested before this one occurs inside [bindable], so that
            ' selection always reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>bindable</font>]</b><br><hr>" & _
            "Indicates that the property supports data binding."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bool*" Then

            ' The match is a case-insensitive substring test, so names such as isBoolean, or the
            ' all-caps BOOL, also land here as long as they contain no earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>bool</font><i>declarators;</i></b> <br><hr>" & _
            "This keyword is a built-in type. A variable of this type can have values true and false. " & _
            "<br>Conditional expressions have the type bool and so have values of type bool."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*break*" Then

            ' break is tested well before if, for, while and do. A selected line such as if (x)
            ' break; therefore shows the break tip, not the if tip: the chain checks its patterns
            ' in order and stops at the first one the whole selection contains, whatever word
            ' comes first in the text.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>break;</font></b> <br><hr>" & _
            "The <b>break</b> statement terminates the execution of the nearest enclosing loop or conditional statement in which it appears. <br>Control passes to the statement that follows the terminated statement, if any."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*call_as*" Then

            ' A selection of call_as(remote_fn) contains none of the earlier patterns, so it stops
            ' here. The function parameter is shown on its own row, indented by three nbsp
            ' entities.
            SyntaxBoxControl1.InfoTipText = "<b>[&nbsp;<font color=red>call_as</font>(<i><br>&nbsp;&nbsp;&nbsp;function</i><br>) ]</b> <br><hr>" & _
            "Enables a local function to be mapped to a remote function so that when the remote function is called, the local function is invoked."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*case*" Then

            ' This text describes the attribute form [case(value)]. Because the test is only a
            ' substring match, the branch also catches a C++ label such as case 1: and identifiers
            ' such as lowercase or ShowCase.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>case</font>(<br><i>&nbsp;&nbsp;&nbsp;value</i><br>) ]</b> <br><hr>" & _
            "Used with the switch_type attribute in a union."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*catch*" Then

            ' A selection such as catch (...) { } reaches here, because none of the patterns
            ' tested before it, including call_as and case, occurs in that text.
            SyntaxBoxControl1.InfoTipText = "<b>catch <i>( exception-declaration ) compound-statement</i> )</b><br><hr>" & _
            "The <b>try, throw,<b/> and <b><font color=red>catch</font><b> statements implement exception handling. " & _
            "<br>With C++ exception handling, your program can communicate unexpected events to a higher execution context that is better able to recover from such abnormal events."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__cdecl*" Then

            ' Five literals build a heading holding only the keyword and a description that
            ' compares it with __stdcall. The __stdcall pattern is a separate test much later in
            ' the chain, so a selection containing both names, such as void __cdecl f(); // not
            ' __stdcall, gets this tip first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__cdecl</font></b><br><hr>" & _
            "This is the default calling convention for C and C++ programs. " & _
            "<br>Because the stack is cleaned up by the caller, it can do vararg functions. " & _
            "<br>The<b> __cdecl</b> calling convention creates larger executables than <b>__stdcall</b>, " & _
            "<br>because it requires each function call to include stack cleanup code. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*class*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*coclass*") Then

            ' A selection such as class Widget : public Base stops here, before the later public
            ' test, because class is tested first. The tag, base-list and member-list forms are
            ' laid out on separate br rows, with optional parts in square brackets.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>class</font><i>[tag [: base-list ]]</i><br>{<br><i>member-list</i><br>} <i>[declarators];</i>]<br>[ class ] <i>tag declarators;</i></b> <br><hr>" & _
            "The <b>class</b> keyword declares a class type or defines an object of a class type."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*coclass*" Then

            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>coclass</font>]</b><br><hr>" & _
            "Creates a COM object, which can implement a COM interface."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_interface_entry*" Then

            ' com_interface_entry contains both interface and try, whose patterns come later in
            ' the chain. This earlier test is what keeps such a selection from showing the
            ' interface or try tip.
            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>com_interface_entry</font>]<br><i>&nbsp;&nbsp;&nbsp;com_interface_entry</i><br>) ]</b><br><hr>" & _
            "Adds an interface entry into the COM map of the target class."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*const*" Then

            ' A selection such as const int n = 3 stops here. Since the test is a substring match,
            ' words like CONSTANT or constructor land here too; constructor also contains struct,
            ' but const is tested long before struct.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>const </font><i>declaration<br>member-function </i>const</b><br><hr>" & _
            "When modifying a data declaration, the <b>const</b> keyword specifies <br>that the object or variable is not modifiable. " & _
            "When following a member function's parameter list, <br>the <b>const</b> keyword specifies that the function doesn't modify the object for which it is invoked."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*continue*" Then

            ' continue has t as its fourth letter, not s, so it does not contain const and passes
            ' the test above. A loop-body selection like if (x) continue; gets this tip rather
            ' than the if tip, which is tested later.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>continue;</font></b><br><hr>" & _
            "The <b>continue</b> statement forces transfer of control to the controlling " & _
            "<br>expression of the smallest enclosing do, for, or while loop. " & _
            "<br>Any remaining statements in the current iteration are not executed."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*control*" Then

            ' control shares its first four letters with continue, but neither word contains the
            ' other or const, so [control] passes all three tests above and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>[<font color=red>control</font>]</b><br><hr>" & _
            "Specifies that the user-defined type is a control."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cpp_quote*" Then

            ' Each doubled quote in the statement placeholder is a VB escape for one quote
            ' character, so the tip shows the parameter wrapped in literal quotes.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>cpp_quote</font>(<br>&nbsp;&nbsp;&nbsp;<i>""statement""</i><br>) ];</b><br><hr>" & _
            "Emits the specified string, without the quote characters, into the generated .idl file."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*custom*" Then

            ' custom contains no earlier pattern, so [custom(uuid, value)] reaches here. The uuid
            ' in that selection plays no part, because uuid is checked near the end of the chain.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>custom</font>(<br>&nbsp;&nbsp;&nbsp;<i>uuid,</i><br>&nbsp;&nbsp;&nbsp;<i>value</i><br>) ];</b><br><hr>" & _
            "Defines metadata for an object in the type library."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__declspec*" Then

            ' Any selection holding __declspec reaches here unless an earlier pattern also occurs
            ' in it. So __declspec(align(8)) gets the align tip and __declspec(allocate("x")) gets
            ' the allocate tip. __declspec(dllexport), __declspec(naked) and __declspec(thread)
            ' stop here, because their own patterns come later.
            SyntaxBoxControl1.InfoTipText = "<b><i>decl-specifier :</i><br><font color=red>__declspec </font>( <i>extended-decl-modifier-seq</i> )<br><i>extended-decl-modifier-seq :<br>" & _
            "   extended-decl-modifier<br>" & _
            "   extended-decl-modifier extended-decl-modifier-seq<br>" & _
            "extended-decl-modifier :</i> </b><br><hr>" & _
            "The extended attribute syntax for specifying storage-class information uses the <b>__declspec</b> keyword, " & _
            "<br>which specifies that an instance of a given type is to be stored with a Microsoft-specific storage-class attribute listed below."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*db_accessor*" Then

            ' The three db_ patterns share that prefix but each continues with a different word,
            ' so db_accessor, db_column and db_command never take one another's selections. The
            ' num and auto parameters each get their own indented row.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>db_accessor</font>(<br>&nbsp;&nbsp;&nbsp;<i>num,</i><br>&nbsp;&nbsp;&nbsp;<i>auto</i><br>) ]</b><br><hr>" & _
            "Groups <b>db_column</b> attributes that participate in <b>IAccessor-based</b> binding."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*db_column*" Then

            ' All six parameters, from ordinal to length, sit on their own br rows indented by
            ' three nbsp entities. Selecting db_column by itself matches here.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>db_column</font>(<br>&nbsp;&nbsp;&nbsp;<i>ordinal,</i><br>&nbsp;&nbsp;&nbsp;<i>dbtype,</i><br>&nbsp;&nbsp;&nbsp;<i>precision,</i><br>&nbsp;&nbsp;&nbsp;<i>scale,</i><br>&nbsp;&nbsp;&nbsp;<i>status,</i><br>&nbsp;&nbsp;&nbsp;<i>length</i><br>) ]</b><br><hr>" & _
            "Binds a specified column to a variable in the rowset."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*db_command*" Then

            ' After the closing parenthesis, the command-string row in braces is indented by four
            ' nbsp entities, one deeper than the parameter rows. A selection of db_command
            ' contains neither do nor main, so no shorter pattern takes it first.
            SyntaxBoxControl1.InfoTipText = "<b>[ <font color=red>db_command</font>(<br>&nbsp;&nbsp;&nbsp;<i>db_command,</i><br>&nbsp;&nbsp;&nbsp;<i>name,</i><br>&nbsp;&nbsp;&nbsp;<i>source_name,</i><br>&nbsp;&nbsp;&nbsp;<i>hresult,</i><br>&nbsp;&nbsp;&nbsp;<i>bindings,</i><br>&nbsp;&nbsp;&nbsp;<i>bulk_fetch </i>)<br>&nbsp;&nbsp;&nbsp;&nbsp;{<i>command string</i>}<br>]</b><br><hr>" & _
            "Creates an OLE DB command."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*default*" Then

            ' This tip shows the whole switch statement with default in red. A selection such as
            ' default: return 0; stops here, because default is tested before both return and
            ' switch.
            SyntaxBoxControl1.InfoTipText = "<b>switch <i>( expression )</i><br>case <i>constant-expression : statement</i><br>[<font color=red>default </font> <i>: statement]</i></b><br><hr>" & _
            "The <b>switch</b> statement body consists of a series of case labels and an optional default label. " & _
            "<br>No two constant expressions in <b>case</b> statements can evaluate to the same value. " & _
            "<br>The <b>default</b> label can appear only once. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*delete*" Then

            ' The scalar and array forms of delete, each with an optional leading scope operator,
            ' are placed on separate rows. delete contains neither default nor any other earlier
            ' pattern, so delete[] buffer; reaches here.
            SyntaxBoxControl1.InfoTipText = "<b>[::] <font color=red>delete </font><i>pointer</i><br> [::] <font color=red>delete </font>[ ] <i>pointer</i></b><br><hr>" & _
            "The <b>delete</b> operator deallocates a block of memory. " & _
            "<br>The pointer argument must refer to a block of memory previously allocated for an object created with the new operator. " & _
            "<br>The delete operator has a result of type void and therefore does not return a value. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*dllexport*" Then

            ' dllexport and dllimport share dll but differ afterwards, so each word finds its own
            ' branch. A selection of __declspec(dllexport) void f(); never gets here, because the
            ' __declspec test above matches first; only a selection without __declspec, such as
            ' the bare word, shows this tip.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>dllexport </font>)<i>declarator</i></b><br><hr>" & _
            "The <b>dllexport</b> storage-class attributes are Microsoft-specific extensions to the C and C++ languages. " & _
            "<br>It enables you to export and import functions, data, and objects to and from a DLL. " & _
            "<br>These attributes explicitly define the DLLs interface to its client, which can be the executable file or another DLL. " & _
            "<br>Declaring functions as dllexport eliminates the need for a module-definition (.DEF) file, at least with respect to the specification of exported functions. " & _
            "<br><br>Note that <b>dllexport</b> replaces the __export keyword."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*dllimport*" Then

            ' dllimport contains no pattern tested earlier, so the bare word always reaches this
            ' branch. Its description is the dllexport one without the closing note.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>dllimport </font>)<i>declarator</i></b><br><hr>" & _
            "The <b>dllimport</b> storage-class attributes are Microsoft-specific extensions to the C and C++ languages. " & _
            "<br>It enables you to export and import functions, data, and objects to and from a DLL. " & _
            "<br>These attributes explicitly define the DLLs interface to its client, which can be the executable file or another DLL. " & _
            "<br>Declaring functions as dllexport eliminates the need for a module-definition (.DEF) file, at least with respect to the specification of exported functions."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*do*" Then

            ' do is only two letters, so it matches any selection holding those two letters in a
            ' row. doubleValue, Document, undo and window all stop here unless an earlier pattern
            ' appears first, and a selected do { } while (x) gets this tip rather than the while
            ' tip at the end.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>do</font><br><i>statement<br></i>while <i>( expression ) ;</i></b><br><hr>" & _
            "The <b>do-while</b> statement executes a statement repeatedly until <br>the specified termination condition (the expression) evaluates to zero. " & _
            "<br>The test of the termination condition is made after each execution of the loop; " & _
            "<br>therefore, a do-while loop executes one or more times, " & _
            "<br>depending on the value of the termination expression."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*dynamic_cast*" Then

            ' dynamic_cast contains neither do nor case; its letters run c-a-s-t. A selection such
            ' as dynamic_cast<Derived*>(p) therefore passes every earlier test and stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>dynamic_cast </font><i>< type-id > ( expression )</i></b><br><hr>" & _
            "The expression <b>dynamic_cast</b><type-id>( expression ) converts the operand expression to an object of type type-id. " & _
            "<br>The type-id must be a pointer or a reference to a previously defined class type or a pointer to void. " & _
            "<br>The type of expression must be a pointer if type-id is a pointer, or an l-value if type-id is a reference."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*if*" Then

            ' Again only two letters: any selection containing if matches, such as ifstream,
            ' Modified or verify, unless an earlier pattern is present. That is why a selected
            ' else if (y) shows this if tip rather than the else tip, which is tested next.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>if </font><i>( expression )<br>statement1</i><br>[else<br><i>statement2]</i></b><br><hr>" & _
            "The <b>if</b>statement controls conditional branching. " & _
            "<br>If the value of expression is nonzero, statement1 is executed. " & _
            "<br>If the optional else is present, statement2 is executed if the value of expression is zero. expression must be of arithmetic or pointer type, " & _
            "<br>or it must be of a class type that defines an unambiguous conversion to an arithmetic or pointer type."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*else*" Then

            ' Reached only when the selection contains else but neither if nor any earlier
            ' pattern, for example else { x = 0; }. The text matches the if tip, except that else
            ' is the red word.
            SyntaxBoxControl1.InfoTipText = "<b>if <i>( expression )<br>statement1</i><br>[<font color=red>else</font><br><i>statement2]</i></b><br><hr>" & _
            "The <b>if</b>statement controls conditional branching. " & _
            "<br>If the value of expression is nonzero, statement1 is executed. " & _
            "<br>If the optional else is present, statement2 is executed if the value of expression is zero. expression must be of arithmetic or pointer type, " & _
            "<br>or it must be of a class type that defines an unambiguous conversion to an arithmetic or pointer type."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*enum*" Then

            ' The long description is eight literals, each after the first starting with a br tag,
            ' so it shows one sentence per row. enum class Color { Red } still stops at the class
            ' test higher up, because class is checked first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>enum </font><i>[tag] {enum-list} [declarator];</i></b><br><hr>" & _
            "An enumeration is a user-defined type consisting of a set of named constants called enumerators. " & _
            "<br>By default, the first enumerator has a value of 0, and each successive enumerator is one larger than the value of the previous one, " & _
            "<br>unless you explicitly specify a value for a particular enumerator. " & _
            "<br>Enumerators neednt have unique values within an enumeration. " & _
            "<br>The name of each enumerator is treated as a constant and must be unique within the scope where the enum is defined. " & _
            "<br>An enumerator can be promoted to an integer value. " & _
            "<br>However, converting an integer to an enumerator requires an explicit cast, and the results are not defined."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__except*" Then

            ' The pattern keeps its underscores. A selected __except(EXCEPTION_EXECUTE_HANDLER)
            ' matches here, while the bare word except matches no pattern in the chain and leaves
            ' the tip unchanged.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__except</font><i>( expression ) compound-statement</i></b><br><hr>" & _
            "The <b>try-except</b> statement is a Microsoft extension to the C and C++ languages that enables 32-bit target applications " & _
            "<br>to gain control when events that normally terminate program execution occur." & _
            "<br>The compound statement after the __except clause is the exception handler. " & _
            "<br>The handler specifies a set of actions to be taken if an exception is raised during execution of the body of the guarded section."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*explicit*" Then

            ' explicit contains no earlier pattern, so a selected explicit Widget(int n); stops
            ' here. The description is three literals; the second and third each begin with a br
            ' tag.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>explicit</font></b><br><hr>" & _
            "The <b>explicit</b> keyword is a declaration specifier that can only be applied to in-class constructor declarations. " & _
            "<br>Constructors declared explicit will not be considered for implicit conversions."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*extern*" Then

            ' The syntax block lists the three linkage forms and the grammar of declaration-list
            ' over several br rows. A selection of extern "C" void f(); matches here because
            ' extern is tested before void.
            SyntaxBoxControl1.InfoTipText = "<b><i>linkage-specification :</i><br><font color=red>extern </font><i>declarator</i><br><font color=red>extern </font><i>string-literal { declaration-list }</i> <br><font color=red>extern </font><i>string-literal declaration<br>" & _
            "declaration-list :<br>" & _
            "declaration<br>" & _
            "declaration-list declaration </i> </b><br><hr>" & _
            "The <b>extern</b> keyword declares a variable or function and specifies that it has external linkage <br>(its name is visible from files other than the one in which it's defined). " & _
            "<br>When modifying a variable, extern specifies that the variable has static duration " & _
            "<br>(it is allocated when the program begins and deallocated when the program ends). " & _
            "<br>The variable or function may be defined in another source file, or later in the same file. " & _
            "<br>Declarations of variables and functions at file scope are external by default."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*false*" Then

            ' This tip has no bold syntax heading and no hr rule; the whole string is the
            ' description. A selection such as return false; lands here, because false is checked
            ' before return.
            SyntaxBoxControl1.InfoTipText = "The <b>false</b> keyword is one of the two values for a variable of type bool or a conditional expression <br>(a conditional expression is now a true boolean expression)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__finally*" Then

            ' A second hr rule inside the description separates the statement overview from the
            ' handler explanation, so this tip shows two rules. A selection of __finally {
            ' cleanup(); } matches here, because no earlier pattern occurs in that text.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__finally </font><i>compound-statement</i></b><br><hr>" & _
            "The <b>try-finally</b> statement is a Microsoft extension to the C and C++ languages that enables 32-bit " & _
            "<br>target applications to guarantee execution of cleanup code when execution of a block of code is interrupted. " & _
            "<br>Cleanup consists of such tasks as deallocating memory, closing files, and releasing file handles. " & _
            "<br>The try-finally statement is especially useful for routines that have " & _
            "<br>several places where a check is made for an error that could cause premature return from the routine. " & _
            "<br><hr>The compound statement after the __finally clause is the termination handler." & _
            "<br>The handler specifies a set of actions that execute when the guarded section is exited, " & _
            "<br>whether the guarded section is exited by an exception (abnormal termination), " & _
            "<br>or by standard fall through (normal termination)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__forceinline*" Then

            ' __forceinline contains for, __inline and inline. Moving this branch below any of
            ' those three tests would make this tip unreachable, since the shorter pattern would
            ' match first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__forceinline </font><i>function_declarator;</i></b><br><hr>" & _
            "The <b>inline</b> and <b>__inline</b> specifiers instruct the compiler to insert a copy of the function body into each place the function is called. " & _
            "<br>The insertion (called ""inline expansion"" or ""inlining"") occurs only if the compiler's cost/benefit analysis show it to be profitable. " & _
            "<br>Inline expansion alleviates the function-call overhead at the potential cost of larger code size." & _
            "<br><br>The <b>__forceinline</b> keyword overrides the compiler's cost/benefit analysis " & _
            "<br>and relies on the judgment of the programmer instead."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*for*" Then

            ' Besides loops, for matches inside words such as format, before or platform, because
            ' the test is a plain substring. A selected for (int i = 0; i < n; ++i) stops here,
            ' since none of the earlier patterns appears in it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>for</font><i>( init-expression ; cond-expression ; loop-expression )<br>statement</i></b><br><hr>" & _
            "The <b>for</b> loop executes statement and loop-expression repeatedly until cond-expression becomes false. " & _
            "<br>Use the for statement to construct loops that must execute a specified number of times."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*friend*" Then

            ' Two syntax forms, for a friend class and a friend function, are separated by a plain
            ' or row. friend class Helper; contains class, which is tested earlier, so it gets the
            ' class tip; only selections without class, such as friend void swap(A&, A&);, reach
            ' this one.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>friend </font><i>class-name;</i></b><br>or<br><b><font color=red>friend </font><i>function-declarator;</i></b><br><hr>" & _
            "In some circumstances, it is more convenient to grant member-level access to functions that are not members of a class or to all functions in a separate class. " & _
            "<br>The <b>friend</b> keyword allows a function or class to gain access to the private and protected members of a class. " & _
            "<br>You can declare friend functions or friend classes to access not only public members but also protected and private class members."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*goto*" Then

            ' The ellipsis between the goto row and the label row is literal text in the tip. A
            ' selection such as goto cleanup; matches here, because it contains no shorter pattern
            ' from the chain.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>goto </font><i>label:</i></b><br>...<br><b><i>label: statement</i></b><br><hr>" & _
            "The <b>goto</b> statement performs an unconditional transfer of control to the named label. " & _
            "<br>The label must be in the current function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__inline*" Then

            ' __inline contains inline, and the plain inline test comes right after this one, so
            ' this order is what gives __inline its own tip. The two tips share the same
            ' description and differ only in the heading.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__inline </font><i>function_declarator;</i></b> <br><hr>" & _
            "The <b>inline</b> and <b>__inline</b> specifiers instruct the compiler to insert a copy of the function body into each place the function is called. " & _
            "<br>The insertion (called ""inline expansion"" or ""inlining"") occurs only if the compiler's cost/benefit analysis show it to be profitable. " & _
            "<br>Inline expansion alleviates the function-call overhead at the potential cost of larger code size."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*inline*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*noinline*") Then


            ' Reached by inline without the leading underscores, for example inline int square(int
            ' x);. Both __forceinline and __inline above contain inline, but they are tested
            ' first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>inline </font><i>function_declarator;</i></b> <br><hr>" & _
            "The <b>inline</b> and <b>__inline</b> specifiers instruct the compiler to insert a copy of the function body into each place the function is called. " & _
            "<br>The insertion (called ""inline expansion"" or ""inlining"") occurs only if the compiler's cost/benefit analysis show it to be profitable. " & _
            "<br>Inline expansion alleviates the function-call overhead at the potential cost of larger code size."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__int16*" Then

            ' The // Declares 16-bit integer text is part of the string, not a VB comment, so it
            ' appears in the tip after the example declaration; VB comments start with an
            ' apostrophe. Each of the four __int patterns needs its digits, so a selection of
            ' __int alone matches none of them.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__int16</font> nMedium;</b>  // Declares 16-bit integer<br><hr>" & _
            "Microsoft C/C++ features support for sized integer types. " & _
            "<br>You can declare 8-, 16-, 32-, or 64-bit integer variables by using the <b>__intn</b> type specifier, where n is 8, 16, 32, or 64."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__int32*" Then

            ' __int32 and __int16 share __int but differ in the digits, so a selection such as
            ' __int32 x; skips the __int16 test and stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__int32</font> nLarge;</b>  // Declares 32-bit integer<br><hr>" & _
            "Microsoft C/C++ features support for sized integer types. " & _
            "<br>You can declare 8-, 16-, 32-, or 64-bit integer variables by using the <b>__intn</b> type specifier, where n is 8, 16, 32, or 64."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__int64*" Then

            ' A selection holding several sized types, such as __int64 a; __int8 b;, stops at this
            ' __int64 test because it comes before __int8. The chain takes the first pattern in
            ' its own order, not the first word in the selection.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__int64</font> nHuge;</b>  // Declares 64-bit integer<br><hr>" & _
            "Microsoft C/C++ features support for sized integer types. " & _
            "<br>You can declare 8-, 16-, 32-, or 64-bit integer variables by using the <b>__intn</b> type specifier, where n is 8, 16, 32, or 64."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__int8*" Then

            ' __int8 is tested last of the four sized types. A selection such as __int8 flags;
            ' matches nothing earlier and ends here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__int8</font> nSmall;</b>  // Declares 8-bit integer<br><hr>" & _
            "Microsoft C/C++ features support for sized integer types. " & _
            "<br>You can declare 8-, 16-, 32-, or 64-bit integer variables by using the <b>__intn</b> type specifier, where n is 8, 16, 32, or 64."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__interface*" Then

            ' No syntax heading here: the string opens directly with the definition and lists the
            ' rules as paragraphs separated by double br tags. __interface is tested before
            ' interface, which it contains.
            SyntaxBoxControl1.InfoTipText = "A Visual C++ interface can be defined as follows: " & _
            "<br><br>Can inherit from, at most, one base class." & _
            "<br><br>Can only contain public, pure virtual methods." & _
            "<br><br>Cannot contain static methods." & _
            "<br><br>Cannot contain data members." & _
            "<br><br>A C++ class or struct could be implemented with these rules, but <b>interface</b> (or <b>__interface)</b> enforces them. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*interface*" Then

            ' Same text as the __interface tip. It is reached by a selection such as interface
            ' IShape { };, that is, interface without the underscores; com_interface_entry never
            ' gets here because it matched far above.
            SyntaxBoxControl1.InfoTipText = "A Visual C++ interface can be defined as follows: " & _
            "<br><br>Can inherit from, at most, one base class." & _
            "<br><br>Can only contain public, pure virtual methods." & _
            "<br><br>Cannot contain static methods." & _
            "<br><br>Cannot contain data members." & _
            "<br><br>A C++ class or struct could be implemented with these rules, but <b>interface</b> (or <b>__interface)</b> enforces them. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__leave*" Then

            ' Like the false tip, this string has no heading and uses bold only for keyword names
            ' inside the sentences. The underscores are part of the pattern, so leave by itself
            ' matches no branch.
            SyntaxBoxControl1.InfoTipText = "The <b>__leave</b> keyword is valid within a <b>try-finally</b> statement block. " & _
            "<br>The effect of <b>__leave</b> is to jump to the end of the <b>try-finally</b> block. " & _
            "<br>The termination handler is immediately executed. " & _
            "<br>Although a <b>goto</b> statement can be used to accomplish the same result, " & _
            "<br>a <b>goto</b> statement causes stack unwinding. " & _
            "<br>The <b>__leave</b> statement is more efficient because it does not involve stack unwinding."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__multiple_inheritance*" Then

            ' The three inheritance-keyword tips share one description. Selecting the whole
            ' declaration class __multiple_inheritance Foo; gets the class tip, because class is
            ' tested much earlier, so this tip shows only when the keyword is selected without
            ' class.
            SyntaxBoxControl1.InfoTipText = "<b>class [<font color=red>__multiple_inheritance </font> <i>class-name;</i></b> <br><hr>" & _
            "If you need to declare a pointer to a member of a class prior to defining the class, " & _
            "<br>you can specify the inheritance used in the class declaration using " & _
            "<br>the <b>__single_inheritance</b>, <b>__multiple_inheritance</b>, or <b>__virtual_inheritance</b> keywords described here, " & _
            "<br>thus allowing control of the code generated on a per-class basis. " & _
            "<br>Or you can use either the /vmg compiler option or the related pointers_to_members pragma."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*wmain*" Then

            ' wmain contains main, so it has to be tested before the main pattern that follows.
            ' The heading shows both the no-argument form and the argc, argv and envp form with
            ' wchar pointers.
            SyntaxBoxControl1.InfoTipText = "<b>int <font color=red>wmain</font>( );</b> <br>or<br> <b>int <font color=red>wmain</font>( int <i>argc[ , wchar *argv[ ] [, wchar *envp[ ] ] ] );</i></b> <br><hr>" & _
            "A special function called <b>main</b> is the starting point of execution for all C and C++ programs. " & _
            "<br>If you are writing code that adheres to the Unicode programming model, " & _
            "<br>you can use the wide-character version of <b>main</b>, <b>wmain</b>."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*main*" Then

            ' Reached by any selection containing main but not wmain or an earlier pattern. int
            ' main(int argc, char* argv[]) stops here, and so does a word such as remainder;
            ' domain does not, because it contains do, which is tested earlier.
            SyntaxBoxControl1.InfoTipText = "<b>int <font color=red>main</font>( );</b> <br>or<br> <b>int <font color=red>main</font>( int <i>argc[ , char *argv[ ] [, char *envp[ ] ] ] );</i></b> <br><hr>" & _
            "A special function called <b>main</b> is the starting point of execution for all C and C++ programs. " & _
            "<br>If you are writing code that adheres to the Unicode programming model, " & _
            "<br>you can use the wide-character version of <b>main</b>, <b>wmain</b>."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*mutable*" Then

            ' A selection of mutable int cache; contains no earlier pattern and matches here. The
            ' description is three literals ending in the const-member rule.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>mutable</font><i>member-variable-declaration;</i></b><br><hr>" & _
            "The <b>mutable</b> keyword can only be applied to non-static and non-const data members of a class. " & _
            "<br>If a data member is declared mutable, then it is legal to assign a value to this data member from a const member function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*naked*" Then

            ' A selection such as __declspec(naked) stops at the __declspec test above. This tip
            ' therefore appears only when naked is selected without __declspec, for example the
            ' bare attribute name.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec (<font color=red>naked </font>)<i> declarator</i></b><br><hr>" & _
            "For functions declared with the <b>naked</b> attribute, " & _
            "<br>the compiler generates code without prolog and epilog code. " & _
            "<br>You can use this feature to write your own prolog/epilog code sequences using inline assembler code. " & _
            "<br>Naked functions are particularly useful in writing virtual device drivers."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*namespace*" Then

            ' No heading: the tip is three description sentences. namespace holds no earlier
            ' pattern, since its letters run p-a-c-e and not c-a-s-e, so namespace util { } stops
            ' here.
            SyntaxBoxControl1.InfoTipText = "A <b>namespace</b> declaration identifies and assigns a unique name to a user-declared namespace. " & _
            "<br>Such namespaces are used to solve the problem of name collision in large programs and libraries. " & _
            "<br>Programmers can use namespaces to develop new software components and libraries without causing naming conflicts with existing components."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*new*" Then

            ' Three letters, so any selection containing new matches, such as renewal or NewLine,
            ' unless an earlier pattern is present. A selected new Widget() reaches here, since
            ' Widget contains no earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b>[::] <font color=red>new </font><i>[placement] type-name [initializer]</i><br>or<br>[::] (<font color=red>new </font>)<i>[placement] ( type-name ) [initializer]</i></b><br><hr>" & _
            "The <b>new</b> keyword allocates memory for an object or array of objects of " & _
            "<br>type-name from the free store and returns a suitably typed, nonzero pointer to the object. " & _
            "<br>If unsuccessful, by default new returns zero. " & _
            "<br>You can change this default behavior by writing a custom exception-handling routine " & _
            "<br>and calling the _set_new_handler run-time library function with your function name as its argument."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*noinline*" Then

            SyntaxBoxControl1.InfoTipText = "<b>__declspec(<font color=red>noinline</font>)</b><br><hr>" & _
            "Tells the compiler to never inline a particular member function (function in a class)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__noop*" Then

            ' The heading is only the red keyword. A selected __noop(x, y) stops here, because
            ' none of the earlier patterns, including do and new, occurs in it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__noop</font></b><br><hr>" & _
            "<b>__noop</b> gives you a function name to use when you want the function to be ignored and the argument list unevaluated."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*noreturn*" Then

            ' noreturn contains return, and this test comes before the return test, so noreturn
            ' selected on its own shows this tip. With __declspec around it, the earlier
            ' __declspec test wins.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec(<font color=red>noreturn</font>)</b><br><hr>" & _
            "This <b>__declspec</b> attribute tells the compiler that a function does not return. " & _
            "<br>As a consequence, the compiler knows that the code following a call to a <b>__declspec(noreturn)</b> function is unreachable."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*novtable*" Then

            SyntaxBoxControl1.InfoTipText = "<b><font color=red>novtable</font></b><br><hr>" & _
            "This form of <b>__declspec</b> can be applied to any class declaration, but should only be applied to pure interface classes, " & _
            "<br>that is classes that will never be instantiated on their own. " & _
            "<br>The <b>__declspec</b> stops the compiler from generating code to initialize the vfptr in the constructor(s) and destructor of the class. " & _
            "<br>In many cases, this removes the only references to the vtable that are associated with the class and, thus, the linker will remove it. " & _
            "<br>Using this form of <b>__declspec</b> can result in a significant reduction in code size."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*operator*" Then

            ' Selections such as operator== or operator+ match here. Only the letters count for
            ' the match; whatever symbol follows operator is absorbed by the trailing asterisk.
            SyntaxBoxControl1.InfoTipText = "<b><i>type </i><font color=red>operator </font><i>operator-symbol ( parameter-list )</i></b><br><hr>" & _
            "The <b>operator</b> keyword declares a function specifying what operator-symbol means when applied to instances of a class. " & _
            "<br>This gives the operator more than one meaning, or 'overloads' it. " & _
            "<br>The compiler distinguishes between the different meanings of an operator by examining the types of its operands."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*private*" Then

            ' The description covers member lists and base classes, split by a double br tag into
            ' two paragraphs. A selection such as class A : private B gets the class tip instead,
            ' since class is tested earlier.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>private:  </font><i>[member-list]</i><br>or<br><font color=red>private: </font><i>base-class</i></b><br><hr>" & _
            "When preceding a list of class members, " & _
            "<br>the <b>private</b> keyword specifies that those members are accessible only from member functions and friends of the class. " & _
            "<br>This applies to all members declared up to the next access specifier or the end of the class." & _
            "<br><br>When preceding the name of a base class, " & _
            "<br>the <b>private</b> keyword specifies that the public and protected members of the base class are private members of the derived class."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*property*" Then

            ' The heading lists three get and put forms separated by or rows. property is tested
            ' before protected and public, but none of the three contains another, so their order
            ' among themselves does not change any result.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>property </font>get=<i>get_func_name</i> ) ) <i>declarator</i><br>or<br>__declspec( <font color=red>property </font>get=<i>put_func_name</i> ) ) <i>declarator</i><br>or<br>__declspec( <font color=red>property </font>get=<i>get_func_name,</i> put<i>=put_func_name ) ) declarator</i></b><br><hr>" & _
            "This attribute can be applied to non-static virtual data members in a class or structure definition. " & _
            "<br>The compiler treats these virtual data members as data members by changing their references into function calls."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*protected*" Then

            ' The list of who may use protected members is four paragraphs, each opened by a
            ' double br tag. protected: alone reaches here; it contains neither private nor
            ' public, which sit on either side of it in the chain.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>protected: </font><br><i>   [member-list]</i><br>or<br><font color=red>protected </font><i>base-class</i></b><br><hr>" & _
            "The <b>protected</b> keyword specifies access to class members in the member-list " & _
            "up to the next access specifier (public or private) or the end of the class definition. " & _
            "<br>Class members declared as protected can be used only by the following:" & _
            "<br><br>Member functions of the class that originally declared these members." & _
            "<br><br>Friends of the class that originally declared these members." & _
            "<br><br>Classes derived with public or protected access from the class that originally declared these members." & _
            "<br><br>Direct privately derived classes that also have private access to protected members."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__ptr64*" Then

            ' The closing example declaration is plain text in the tip. Selecting that same line,
            ' int * __ptr64 pPtr64;, matches here, because no earlier pattern, including do and
            ' if, occurs in it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__ptr64</font></b><br><hr>" & _
            "You can specify the size of a pointer as 64 bits." & _
            "<br>If you are currently compiling on a 32-bit platform, you can simulate 64-bit conditions with __ptr64:" & _
            "<br><br>int * __ptr64 pPtr64;"

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*public*" Then

            ' Both public: and class B : public A contain public, but the second also contains
            ' class and stops at the class test much earlier. The public tip is reached by the
            ' access specifier without class in the selection.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>public: </font><br><i>   [member-list]</i><br>or<br><font color=red>public </font><i>base-class</i></b><br><hr>" & _
            "When preceding a list of class members, <b>public</b> keyword specifies that those members are accessible from any function. " & _
            "<br>This applies to all members declared up to the next access specifier or the end of the class." & _
            "<br><br>When preceding the name of a base class, " & _
            "<br>the <b>public</b> keyword specifies that the <b>public</b> and <b>protected</b> members of the base class are <b>public</b> and <b>protected</b> members, respectively, of the derived class."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*register*" Then

            ' The string is just two literals: the syntax heading and one sentence. register
            ' contains no earlier pattern, so register int i; matches here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>register </font><i>declarator</i></b><br><hr>" & _
            "The <b>register</b> keyword specifies that the variable is to be stored in a machine register, if possible."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*return*" Then

            ' A selection such as return x; matches here unless it also holds an earlier pattern.
            ' return false; stops at false, and return new T(); stops at new, both of which are
            ' tested before return.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>return </font><i>[expression]</i></b><br><hr>" & _
            "The <b>return</b> statement terminates the execution of a function and returns control to the calling function " & _
            "<br>(or, in the case of the main function, transfers control back to the operating system). " & _
            "<br>Execution resumes in the calling function at the point immediately following the call."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*selectany*" Then

            ' selectany contains no earlier pattern, but __declspec(selectany) int x = 0; stops at
            ' the __declspec test, so only the bare word shows this tip. The linker option text is
            ' plain content.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>selectany</font> ) <i>declarator</i></b><br><hr>" & _
            "<b>selectany</b> tells the compiler that the declared global data item (variable or object) is a pick-any COMDAT." & _
            "<br>At link time, if multiple definitions of a COMDAT are seen, " & _
            "<br>the linker picks one and discards the rest. If the linker option /OPT:REF (Optimizations)" & _
            "<br>is selected, then COMDAT elimination will occur to remove all the unreferenced data items in the linker output."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__single_inheritance*" Then

            ' Same description as the multiple and virtual inheritance tips. The leading
            ' underscores are required, so single_inheritance without them matches nothing in the
            ' chain.
            SyntaxBoxControl1.InfoTipText = "<b>class [<font color=red>__single_inheritance</font>] <i>class-name;</i></b><br><hr>" & _
            "If you need to declare a pointer to a member of a class prior to defining the class, " & _
            "<br>you can specify the inheritance used in the class declaration using the <b>__single_inheritance</b>, <b>__multiple_inheritance</b>, or <b>__virtual_inheritance</b> keywords described here, " & _
            "<br>thus allowing control of the code generated on a per-class basis. " & _
            "<br>Or you can use either the /vmg compiler option or the related pointers_to_members pragma."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sizeof*" Then

            ' sizeof(int) or sizeof buffer matches here. The string closes by naming STDDEF.H as
            ' plain text.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>sizeof</font> <i>unary-expression</i><br>or<br><font color=red>sizeof</font> <i>( type-name )</i></b><br><hr>" & _
            "The operand is either an identifier that is a unary-expression, " & _
            "<br>or a type-cast expression (that is, a type specifier enclosed in parentheses). " & _
            "<br>The unary-expression cannot represent a bit-field object, " & _
            "<br>an incomplete type, or a function designator. The result is an unsigned integral constant. " & _
            "<br>The standard header STDDEF.H defines this type as size_t."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*static_cast*" Then

            ' static_cast contains static, so this test must stay above the static test that
            ' follows. A selection such as static_cast<int>(d) stops here after passing case and
            ' dynamic_cast, neither of which it contains.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>static_cast </font><i>< type-id > ( expression )</b><br><hr>" & _
            "The <b>static_cast</b> operator converts expression to the type of type-id based solely on the types present in the expression. " & _
            "<br>No run-time type check is made to ensure the safety of the conversion."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*static*" Then

            ' Reached by static without _cast: static int count; matches here, and so do words
            ' like isStatic or StaticText, because the test is a substring match in any case.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>static </font><i>declarator</b><br><hr>" & _
            "When modifying a variable, the static keyword specifies that the variable has static duration " & _
            "<br>(it is allocated when the program begins and deallocated when the program ends) " & _
            "<br>and initializes it to 0 unless another value is specified. " & _
            "<br>When modifying a variable or function at file scope, " & _
            "<br>the static keyword specifies that the variable or function has internal linkage " & _
            "<br>(its name is not visible from outside the file in which it is declared)."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__stdcall*" Then

            ' Only the underscore form matches; stdcall without underscores finds no branch. A
            ' line such as int __stdcall f(void) stops here because void is tested later.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__stdcall</font></b><br><hr>" & _
            "The <b>__stdcall</b> calling convention is used to call Win32 API functions. <b>The callee cleans the stack, so the compiler makes vararg functions <b>__cdecl</b>. " & _
            "<br>Functions that use this calling convention require a function prototype. " & _
            "<br>The following list shows the implementation of this calling convention."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*struct*" Then

            ' A selection such as struct Point { int x, y; }; matches here. A word like
            ' constructor also contains struct, but it stops at the earlier const test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>struct </font><i>[tag] { member-list } [declarators];</i><br>or<br><font color=red>[struct] </font><i>tag declarators;</i></b><br><hr>" & _
            "The <b>struct</b> keyword defines a structure type and/or a variable of a structure type. " & _
            "<br>A structure type is a user-defined composite type composed of members that can have different types. " & _
            "<br>In C++, a structure is the same as a class except that its members are public by default."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__super*" Then

            ' __super contains super, so this test comes first. The two branches build identical
            ' text, so their order decides the result only if their tips are ever made to differ.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>super</font>::<i>member_function</i>();</b><br><hr>" & _
            "The <b>super</b> keyword allows you to explicitly state that you are calling a base-class implementation for a function that you are overriding. " & _
            "<br>All accessible base-class methods are considered during the overload resolution phase, " & _
            "<br>and the function that provides the best match is the one that is called." & _
            "<br><br><b>super</b> can only appear within the body of a member function. " & _
            "<br><br>By default, only the <b>__super</b> keyword will be enabled. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*super*" Then

            ' Reached by super without the underscores, for example superuser or Superscript,
            ' since the match ignores case and allows surrounding text.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>super</font>::<i>member_function</i>();</b><br><hr>" & _
            "The <b>super</b> keyword allows you to explicitly state that you are calling a base-class implementation for a function that you are overriding. " & _
            "<br>All accessible base-class methods are considered during the overload resolution phase, " & _
            "<br>and the function that provides the best match is the one that is called." & _
            "<br><br><b>super</b> can only appear within the body of a member function. " & _
            "<br><br>By default, only the <b>__super</b> keyword will be enabled. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*switch*" Then

            ' switch (n) { case 1: ... } stops at case, which is tested earlier. This tip
            ' therefore appears for a switch selection only when it holds no case, default or
            ' break, such as switch (n) by itself.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>switch </font><i>( expression )</i><br>   case<i>constant-expression : statement</i><br>   [default  : <i>statement</i>]</b><br><hr>" & _
            "The <b>switch</b> statement allows selection among multiple sections of code, depending on the value of expression. " & _
            "<br>The expression must be of an integral type or of a class type for which there is an unambiguous conversion to integral type."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*template*" Then

            ' template<typename T> class Box contains class and typename; class is tested earlier
            ' and wins. The bare word template, or template<int N>, is what shows this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>template</font></b><br><hr>" & _
            "The <b>template</b> declaration specifies a set of parameterized classes or functions."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*this*" Then

            ' this->value = v; matches here. Any word holding this, such as thistle, would match
            ' too, since the test is a plain substring.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>this</font><i>->member-identifier</i></b><br><hr>" & _
            "The <b>this</b> pointer is a pointer accessible only within the nonstatic member functions of a class, struct, or union type. " & _
            "<br>It points to the object for which the member function is called. Static member functions do not have a this pointer."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*thread*" Then

            ' __declspec(thread) int x; stops at __declspec. So the bare word thread, or names
            ' such as threadCount or ThreadPool, show this tip.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>thread </font>) <i>declarator</i></b><br><hr>" & _
            "The <b>thread</b> extended storage-class modifier is used to declare a thread local variable."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*throw*" Then

            ' A selection such as throw std::runtime_error("x"); matches here. throw is tested
            ' before true and try, and contains neither of them.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>throw </font><i>assignment-expressionopt</i></b><br><hr>" & _
            "The operand of <b>throw</b> is syntactically similar to the operand of a return statement." & _
            "<br>If an exception is thrown during execution of the guarded section or in any routine the guarded section calls (either directly or indirectly), " & _
            "<br>an exception object is created from the object created by the throw operand. " & _
            "<br>(This implies that a copy constructor may be involved.) At this point, " & _
            "<br>the compiler looks for a catch clause in a higher execution context that can handle an exception of the type thrown " & _
            "<br>(or a catch handler that can handle any type of exception). "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*true*" Then

            ' return true; stops at the earlier return test. So true alone, or a name such as
            ' isTrue or TrueType, shows this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>true </font></b><br><hr>" & _
            "This keyword is one of the two values for a variable of type <b>bool</b> or a conditional expression " & _
            "<br>(a conditional expression is now a <b>true</b> boolean expression). If i is of type bool, then the statement i=true; assigns true to i."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__try*" Then

            ' __try contains try, so it sits before the plain try test. A selection such as __try
            ' { ... } stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__try </font></b><br><hr>" & _
            "The <b>__try</b> keyword begins the guarded section of a <b>try-except</b> or <b>try-finally</b> statement. " & _
            "<br>The guarded section is followed by an <b>__except</b> handler or a <b>__finally</b> termination handler."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*try*" Then

            ' Reached by try without __try, for example try { f(); }, and also by words such as
            ' entry, retry or registry, as long as no earlier pattern appears. com_interface_entry
            ' never gets here because it matched near the top of the chain.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>try </font><i>compound-statement handler-list</i></b><br><hr>" & _
            "The C++ language provides built-in support for handling anomalous situations, known as exceptions, which may occur during the execution of your program. " & _
            "<br>The <b>try</b>, <b>throw</b>, and <b>catch</b> statements implement exception handling. " & _
            "<br>With C++ exception handling, your program can communicate unexpected events to a higher execution context that is better able to recover from such abnormal events. " & _
            "<br>These exceptions are handled by code which is outside the normal flow of control. " & _
            "<br>The Microsoft C++ compiler implements the C++ exception handling model based on the ANSI C++ standard."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*typedef*" Then

            ' typedef unsigned int UINT; matches here, since typedef contains neither do nor if.
            ' typedef struct { } Foo; stops at the earlier struct test instead.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>typedef </font><i>type-declaration synonym;</i></b><br><hr>" & _
            "A <b>typedef</b> declaration introduces a name that, within its scope, " & _
            "<br>becomes a synonym for the type given by the type-declaration portion of the declaration. " & _
            "<br>You can use <b>typedef</b> declarations to construct shorter or more meaningful names for types already defined by the language or for types that you have declared. " & _
            "<br><b>Typedef</b> names allow you to encapsulate implementation details that may change."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*typeid*" Then

            ' typeid(obj).name() matches here. typeid and typedef share type, but neither contains
            ' the other, so each reaches its own branch.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>typeid </font><i>( type-id )</i><br>or<br><font color=red>typeid</font><i>( expression )</i></b><br><hr>" & _
            "The <b>typeid</b> operator allows the type of an object to be determined at run time." & _
            "<br>The result of typeid is a const type_info. " & _
            "<br>The value is a reference to a type_info object that represents either the type-id or the type of the expression, depending on which form of <b>typeid</b> is used."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*typename*" Then

            ' typename T::value_type x; matches here. A template header such as template<typename
            ' T> stops at the template test first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>typename </font><i>identifier;</i></b><br><hr>" & _
            "Use the <b>typename</b> keyword only in template definitions. " & _
            "<br>The <b>typename</b> keyword tells the compiler that an unknown identifier is a type." & _
            "<br>This keyword can also be used in place of class in template parameter lists."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*union*" Then

            ' A selection such as union U { int i; float f; }; contains no earlier pattern and
            ' matches here. The description is five literals with br breaks between the sentences.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>union  </font><i>[tag] { member-list } [declarators];</i><br>or<br>[<font color=red>union</font>] <i>tag declarators;</i></b><br><hr>" & _
            "A <b>union</b> is a user-defined data or class type that, at any given time, " & _
            "<br>contains only one object from its list of members (although that object can be an array or a class type). " & _
            "<br>The member-list of a union represents the kinds of data the union can contain. " & _
            "<br>A union requires enough storage to hold the largest member in its member-list."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*using*" Then

            ' The tip covers both the using declaration and the using directive, separated by a
            ' run of br tags and hr rules, each with its own red heading. using namespace std;
            ' contains namespace, which is tested earlier, so it shows the namespace tip; this tip
            ' needs a selection like using std::cout;.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>using </font>[typename][::] <i>nested-name-specifier unqualified-id</i><br>or<br><font color=red>using </font>:: <i>unqualified-id</i></b><br><hr>" & _
            "The <b>using</b> declaration introduces a name into the declarative region in which the using declaration appears. " & _
            "<br>The name becomes a synonym for an entity declared elsewhere. " & _
            "<br>It allows an individual name from a specific namespace to be used without explicit qualification. " & _
            "<br>This is in contrast to the using directive, which allows all the names in a namespace to be used without qualification. " & _
            "<br><br><hr><br><hr><br> " & _
            "<b><font color=red>using </font>namespace [::] <i>[nested-name-specifier] namespace-name</i></b><br><hr>" & _
            "The <b>using</b> directive allows the names in a namespace to be used without the namespace-name as an explicit qualifier. " & _
            "<br>In contrast to a using declaration, which allows an individual name to be used without qualification, " & _
            "<br>the <b>using</b> directive allows all the names in a namespace to be used without qualification."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__uuidof*" Then

            SyntaxBoxControl1.InfoTipText = "<b><font color=red>__uuidof </font><i>( expression )</i></b><br><hr>" & _
            "The <b>__uuidof</b> keyword retrieves the GUID attached to the expression. " & _
            "<br>The expression can be a type name, pointer, reference, or array of that type, " & _
            "<br>a template specialized on these types, or a variable of these types. " & _
            "<br>The argument is valid as long as the compiler can use it to find the attached GUID."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*uuid*" Then

            ' The doubled quotes around ComObjectGUID are VB escapes that put literal quotes in
            ' the tip. uuid is tested after async_uuid, which contains it, so only selections
            ' without async_uuid reach here.
            SyntaxBoxControl1.InfoTipText = "<b>__declspec( <font color=red>uuid</font>( <i>""ComObjectGUID""</i> ) ) <i>declarator</i></b><br><hr>" & _
            "The compiler attaches a GUID to a class or structure declared or defined (full COM object definitions only) with the uuid attribute. " & _
            "<br>The <b>uuid</b> attribute takes a string as its argument. " & _
            "<br>This string names a GUID in normal registry format with or without the { } delimiters."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*__virtual_inheritance*" Then

            ' __virtual_inheritance contains virtual and is tested before the plain virtual
            ' pattern. Without that order, the virtual tip would show instead.
            SyntaxBoxControl1.InfoTipText = "<b>class [<font color=red>__virtual_inheritance</font>] <i>class-name;</i></b><br><hr>" & _
            "If you need to declare a pointer to a member of a class prior to defining the class, " & _
            "<br>you can specify the inheritance used in the class declaration using " & _
            "<br>the <b>__single_inheritance</b>, <b>__multiple_inheritance</b>, or <b>__virtual_inheritance</b> keywords described here, " & _
            "<br>thus allowing control of the code generated on a per-class basis. " & _
            "<br>Or you can use either the /vmg compiler option or the related pointers_to_members pragma."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*virtual*" Then

            ' virtual void draw(); also contains void, but virtual is tested first, so it gets
            ' this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>virtual </font><i>member-function-declarator</i><br>or<br> <b><font color=red>virtual </font><i>[access-specifier] base-class-name</i> </b><br><hr>" & _
            "The <b>virtual</b> keyword declares a virtual function or a virtual base class."
            

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*void*" Then

            ' The final doubled quotes put the word universal, with its full stop, inside literal
            ' quotes in the tip. void f(); stops here, because void contains no earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>void </font><i>declarator</i></b><br><hr>" & _
            "When used as a function return type, the <b>void</b> keyword specifies that the function does not return a value. " & _
            "<br>When used for a function's parameter list, void specifies that the function takes no parameters. " & _
            "<br>When used in the declaration of a pointer, <b>void</b> specifies that the pointer is ""universal."""
            

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*volatile*" Then

            ' A selection of volatile int flag; reaches here. volatile contains neither void nor
            ' any other earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>volatile </font><i>declarator</i></b><br><hr>" & _
            "The <b>volatile</b> keyword is a type qualifier used to declare that an object can be modified in the program by something other than statements, " & _
            "<br>such as the operating system, the hardware, or a concurrently executing thread."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*while*" Then

            ' This is the last branch: while (running) matches here only if nothing above did, and
            ' a do ... while loop stops at do, which is tested much earlier. If this test fails
            ' too, the chain ends with no tip property changed.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>while </font><i>( expression )</i><br><i>   statement</i></b><br><hr>" & _
            "The <b>while</b> loop executes statement repeatedly until expression evaluates to zero. " & _
            "<br>The test of expression takes place before each execution of the loop; therefore, a <b>while</b> loop executes zero or more times. " & _
            "<br>Expression must be of an integral type, a pointer type, or a class type with an unambiguous conversion to an integral or pointer type."
            

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(14)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        End If

    End Function

#End Region

#End Region


End Class
