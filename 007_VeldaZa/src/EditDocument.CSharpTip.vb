Option Compare Text
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Resources
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CallType
Imports System.Text.RegularExpressions
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Edit.Enums


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form
#Region "Private Code"


    ''' <summary>
    ''' Shows a C# keyword help tip at the caret in SyntaxBoxControl1 for whatever text is currently
    ''' selected. A single If/ElseIf chain tests the selection against Like patterns, and the first
    ''' keyword found anywhere in the selection picks the tip. The matching branch then fills in the
    ''' control's tip text, visibility, count, image and caret-based position. Matching is by
    ''' substring and, under Option Compare Text, ignores case, so the order of the branches decides
    ''' which keyword wins when several appear in one selection. When no pattern matches, no tip
    ''' property is touched and the control keeps whatever tip state it already had. The Function is
    ''' declared without a return type and has no Return, so every caller receives Nothing.
    ''' </summary>
    Function CSharpTip()
        ' A pattern of the form star, keyword, star is true when the keyword occurs anywhere in
        ' the selection, so an empty selection fails every test. The selection text is read again
        ' in each ElseIf until one matches. Example: selecting abstract class Foo satisfies this
        ' test and also the class test further down, but the chain stops here because this test
        ' comes first.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*abstract*" Then
            ' The syntax-style tips put the keyword form first, then a horizontal-rule tag, then
            ' the description. The HTML-like tags in these strings are passed to the control
            ' exactly as written.
            Me.SyntaxBoxControl1.InfoTipText = "<b>abstract</b>  <br><hr>The <b>abstract</b> modifier can be used with classes, methods, properties, indexers, and events"
            ' Every branch sets visibility to True and none sets it to False, so a selection with
            ' no keyword leaves an earlier tip showing.
            Me.SyntaxBoxControl1.InfoTipVisible = True
            ' The visibility, count, image and position lines are copied into each branch, so
            ' changing any of them means editing every branch the same way.
            Me.SyntaxBoxControl1.InfoTipCount = 1
            ' The same image index 13 is read in every branch. It is read only after a match, and
            ' ImageListAuto must hold at least 14 images at that point or the ImageCollection
            ' indexer throws ArgumentOutOfRangeException.
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            ' A new TextPoint is built from the caret's X and Y as they stand when this method
            ' runs, rather than storing the caret's own Position object.
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*base*" Then
            ' Reached by any selection containing base, such as database or BaseClass. BaseClass
            ' also contains class, but base is tested first, and only abstract comes before it.
            Me.SyntaxBoxControl1.InfoTipText = "<b>base</b>  <br><hr>The <b>base</b> keyword is used to access members of the base class from within a derived class"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bool*" Then
            ' Selections like boolean or isBool stop here. isBool also contains is, but the is
            ' test comes much later in the chain.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>bool</b> keyword is an alias of <font color=red><b>System.Boolean</b></font>. <br>It is used to declare variables to store the Boolean values, true and false"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*break*" Then
            ' A selection of breakpoint lands here too, because only the letters break have to
            ' appear somewhere in the selected text.
            Me.SyntaxBoxControl1.InfoTipText = "<b>break;</b>  <br><hr>The <b>break</b> statement terminates the closest enclosing loop or switch statement in which it appears"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*byte*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*sbyte*") Then
            ' ByteArray or bytes reach this branch. It is tested early in the chain, before every
            ' later keyword whose pattern contains the letters byte.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>byte</b> keyword denotes an integral type that stores values as <br>size:<b> Unsigned 8-bit integer</b> and<br>range:<b> 0-255.</b> <br><font color=red><b>System.Byte</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*case*" Then
            ' Selecting lowercase or CaseSensitive shows this tip. Selecting a whole switch (x) {
            ' case 1: header also stops here rather than at the switch branch, because case is
            ' tested far earlier.
            Me.SyntaxBoxControl1.InfoTipText = "<b>case</b> <i>constant-expression:</i> <br><hr>Control is transferred to the <b>case</b> statement whose constant-expression <br>matches expression within a switch statement which can include any number of <b>case</b> instances."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*catch*" Then
            ' Both this tip and the try tip describe try-catch. A selection spanning try { } catch
            ' shows this one, because catch is tested long before try.
            Me.SyntaxBoxControl1.InfoTipText = "<b>try-catch</b> <br><hr>The try-catch statement consists of a <b>try</b> block followed by one or more <b>catch</b> clauses, which specify handlers for different exceptions."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*char*" Then
            ' Character and chars land here. The test matches the letters char inside longer words
            ' just as it matches the bare keyword.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>char</b> keyword is used to declare a Unicode character in the <br>range: <b>U+0000 to U+ffff.</b> and<br>size: <b>Unicode 16-bit character</b> <br><font color=red><b>System.Char</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*checked*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*unchecked*") Then
            ' The text shows two forms, a checked block and a parenthesized checked expression. A
            ' selection such as checkedListBox lands here, even though it also contains is, which
            ' is tested later.
            Me.SyntaxBoxControl1.InfoTipText = "<b>checked <i>block</i></b><br><hr> The statement <i>block</i> that contains the expressions to be evaluated in a checked context. <br><b>checked <i>(expression)</i></b><br>The <i>(expression)</i> to be evaluated in a checked context. Notice that the <i>(expression)</i> must be in parentheses ( )."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*class*" Then
            ' Because class is tested before as, a selection of classname shows this tip and not
            ' the as tip. SubClass also lands here, while abstract class stops at the first
            ' branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> class <i>identifier [:base-list] { class-body }[;]</i></b> <br><hr>Classes are declared using the keyword <b>class</b>."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Conditional*" Then
            ' The capital C in the pattern doesn't matter under Option Compare Text, so
            ' conditional or CONDITIONAL also match. Selecting [Conditional("DEBUG")] lands here.
            Me.SyntaxBoxControl1.InfoTipText = "<b>[Conditional(</b><br> <b><i>  conditionalSymbol</i></b><br><b><i>)]</i></b><br><hr>Marks a conditional method whose execution depends on a specified preprocessing identifier."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*const*" Then
            ' Neither const nor continue contains the other, so their relative order doesn't
            ' matter. constructor lands here even though it holds the letters of struct, since
            ' that pattern needs a trailing space and is tested later. Constant lands here too.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> const <i>type declarators;</i></b> <br><hr>The <b>const</b> keyword is used to modify a declaration of a field or local variable. <br>It specifies that the value of the field or the local variable cannot be modified."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*continue*" Then
            ' ContinueWith and continue; reach this branch. Both contain in, but the in branch
            ' sits near the end of the chain, so this one wins.
            Me.SyntaxBoxControl1.InfoTipText = "<b>continue;</b><br><hr>The <b>continue</b> statement passes control to the next iteration of the enclosing iteration statement in which it appears."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*decimal*" Then
            ' The plus-minus and multiplication signs are literal non-ASCII characters in the
            ' source, so the file must be saved in an encoding the compiler reads correctly or the
            ' tip text changes. DecimalPlaces is an example that lands here.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>decimal</b> keyword denotes a 128-bit data type. <br>Compared to floating-point types, the decimal type has a greater precision and a smaller range, <br>which makes it suitable for financial and monetary calculations. <br>The approximate range and precision for the decimal type are <br>Approximate Range: <b>±1.0 × 10-28 to ±7.9 × 1028</b><br>Precision: <b>28-29 significant digits</b><br><b><font color=red>System.Decimal</font></b>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*default*" Then
            ' DefaultValue lands here, and so does preventDefault, which never reaches the event
            ' branch because default is tested first. A selection holding both a case label and
            ' default: stops at the earlier case branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b>[default:</b><br><hr>The embedded statement(s) to be executed if control is transferred to the <b>case</b> or the <b>default</b> within a <b>switch</b> statement."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*double*" Then
            ' double is tested long before do, so selecting double or DoubleClick shows this tip
            ' rather than the do tip near the end of the chain.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>double</b> keyword denotes a simple type that stores 64-bit floating-point values.<br>Approximate range: <b>±5.0 × 10-324 to ±1.7 × 10308</b><br>Precision: <b>15-16 digits</b><br><b><font color=red>System.Double</font></b>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*else*" Then
            ' Selecting else if shows this tip, because else is tested before if. The text
            ' describes the combined if-else form, so a lone else gets the same wording.
            Me.SyntaxBoxControl1.InfoTipText = "<b>if-else <i>(expression)</i></b><br><hr>The <b>if-else</b> statement selects a statement for execution based on the value of a Boolean expression."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*enum*" Then
            ' Enumerable and GetEnumerator land here because both contain the letters enum.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> enum <i>identifier [:base-type] {enumerator-list} [;]</i></b> <br><hr>The <b>enum</b> keyword is used to declare an enumeration, <br>a distinct type consisting of a set of named constants called the enumerator list."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*event*" Then
            ' EventArgs and events reach this branch. preventDefault does not, because it stops at
            ' the earlier default branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> event <i>type declarator;</i></b><br><hr>Specifies an event."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*explicit*" Then
            ' ExplicitCapture or explicitly land here. Neither explicit nor implicit contains the
            ' other, so the two branches can't capture each other's selections.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>explicit</b> keyword is used to declare an explicit user-defined type conversion operator"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*extern*" Then
            ' external and an extern alias declaration both land here. The alias text contains as,
            ' but that test comes near the end of the chain.
            Me.SyntaxBoxControl1.InfoTipText = "Use the <b>extern</b> modifier in a method declaration to indicate that the method is implemented externally."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*false*" Then
            ' Matching ignores case, so FALSE and IsFalse land here. A selection like true ||
            ' false shows this tip because false is tested before true.
            Me.SyntaxBoxControl1.InfoTipText = "In C#, the <b>false</b> keyword can be used as an overloaded operator or as a literal"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*finally*" Then
            ' A try { } finally selection shows this tip, because finally is tested before try. A
            ' selection spanning both catch and finally stops at the earlier catch branch instead.
            Me.SyntaxBoxControl1.InfoTipText = "<b>try <i>try-block</i></b> <b>finally <i>finally-block</i></b><br><hr>The <b>finally</b> block is useful for cleaning up any resources allocated in the try block."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*fixed*" Then
            ' Prefixed lands here even though it also contains ref, because the ref branch comes
            ' much later. An unsafe fixed block selection also stops here, before unsafe.
            Me.SyntaxBoxControl1.InfoTipText = "<b>fixed <i>( type* ptr = expr ) statement</i></b><br><hr>Prevents relocation of a variable by the garbage collector."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*float*" Then
            ' Floating and FloatValue reach this branch. The .NET type it names is System.Single,
            ' which is what C# float maps to.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>float</b> keyword denotes a simple type that stores 32-bit floating-point values.<br>Approximate range: <b>±1.5 × 10-45 to ±3.4 × 1038</b><br>Precision: <b>7 digits</b><br><font color=red><b>(System.Single)</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*foreach*" Then
            ' Must stay above the for branch. foreach contains for, so if for were tested first,
            ' every foreach selection would show the for tip instead.
            Me.SyntaxBoxControl1.InfoTipText = "<b>foreach <i>(type identifier in expression) statement</i></b><br><hr>The <b>foreach</b> statement repeats a group of embedded statements for each element in an array or an object collection."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*for*" Then
            ' Any selection containing the letters for lands here unless an earlier test matches.
            ' format, Form1 and before all show this tip, and so does new Form(), which never
            ' reaches the new branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b>for <i>([initializers]; [expression]; [iterators]) statement</i></b> <br><hr>The <b>for</b> loop executes a statement or a block of statements repeatedly until a specified expression evaluates to false."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*goto*" Then
            ' goto case 1; stops at the case branch and goto default; stops at the default branch,
            ' because both are tested earlier. Only a plain form such as goto label; reaches here.
            Me.SyntaxBoxControl1.InfoTipText = "<b>goto <i>identifier;</i></b><br><b>goto case <i>constant-expression;</i></b><br><b>goto default;</b> <br><hr>The <b>goto</b> statement transfers the program control directly to a labeled statement. "
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*if*" Then
            ' Matches the letters if inside words, so gift, modifier and Notify show this tip. An
            ' else if selection never reaches here, because else is tested first.
            Me.SyntaxBoxControl1.InfoTipText = "<b>if <i>(expression)</i></b><br><hr>The <b>if</b> statement selects a statement for execution based on the value of a Boolean expression."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*implicit*" Then
            ' ImplicitConversion lands here. The earlier explicit test does not capture implicit
            ' selections, since explicit is not a substring of implicit.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>implicit</b> keyword is used to declare an implicit user-defined type conversion operator."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*interface*" Then
            ' Must stay above the int and in branches, because both are substrings of interface.
            ' IInterface and interfaces land here.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> interface <i>identifier [:base-list] {interface-body}[;]</i></b><br><hr>An <b>interface</b> defines a contract. A class or struct that implements an interface must adhere to its contract."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*internal*" Then
            ' internal contains int and in, so it must also stay above those branches.
            ' InternalsVisibleTo lands here even though it contains is, which is tested right
            ' after. protected internal also stops here, before the protected branch.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>internal</b> keyword is an access modifier for types and type members."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*is*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*this*") Then
            ' Matches the letters is anywhere, so list, IsEmpty, Visible, IsNull and IsTrue all
            ' show this tip. Apart from the this keyword, which the condition excludes, keywords
            ' tested later that contain is can only be reached by selections that don't contain it.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>expression</i> is <i>type</i></b><br><hr>The <b>is</b> operator is used to check whether the run-time type of an object is compatible with a given type."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*lock*" Then
            ' Block and a lock (obj) selection land here. The object branch is not reached for
            ' lock (obj), because obj alone does not spell object.
            Me.SyntaxBoxControl1.InfoTipText = "<b>lock<i>(expression) statement_block</i></b><br><hr>The <b>lock</b> keyword marks a statement block as a critical section by obtaining <br>the mutual-exclusion lock for a given object, executing a statement, and then releasing the lock."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*long*" Then
            ' belong and LongRunning reach this branch. LongRunning also contains in, which is
            ' tested near the end of the chain.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>long</b> keyword denotes an integral type that stores values according to the <br>size:<b> Signed 64-bit integer</b> and <br>range:<b> –9,223,372,036,854,775,808 to 9,223,372,036,854,775,807.<br><font color=red>System.Int64</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*namespace*" Then
            ' namespace contains as, so this branch must stay above the as branch. A selection
            ' such as namespace Foo.Bar { lands here.
            Me.SyntaxBoxControl1.InfoTipText = "<b>namespace <i>name[.name1] ...] {</i></b><br><hr>The <b>namespace</b> keyword is used to declare a scope."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*new*" Then
            ' NewLine and renew land here. new Form() does not, because Form contains for and that
            ' test comes earlier. return new Foo() and throw new Exception() do stop here, before
            ' return and throw.
            Me.SyntaxBoxControl1.InfoTipText = "In C#, the <b>new</b> keyword can be used as an operator or as a modifier."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*null*" Then
            ' Nullable and DBNull land here. IsNull shows the is tip instead, because is is tested
            ' before null.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>null</b> keyword is a literal that represents a null reference, one that does not refer to any object."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*object*" Then
            ' GetObject and objectName land here. A params object[] args selection also stops
            ' here, because object is tested before params.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>object</b> type is an alias for <font color=red><b>System.Object</b></font> in the .NET Framework."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Obsolete*" Then
            ' As with Conditional, the capital letter in the pattern is ignored. [Obsolete("Use
            ' X", true)] lands here, even though it also contains true, which is tested later.
            Me.SyntaxBoxControl1.InfoTipText = "<b>[Obsolete(</b> <br><b><i>  message</i></b><br><b>)]</b><br><b>[Obsolete(</b><br> <b><i>  message,</i></b><br><b><i>  iserror</i></b><br><b>)]</b><br><hr>Marks a program entity that should not be used."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*operator*" Then
            ' A full declaration such as public static Point operator + reaches this branch before
            ' the public, static and int branches further down.
            Me.SyntaxBoxControl1.InfoTipText = "<b>public static</b> <i>result-type</i> <b>operator</b> <i>unary-operator ( op-type operand )</i><br><hr>The <b>operator</b> keyword is used to declare an operator in a class or struct declaration. "
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*out*" Then
            ' Matches the letters out anywhere, so layout, Output and timeout reach this branch.
            ' readonly and return, tested later, don't contain out.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>out</b> method parameter keyword on a method parameter causes a method to refer to the same variable that was passed into the method."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*override*" Then
            ' public override string ToString() lands here, before the public and string branches
            ' that come later in the chain.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>override</b> modifier to modify a method, a property, an indexer, or an event.<br>An override method provides a new implementation of a member inherited from a base class."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*params*" Then
            ' Reached only when the selection has params but none of the earlier keywords. A
            ' params object[] args selection stops at object instead.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>params</b> keyword lets you specify a method parameter that takes an argument where the number of arguments is variable."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*private*" Then
            ' private void Run() lands here, before the void branch near the end. A private static
            ' field stops here too, before static.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>private</b> keyword is a member access modifier. Private access is the least permissive access level."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*protected*" Then
            ' ProtectedData lands here. protected internal shows the internal tip instead, because
            ' internal is tested earlier.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>protected</b> keyword is a member access modifier. <br>A protected member is accessible from within the class in which it is declared, <br>and from within any class derived from the class that declared this member."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*public*" Then
            ' public static void shows this tip: none of the keywords tested earlier occur in it,
            ' and static and void are tested later.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>public</b> keyword is an access modifier for types and type members. Public access is the most permissive access level."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*readonly*" Then
            ' readonly string name lands here, before string. ReadOnlyCollection also lands here,
            ' although it contains do, which sits near the end of the chain.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>readonly</b> keyword is a modifier that you can use on fields. <br>When a field declaration includes a readonly modifier, <br>assignments to the fields introduced by the declaration can only occur<br>as part of the declaration or in a constructor in the same class."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ref*" Then
            ' Reference and refresh reach this branch. Prefixed does not, because it stops at the
            ' earlier fixed branch.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>ref</b> method parameter keyword on a method parameter causes a method to refer to <br>the same variable that was passed into the method."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*return*" Then
            ' Return and ReturnValue land here. return new Foo() stops earlier at the new branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b>return <i>[expression];</i></b> <br><hr>The <b>return</b> statement terminates execution of the method in which it appears and returns control to the calling method. <br>It can also return the value of the optional <i>expression</i>."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sbyte*" Then
            Me.SyntaxBoxControl1.InfoTipText = "The <b>sbyte</b> keyword denotes an integral type that stores values according to the <br>size:<b> Signed 8-bit integer</b> and range:<b> -128 to 127</b>. <b>System.SByte</b>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sealed*" Then
            ' SealedAttribute or a bare sealed lands here. sealed class Foo shows the class tip
            ' instead, because class is tested much earlier.
            Me.SyntaxBoxControl1.InfoTipText = "A <b>sealed</b> class cannot be inherited. It is an error to use a sealed class as a base class."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sizeof*" Then
            ' sizeof(int) lands here, before the int branch further down.
            Me.SyntaxBoxControl1.InfoTipText = "<b>sizeof<i>(type)</i></b><br><hr>The <b>sizeof</b> operator is used to obtain the size in bytes for a value type."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*stackalloc*" Then
            ' stackalloc ends in the letters lloc, not lock, so the earlier lock branch does not
            ' capture it. stackalloc int[10] lands here, before int.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>type * ptr =</i> stackalloc <i>type [ expr ];</i></b><br><hr>Allocates a block of memory on the stack."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*static*" Then
            ' static int count lands here, before int. Selections beginning with public static or
            ' private static stop at those earlier branches.
            Me.SyntaxBoxControl1.InfoTipText = "Use the <b>static</b> modifier to declare a static member, which belongs to the type itself rather than to a specific object."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*string*" Then
            ' string contains in, so this branch must stay above the in branch. ToString and
            ' StringBuilder land here too.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>string</b> type represents a string of Unicode characters. string is an alias for <b>System.String</b> in the .NET Framework."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*struct *" Then
            ' The pattern ends in a space, so the selection must contain struct followed by a
            ' space. struct Point lands here, while a bare struct selection matches no pattern in
            ' the chain and changes nothing.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>[attributes] [modifiers]</i> struct <i>identifier [:interfaces] body [;]</i></b><br><hr>A <b>struct</b> type is a value type that can contain constructors, constants, fields, methods, properties, indexers, operators, events, and nested types."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*switch *" Then
            ' This pattern also ends in a space, so switch (x) lands here but switch(x), with no
            ' space, matches no branch.
            Me.SyntaxBoxControl1.InfoTipText = "<b>switch <i>(expression)</i></b>  <br><hr>The <b>switch</b> statement is a control statement that handles multiple selections by passing control to one of the <b>case</b> statements within its body."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*this*" Then
            Me.SyntaxBoxControl1.InfoTipText = "The <b>this</b> keyword refers to the current instance of the class. <br>Static member functions do not have a <b>this</b> pointer."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*throw*" Then
            ' rethrow and throw; land here. throw new Exception() stops at the new branch, which
            ' is tested earlier.
            Me.SyntaxBoxControl1.InfoTipText = "<b>throw <i>[expression];</i></b><br><hr>The <b>throw</b> statement is used to signal the occurrence of an anomalous situation (exception) during the program execution."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*true*" Then
            ' trueValue and a bare true land here. IsTrue stops at is, and true || false stops at
            ' false.
            Me.SyntaxBoxControl1.InfoTipText = "In C#, the <b>true</b> keyword can be used as an overloaded operator or as a literal"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*try*" Then
            ' Only selections that contain try but neither catch nor finally reach here, since
            ' both are tested earlier. TryParse, retry and entry land here.
            Me.SyntaxBoxControl1.InfoTipText = "<b>try <i>try-block</i></b><br><hr>The try-catch statement consists of a <b>try</b> block followed by one or more <b>catch</b> clauses, which specify handlers for different exceptions."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*typeof*" Then
            ' typeof(int) lands here, before int. GetType selections don't match, because they
            ' lack the letters typeof.
            Me.SyntaxBoxControl1.InfoTipText = "<b>typeof<i>(type)</i></b><br><hr>The type for which the <font color=red><b>System.Type</b></font> object is obtained."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*uint*" Then
            ' Must stay above int, which uint contains. UInt32 also matches here because case is
            ' ignored.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>uint</b> keyword denotes an integral type that stores values according to the <br>size:<b> Unsigned 32-bit integer</b> and range:<b> 0 to 4,294,967,295. <br><font color=red>System.UInt32</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*int*" Then
            ' Catches the letters int inside other words, so Point, Print and Integer show this
            ' tip. uint, interface, internal and earlier keywords such as sizeof(int) or
            ' stackalloc int stop before here.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>int</b> keyword denotes an integral type that stores values according to the <br>size:<b> Signed 32-bit integer</b> and <br>range:<b> -2,147,483,648 to 2,147,483,647</b><br><font color=red><b>System.Int32</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*unchecked*" Then
            Me.SyntaxBoxControl1.InfoTipText = "<b>unchecked <i>block</i></b><br><b>unchecked <i>(expression)</i></b> <br><hr>The <b>unchecked</b> keyword is used to control the overflow-checking context for integral-type arithmetic operations and conversions."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*unsafe*" Then
            ' unsafe { } lands here. An unsafe fixed selection stops at the earlier fixed branch.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>unsafe</b> keyword denotes an unsafe context, which is required for any operation involving pointers."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ushort*" Then
            ' Must stay above short, which ushort contains. UShort matches here as well, since
            ' comparison ignores case.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>ushort</b> keyword denotes an integral data type that stores values according to the <br>size:<b> Unsigned 16-bit integer</b> and range:<b> 0 to 65,535.</b> <br><b><font color=red>System.UInt16</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*short*" Then
            ' Shortcut and ShortName land here. A ushort selection never gets this far, because
            ' the ushort branch is tested first.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>short</b> keyword denotes an integral data type that stores values according to the <br>size:<b> Signed 16-bit integer</b> and range:<b> -32,768 to 32,767.</b> <br><b><font color=red>System.Int16</b></font>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*using*" Then
            ' using contains in, so this branch must stay above the in branch. using System; and
            ' usings land here.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>using</b> keyword has two major uses:<br><b>using Directive</b> Creates an alias for a namespace or imports types defined in other namespaces.<br><b>using Statement</b> Defines a scope at the end of which an object will be disposed."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*in*" Then
            ' Tested near the end, so it catches the letters in in any selection no earlier
            ' pattern matched, such as main, Line or Begin. Its text gives the foreach form with
            ' in highlighted.
            Me.SyntaxBoxControl1.InfoTipText = "<b>foreach <i>(type identifier </i>in</b><i> expression) statement</i></b>"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*virtual*" Then
            ' VirtualMode or a bare virtual lands here. public virtual void stops at the public
            ' branch first.
            Me.SyntaxBoxControl1.InfoTipText = "The <b>virtual</b> keyword is used to modify a method or property declaration, <br>in which case the method or the property is called a virtual member."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*do*" Then
            ' do { } while (x) lands here, before while. Document and undo land here too, while
            ' double never reaches here because its own branch is tested much earlier.
            Me.SyntaxBoxControl1.InfoTipText = "<b>do <i>statement</i> while <i>(expression);</i></b>  <br><hr>The <b>do</b> statement executes a statement or a block of statements repeatedly until a specified expression evaluates to false."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*as*" Then
            ' Kept near the bottom because base, case, class and namespace all contain as and must
            ' be tested before it. Cast and mask land here, while obj as string stops at string.
            Me.SyntaxBoxControl1.InfoTipText = "<b><i>expression</i>as<i>type</i></b> <br><hr>The <b>as</b> operator is used to perform conversions between compatible types"
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*volatile*" Then
            ' VolatileRead or a bare volatile lands here. volatile int flag stops at the int
            ' branch, which is tested earlier.
            Me.SyntaxBoxControl1.InfoTipText = "<b>volatile <i>declaration</i></b><br><hr>The <b>volatile</b> keyword indicates that a field can be modified in the program by something <br>such as the operating system, the hardware, or a concurrently executing thread."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*void*" Then
            ' A bare void or Avoid lands here. public void and private void stop at the public or
            ' private branch first.
            Me.SyntaxBoxControl1.InfoTipText = "<b>void <i>MyMethod();</i></b><br><hr>When used as the return type for a method, <b>void</b> specifies that the method does not return a value.<br><b>void</b> is not allowed in a method's parameter list."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*while*" Then
            ' Last test in the chain. do { } while stops at do, so only selections such as while
            ' (x) or Awhile reach here. A selection matching none of the patterns falls past End
            ' If with no property changed.
            Me.SyntaxBoxControl1.InfoTipText = "<b>while <i>(expression) statement</i></b><br><hr>The <b>while</b> statement executes a statement or a block of statements until a specified expression evaluates to <b>false</b>."
            Me.SyntaxBoxControl1.InfoTipVisible = True
            Me.SyntaxBoxControl1.InfoTipCount = 1

            Me.SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(13)
            Me.SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        End If
    End Function


#End Region
End Class
