Option Compare Text
Option Strict Off
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Imports Syncfusion.Shared
Imports Compona.SyntaxDocument
Imports Compona.CommonControls
Imports Compona.SourceCode
Imports Compona.FindAndReplace
Imports Compona.RapidSpellDict
Imports JSParser
Imports System.Data.SqlClient
Imports Keyoti.RapidSpell
Imports Microsoft.JScript
Imports Compona.XmlView.Base
Imports System.Data.OleDb
Imports Compona.Drivers.ADO
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports System.Text.RegularExpressions

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one help tip for the text selected in SyntaxBoxControl1 by testing the selection
    ''' against a long chain of Like patterns from top to bottom and stopping at the first that
    ''' matches. A matching branch fills the control's InfoTip properties: markup text, visibility,
    ''' a count of 1, image 9 of ImageListAuto and a position taken from the
    ''' caret. Keyword tips come first, then vb constants whose values exist only as literal text.
    ''' When nothing matches, including an empty selection, the tip keeps its previous state. No
    ''' return value is assigned, so the function returns Nothing.
    ''' </summary>
    Public Function VBNetTip()
        ' Option Compare Text makes Like ignore letter case, and the asterisks on both sides
        ' accept the keyword anywhere in the selection, so 'alias', 'ALIAS' and a whole Declare
        ' line that contains Alias all enter this first branch. Every later ElseIf reads
        ' Selection.Text again and is tested only if all patterns above it failed, so the order of
        ' the branches decides which tip is shown when a selection holds several of these words.
        ' An empty selection contains none of the literal words, so it falls through every test to
        ' the empty Else.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*Alias*" Then
            ' Each '<br>' is followed by ControlChars.NewLine, a carriage return and line feed
            ' pair, so every break is written both as a tag and as real line-end characters; the '
            ' & _' continuation joins the pieces into one string before it is assigned, and the
            ' <b> tags mark the keyword in bold.
            SyntaxBoxControl1.InfoTipText = "The <b>Alias</b> keyword is used in a Declaration Statement<br>" & ControlChars.NewLine & _
            "The Alias keyword indicates that an external procedure has another name in its DLL."
            ' Visibility is switched on in every matching branch and is never switched off
            ' anywhere in this function, so a tip shown by one call stays visible through later
            ' calls that match nothing.
            SyntaxBoxControl1.InfoTipVisible = True
            ' Every branch writes the same count of 1 together with a single text string; no
            ' branch ever writes any other count.
            SyntaxBoxControl1.InfoTipCount = 1
            ' All branches share image index 9 of ImageListAuto; the ImageList indexer throws
            ' ArgumentOutOfRangeException when the list holds fewer than ten images, so that list
            ' must keep at least ten entries for any tip to be shown.
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            ' The position is a new TextPoint built from the caret's X and Y as they stand at the
            ' moment of the call, so the tip is anchored at the caret's current place in the text.
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Ansi*" Then
            ' Three parts joined by two breaks; only the keyword carries bold markup. A selection
            ' reaches this branch when it contains 'Ansi' in any letter case and does not contain
            ' 'Alias', the only pattern tested before it.
            SyntaxBoxControl1.InfoTipText = "The <b>Ansi</b> keyword is used in a Declaration Statement<br>" & ControlChars.NewLine & _
            "Optional. Converts all strings to ANSI values. If no modifier is specified, Ansi is the default.<br>" & ControlChars.NewLine & _
            "The Ansi keyword indicates that strings are converted to American National Standards Institute (ANSI) values regardless of the name of the method being declared"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Assembly*" Then
            ' The doubled quotes inside the literal put real double-quote characters into the tip,
            ' so the attribute example appears with its quoted title as written; the string ends
            ' in a '<br>' and NewLine with no text after them.
            SyntaxBoxControl1.InfoTipText = "<b>Assembly</b> <Assembly: AssemblyTitleAttribute(""Production assembly 4"")<br>" & ControlChars.NewLine & _
            "The Assembly keyword indicates that an attribute block at the beginning of a source file applies to the entire assembly and not only to the current module.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Auto*" Then
            ' Matching is by substring, not whole word: selecting 'AutoSize' fails Alias, Ansi and
            ' Assembly, then contains 'Auto', so it shows this keyword tip just as a selection of
            ' the bare keyword does.
            SyntaxBoxControl1.InfoTipText = "The <b>Auto</b> keyword is used in a Declaration Statement<br>" & ControlChars.NewLine & _
            "The Auto keyword indicates that strings are converted according to common language runtime rules based on the name of the method being declared.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ByRef*" Then
            ' Reached when the selection holds 'ByRef' and none of the four patterns above it; the
            ' text, like its neighbours, closes with a break after the last sentence.
            SyntaxBoxControl1.InfoTipText = "The <b>ByRef</b> keyword is used in a Declaration/Function/Sub Statement<br>" & ControlChars.NewLine & _
            "The ByRef keyword indicates that an argument is passed in such a way that the called procedure can change the value of a variable underlying the argument in the calling code.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ByVal*" Then
            ' For a selected parameter such as 'ByVal x As Integer', the tests for Alias, Ansi,
            ' Assembly, Auto and ByRef all fail and '*ByVal*' succeeds, so this text is shown at
            ' the caret.
            SyntaxBoxControl1.InfoTipText = "The <b>ByVal</b> keyword is used in a Declaration/Function/Property/Sub Statement<br>" & ControlChars.NewLine & _
            "The ByVal keyword indicates that an argument is passed in such a way that the called procedure or property cannot change the value of a variable underlying the argument in the calling code.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Case*" Then
            ' Unlike most tips this one is a single literal with an inline '<br>' and no
            ' ControlChars.NewLine. Selecting 'Select Case x' reaches it once the six patterns
            ' above have failed.
            SyntaxBoxControl1.InfoTipText = "The <b>Case</b> keyword is used in Select...Case Statements<br> The <b>Case</b> keyword introduces a value or set of values against which the value of an expression is to be tested"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Default*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton*") Then
            ' Only the bold keyword line and one sentence; the trailing '<br>' with NewLine adds a
            ' final break. The branch needs 'Default' somewhere in the selection and none of the
            ' seven earlier keywords.
            SyntaxBoxControl1.InfoTipText = "The <b>Default</b> keyword is used in a Property Statement<br>" & ControlChars.NewLine & _
            "The Default keyword identifies a property as the default property of its class.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DirectCast*" Then
            ' Three sentences joined by two breaks and, unlike its neighbours, no trailing break.
            ' 'DirectCast' contains 'Cast' but not 'Case', so the '*Case*' test above does not
            ' take it and the selection 'DirectCast' arrives here.
            SyntaxBoxControl1.InfoTipText = "The <b>DirectCast</b> keyword introduces a type conversion operation.<br>" & ControlChars.NewLine & _
            "You use it the same way you use the CType keyword.<br>" & ControlChars.NewLine & _
            "DirectCast throws an InvalidCastException error if the argument types do not match."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Each*" Then
            ' Bold tags wrap both the keyword and the statement name 'For Each...Next'; the text
            ' is shown only when 'Each' appears and no earlier pattern, such as 'Case' or 'ByVal',
            ' is also in the selection.
            SyntaxBoxControl1.InfoTipText = "The <b>Each</b> keyword is used in <b>For Each...Next</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Each</b> specifies the loop variable to be used in a For Each loop.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Else*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*ElseIf*") Then
            ' The heading names If..Then..Else and Select..Case in one bold run, then a single
            ' sentence and a closing break; the tip is placed at the caret like the branches
            ' before it.
            SyntaxBoxControl1.InfoTipText = "The <b>Else</b> keyword is used in <b>If..Then..Else / Select..Case</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Else</b> keyword introduces a group of statements to be run if no previous condition tested true.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ElseIf*" Then
            ' Built from a bold statement heading, a break, and one sentence followed by a closing
            ' break, the same three-part shape as the Each tip.
            SyntaxBoxControl1.InfoTipText = "The <b>ElseIf</b> keyword is used in <b>If...Then...Else</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>ElseIf</b> keyword introduces a condition to be tested if the previous conditional test has failed.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*End*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*Friend*") Then
            ' A single-sentence tip with the bold keyword placed in front of the text rather than
            ' inside a 'The ... keyword' phrase; the string still ends with '<br>' and NewLine.
            SyntaxBoxControl1.InfoTipText = "<b>End</b> When used with an additional keyword, <b>End</b> indicates the end of the definition of a procedure or block.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Error*" Then
            ' Two bold runs, the keyword and the 'Error / On Error' statement names, come before
            ' one explanatory sentence and a closing break.
            SyntaxBoxControl1.InfoTipText = "The <b>Error</b> keyword is used in <b>Error / On Error</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Error</b> keyword either simulates or responds to a run-time error.<br>" & ControlChars.NewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Explicit*" Then
            ' A one-line tip with no break at all, so only the heading sentence appears; the bold
            ' run names the whole Option Explicit statement.
            SyntaxBoxControl1.InfoTipText = "The <b>Explicit</b> keyword is used in a <b>Option Explicit</b> Statement"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*False*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbFalse*") Then
            ' One plain sentence with no heading and no break; nothing else is added to the tip
            ' text.
            SyntaxBoxControl1.InfoTipText = "The <b>False</b> keyword represents a Boolean value that fails a conditional test."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Friend*" Then
            ' Two sentences, the second describing access from the same assembly, joined by a
            ' '<br>' and NewLine with no trailing break.
            SyntaxBoxControl1.InfoTipText = "The <b>Friend</b> keyword confers friend access on one or more declared programming elements.<br>" & ControlChars.NewLine & _
            "Friend elements are accessible from within the program that contains their declaration and from anywhere else in the same assembly."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Handles*" Then
            ' Italic tags wrap the placeholders for the procedure declaration and the event to
            ' show the syntax form, with the keyword itself in bold between them; a second line
            ' gives the meaning.
            SyntaxBoxControl1.InfoTipText = "<i>proceduredeclaration</i> <b>Handles</b> <i>event</i><br>" & ControlChars.NewLine & _
            "The <b>Handles</b> keyword is used to declare that a procedure handles a specified event."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Implements*" Then
            ' Three sentences across two breaks, the last contrasting the keyword with the
            ' statement of the same name; every mention of the keyword is wrapped in bold.
            SyntaxBoxControl1.InfoTipText = "The <b>Implements</b> keyword is used in <b>Event/Function/Property/Sub</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Implements</b> indicates that a class or structure member is providing the implementation for a member defined in an interface.<br>" & ControlChars.NewLine & _
            "The <b>Implements</b> keyword is not the same as the <b>Implements</b> statement."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf Regex.IsMatch(SyntaxBoxControl1.Selection.Text.ToString, "\bIn\b", RegexOptions.IgnoreCase) Then
            ' This test needs 'In' as a whole word, in any letter case, once every pattern above
            ' has failed; longer words that merely hold the two letters pass on to later branches.
            SyntaxBoxControl1.InfoTipText = "The <b>In</b> keyword is used in <b>For Each...Next</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>In</b> keyword specifies the group the loop variable is to traverse in a For Each loop."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Is*" Then
            ' The heading names both the Is operator and Select..Case in bold; one more sentence
            ' follows. Unlike the In test, this two-letter pattern accepts 'is' anywhere in the
            ' selection.
            SyntaxBoxControl1.InfoTipText = "The <b>Is</b> keyword is used in <b>Is Operator/Select..Case</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Is</b> keyword introduces an Is clause that makes a comparison."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Lib*" Then
            ' Bold marks both the keyword and the Declare statement; the tip has two lines and no
            ' trailing break.
            SyntaxBoxControl1.InfoTipText = "The <b>Lib</b> keyword is used in <b>Declare</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Lib</b> keyword identifies the library containing an external procedure."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Loop*" Then
            ' Two sentences, the first naming the Do...Loop statement in bold, the second saying
            ' what the keyword ends.
            SyntaxBoxControl1.InfoTipText = "The <b>Loop</b> keyword is used in <b>Do...Loop</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Loop</b> keyword terminates a loop introduced with a Do statement."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Me*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*Resume*") Then
            ' Three sentences separated by two breaks; every occurrence of the keyword in the text
            ' carries bold tags. The two-letter pattern is met by 'me' anywhere in the selection
            ' except inside 'Resume'.
            SyntaxBoxControl1.InfoTipText = "The <b>Me</b> keyword is used in <b>Class/Structure</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Me</b> keyword provides a way to refer to the specific instance of a class or structure in which the code is currently executing.<br>" & ControlChars.NewLine & _
            "<b>Me</b> behaves like either an object variable or a structure variable referring to the current instance."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Module*" Then
            ' The keyword is bold in both sentences; there is no separate heading line, so the tip
            ' opens directly with the explanation.
            SyntaxBoxControl1.InfoTipText = "The <b>Module</b> keyword indicates that an attribute block at the beginning of a source file applies only to the current module and not to the entire assembly.<br>" & ControlChars.NewLine & _
            "The <b>Module</b> keyword is not the same as the <b>Module</b> statement."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MustInherit*" Then
            ' Two lines: a heading naming the Class statement in bold and one sentence on
            ' instantiation and base-class use.
            SyntaxBoxControl1.InfoTipText = "The <b>MustInherit</b> keyword is used in a <b>Class</b> Statement<br>" & ControlChars.NewLine & _
            "The <b>MustInherit</b> keyword specifies that a class cannot be instantiated and can be used only as a base class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MustOverride*" Then
            ' Heading plus one sentence; the bold list Function/Property/Sub is written as a
            ' single slash-separated run, the form reused by several tips below.
            SyntaxBoxControl1.InfoTipText = "The <b>MustOverride</b> keyword is used in <b>Function/Property/Sub</b> Statement<br>" & ControlChars.NewLine & _
            "The <b>MustOverride</b> keyword specifies that a property or procedure in a base class must be overridden in a derived class before it can be used."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MyBase*" Then
            ' Three sentences across two breaks; the last one places both MyBase and MustOverride
            ' in bold.
            SyntaxBoxControl1.InfoTipText = "The <b>MyBase</b> keyword behaves like an object variable referring to the base class of the current instance of a class.<br>" & ControlChars.NewLine & _
            "The <b>MyBase</b> is commonly used to access base class members that are overridden or shadowed in a derived class.<br>" & ControlChars.NewLine & _
            "It is invalid to use <b>MyBase</b> to call <b>MustOverride</b> base methods."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MyClass*" Then
            ' Upper-case '<B>' and '</B>' tags appear around NotOverridable next to lower-case
            ' tags elsewhere in the same string; the text is handed to the control exactly as
            ' written.
            SyntaxBoxControl1.InfoTipText = "<b>MyClass</b> behaves like an object variable referring to the current instance of a class as originally implemented.<br>" & ControlChars.NewLine & _
            "The <b>MyClass</b> is similar to Me, but all method calls on it are treated as if the method were <B>NotOverridable</B>.<br>" & ControlChars.NewLine & _
            "Therefore, the method being called is not affected by overriding in a derived class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*New*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbNewLine*") Then
            ' Three sentences; the last has no trailing period or break, so the tip ends directly
            ' after its final words.
            SyntaxBoxControl1.InfoTipText = "The <b>New</b> keyword introduces a New clause, which creates a new object instance.<br>" & ControlChars.NewLine & _
            "The <b>New</b> clause must specify a defined class from which the instance can be created.<br>" & ControlChars.NewLine & _
            "You can use <b>New</b> in a declaration statement or an assignment statement"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Next*" Then
            ' The heading lists four statements in one bold run; the second sentence covers both
            ' ending a counted loop and continuing after an error.
            SyntaxBoxControl1.InfoTipText = "The <b>Next</b> keyword is used in <b>For..Next/For Each..Next/On Error/Resume</b> Statements<br>" & ControlChars.NewLine & _
            "The <b>Next</b> keyword either terminates a loop that is iterated with different values of a loop variable, or specifies that execution should continue with the statement following the statement that generated an error."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Nothing*" Then
            ' Two sentences with the keyword bold in each; the second holds two sentences of its
            ' own without a '<br>' between them.
            SyntaxBoxControl1.InfoTipText = "The <b>Nothing</b> keyword represents the default value of any data type.<br>" & ControlChars.NewLine & _
            "Assigning <b>Nothing</b> to a variable sets it to the default value for its declared type. If that type contains variable members, they are all set to their default values."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*NotInheritable*" Then
            ' Two lines in the usual heading-then-sentence shape; the heading ends with a period
            ' before its '<br>', unlike several earlier headings.
            SyntaxBoxControl1.InfoTipText = "The <b>NotInheritable</b> keyword is used in a <b>Class</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>NotInheritable</b> keyword represents the default value of any data type."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*NotOverridable*" Then
            ' Heading plus one sentence, the same two-part layout as the Overridable and Overrides
            ' tips further down.
            SyntaxBoxControl1.InfoTipText = "The <b>NotOverridable</b> keyword is used in <b>Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>NotOverridable</b> keyword specifies that a property or procedure cannot be overridden in a derived class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Off*" Then
            ' Names Option Explicit and Option Strict in bold and states the effect in one
            ' sentence.
            SyntaxBoxControl1.InfoTipText = "The <b>Off</b> keyword is used in <b>Option Explicit/Option Strict</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Off</b> keyword turns a compiler option off."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf Regex.IsMatch(SyntaxBoxControl1.Selection.Text.ToString, "\bOn\b", RegexOptions.IgnoreCase) Then
            ' This test accepts 'On' only as a whole word and in any case, so longer words that
            ' hold those letters in sequence pass on to the branches below.
            SyntaxBoxControl1.InfoTipText = "The <b>On</b> keyword is used in <b>On Error/Option Explicit/Option Strict</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>On</b> keyword either introduces a response to a run-time error or turns a compiler option on."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Option*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*Optional*") Then
            ' A one-sentence tip naming all three Option statements in a single bold run, with no
            ' break.
            SyntaxBoxControl1.InfoTipText = "The <b>Option</b> keyword is used in <b>Option Compare/Option Explicit/Option Strict</b> Statements."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Optional*" Then
            ' Heading and one sentence joined by a single break; the bold list names four
            ' statements.
            SyntaxBoxControl1.InfoTipText = "The <b>Optional</b> keyword is used in <b>Declare/Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Optional</b> keyword indicates that a procedure argument can be omitted when the procedure is called."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Overloads*" Then
            ' Three sentences across two breaks; the last notes that the keyword can also shadow
            ' base-class members.
            SyntaxBoxControl1.InfoTipText = "The <b>Overloads</b> keyword is used in <b>Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Overloads</b> keyword declares a property or method with the same name as an existing member, but with an argument list different from the original member.<br>" & ControlChars.NewLine & _
            "<b>Overloads</b> can also be used to shadow an existing member, or set of overloaded members, in a base class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Overridable*" Then
            ' Two-part layout: statement heading, then one sentence on permitting overrides in a
            ' derived class.
            SyntaxBoxControl1.InfoTipText = "The <b>Overridable</b> keyword is used in <b>Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Overridable</b> keyword specifies that a property or method can be overridden in a derived class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Overrides*" Then
            ' Same layout as the Overridable tip: heading with a trailing period, a break, then
            ' one sentence.
            SyntaxBoxControl1.InfoTipText = "The <b>Overrides</b> keyword is used in <b>Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Overrides</b> keyword specifies that a property or method overrides a member inherited from a base class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ParamArray*" Then
            ' Four sentences separated by three breaks, the longest keyword tip in the chain;
            ' ByVal is bold in the last one.
            SyntaxBoxControl1.InfoTipText = "The <b>ParamArray</b> keyword is used in <b>Declare/Function/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>ParamArray</b> keyword indicates that a procedure argument is an optional array of elements of the specified type.<br>" & ControlChars.NewLine & _
            "<b>ParamArray</b> can be used only on the last argument of an argument list.<br>" & ControlChars.NewLine & _
            "A <b>ParamArray</b> argument is always passed using <b>ByVal</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Preserve*" Then
            ' The heading names the ReDim statement in bold; one sentence explains keeping array
            ' contents on resize.
            SyntaxBoxControl1.InfoTipText = "The <b>Preserve</b> keyword is used in a <b>ReDim</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>Preserve</b> keyword prevents the contents of an array from being cleared when the array is redimensioned."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Private*" Then
            ' The bold heading lists twelve statement names separated by slashes; the same list
            ' recurs in the Protected and Shadows tips, so an edit to it has to be repeated there.
            SyntaxBoxControl1.InfoTipText = "The <b>Private</b> keyword is used in <b>Class/Const/Declare/Delegate/Dim/Enum/Event/Fuction/Interface/Property/Structure/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Private</b> keyword confers private access on one or more declared programming elements."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Protected*" Then
            ' The same twelve-name heading as Private, followed by two sentences, the second
            ' limiting access to the class and derived classes.
            SyntaxBoxControl1.InfoTipText = "The <b>Protected</b> keyword is used in <b>Class/Const/Declare/Delegate/Dim/Enum/Event/Fuction/Interface/Property/Structure/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Protected</b> keyword confers protected access on one or more declared programming elements.<br>" & ControlChars.NewLine & _
            "<b>Protected</b> elements are accessible only from within their own class or from a derived class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Public*" Then
            ' Its heading list has thirteen names, adding Module to the twelve used by the Private
            ' and Protected tips; the second line also states that public elements have no access
            ' restrictions.
            SyntaxBoxControl1.InfoTipText = "The <b>Public</b> keyword is used in <b>Class/Const/Declare/Delegate/Dim/Enum/Event/Fuction/Interface/Module/Property/Structure/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Public</b> keyword confers public access on one or more declared programming elements. There are no restrictions on the accessibility of public elements."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadOnly*" Then
            ' The heading names Dim and Property in bold; one sentence follows on read-only
            ' access.
            SyntaxBoxControl1.InfoTipText = "The <b>ReadOnly</b> keyword is used in <b>Dim/Property</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>ReadOnly</b> keyword indicates that a variable or property can be read but not written."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Resume*" Then
            ' Two lines; the heading names On Error and Resume together in one bold run.
            SyntaxBoxControl1.InfoTipText = "The <b>Resume</b> keyword is used in <b>On Error/Resume</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Resume</b> keyword indicates where execution should continue after an error has been handled."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Shadows*" Then
            ' From this branch through WriteOnly the InfoTipPosition is assigned from the caret,
            ' as in the branches above.
            SyntaxBoxControl1.InfoTipText = "The <b>Shadows</b> keyword is used in <b>Class/Const/Declare/Delegate/Dim/Enum/Event/Fuction/Interface/Property/Structure/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Shadows</b> keyword indicates that a declared programming element shadows, or hides, an identically named element, or set of overloaded elements, in a base class."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Shared*" Then
            ' Three sentences across two breaks; like the Shadows branch above, it sets text,
            ' visibility, count, image and position.
            SyntaxBoxControl1.InfoTipText = "The <b>Shared</b> keyword is used in <b>Dim/Event/Fuction/Property/Sub</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Shared</b> keyword indicates that one or more declared programming elements are shared.<br>" & ControlChars.NewLine & _
            "Shared elements are not associated with a specific instance of a class or structure."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Static*" Then
            ' Three sentences on variables that outlive their procedure; the tip is placed at the
            ' caret.
            SyntaxBoxControl1.InfoTipText = "The <b>Static</b> keyword is used in a <b>Dim</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>Static</b> keyword indicates that one or more declared variables are static.<br>" & ControlChars.NewLine & _
            "Static variables remain in existence and retain their latest values after termination of the procedure in which they are declared."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Step*" Then
            ' Heading plus one sentence on the loop increment; the tip is placed at the caret.
            SyntaxBoxControl1.InfoTipText = "The <b>Step</b> keyword is used in <b>For...Next</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Step</b> keyword specifies an increment value for a loop counter."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Then*" Then
            ' The heading reads Statements/Directives, covering both If blocks and conditional
            ' compilation; one sentence follows.
            SyntaxBoxControl1.InfoTipText = "The <b>Then</b> keyword is used in <b>If...Then...Else</b> Statements/Directives.<br>" & ControlChars.NewLine & _
            "The <b>Then</b> keyword introduces a statement block to be compiled or executed if a tested condition is true."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*To*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton*") Then
            ' A two-letter pattern again, accepting 'to' anywhere in the selection outside a
            ' default-button constant; one sentence covers both loop bounds and Case ranges.
            SyntaxBoxControl1.InfoTipText = "The <b>To</b> keyword is used in <b>For..Next/Select..Case</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>To</b> keyword separates the beginning and ending values of a loop counter or of a value match range."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*True*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbTrue*") Then
            ' One sentence, mirroring the False tip in shape: no heading and no break.
            SyntaxBoxControl1.InfoTipText = "The <b>True</b> keyword represents a Boolean value that passes a conditional test."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*TypeOf*" Then
            ' The heading names If...Then...Else in bold; the sentence describes the clause that
            ' tests an object's type.
            SyntaxBoxControl1.InfoTipText = "The <b>TypeOf</b> keyword is used in <b>If...Then...Else</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>TypeOf</b> keyword introduces a comparison clause that tests whether an object is derived from or implements a particular type, such as an interface."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Unicode*" Then
            ' Worded in parallel with the Ansi tip for the same Declare modifier position; heading
            ' and one sentence.
            SyntaxBoxControl1.InfoTipText = "The <b>Unicode</b> keyword is used in a <b>Declare</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>Unicode</b> keyword indicates that strings are converted to Unicode values regardless of the name of the method being declared."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Until*" Then
            ' Heading plus one sentence; the While tip below uses the same Do...Loop heading.
            SyntaxBoxControl1.InfoTipText = "The <b>Until</b> keyword is used in <b>Do...Loop</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>Until</b> keyword specifies a condition that terminates the execution of a Do loop."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*When*" Then
            ' Names Try...Catch...Finally in bold; one sentence describes the extra condition on a
            ' Catch.
            SyntaxBoxControl1.InfoTipText = "The <b>When</b> keyword is used in <b>Try...Catch...Finally</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>When</b> keyword adds a conditional test to a Catch statement."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*While*" Then
            ' Three sentences; the last distinguishes the Do-loop keyword from the While...End
            ' While block, whose name sits inside a bold run.
            SyntaxBoxControl1.InfoTipText = "The <b>While</b> keyword is used in <b>Do...Loop</b> Statements.<br>" & ControlChars.NewLine & _
            "The <b>While</b> keyword specifies a condition that allows the execution of a Do loop to continue.<br>" & ControlChars.NewLine & _
            "The <b>While</b> keyword is not the same as the opening statement of the <b>While...End While block</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WithEvents*" Then
            ' The heading names the Dim statement; one sentence on variables that refer to
            ' event-raising instances.
            SyntaxBoxControl1.InfoTipText = "The <b>WithEvents</b> keyword is used in a <b>Dim</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>WithEvents</b> keyword indicates that a declared object variable refers to a class instance that can raise events."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "WriteOnly" Then
            ' This pattern has no asterisks, so it matches only when the whole selection is
            ' 'WriteOnly' in any letter case; a longer selection such as 'WriteOnly Property P'
            ' does not satisfy it.
            SyntaxBoxControl1.InfoTipText = "The <b>WriteOnly</b> keyword is used in a <b>Property</b> Statement.<br>" & ControlChars.NewLine & _
            "The <b>WriteOnly</b> keyword indicates that a property can be written but not read."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbBinaryCompare*" Then
            ' Constant tips begin here: a bold name, the value written as 'Value = n' inside the
            ' literal, a break, then the meaning. The caret position is assigned as in the keyword
            ' branches.
            SyntaxBoxControl1.InfoTipText = "<b>vbBinaryCompare</b>  Value = 0 <br>" & ControlChars.NewLine & _
            "Performs a binary comparison."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTextCompare*" Then
            ' The value shown is only text in the string; nothing reads the constant at run time,
            ' so the tip changes only when this literal is edited.
            SyntaxBoxControl1.InfoTipText = "<b>vbTextCompare</b>  Value = 1 <br>" & ControlChars.NewLine & _
           "Performs a textual comparison."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSunday*" Then
            ' The day constants run from vbSunday through vbSaturday, each tip giving its value
            ' text and the day's name on the second line.
            SyntaxBoxControl1.InfoTipText = "<b>vbSunday</b>  Value = 1 <br>" & ControlChars.NewLine & _
            "Sunday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbMonday*" Then
            ' Same two-line shape as the vbSunday tip; only the name, the value text and the day
            ' differ.
            SyntaxBoxControl1.InfoTipText = "<b>vbMonday</b>  Value = 2 <br>" & ControlChars.NewLine & _
            "Monday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTuesday*" Then
            ' A selection containing 'vbTuesday' enters here only if it matched none of the
            ' patterns above, the rule every branch in the chain shares.
            SyntaxBoxControl1.InfoTipText = "<b>vbTuesday</b>  Value = 3 <br>" & ControlChars.NewLine & _
            "Tuesday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbWednesday*" Then
            ' Value text and day name only; the bold run covers the constant's name and nothing
            ' else.
            SyntaxBoxControl1.InfoTipText = "<b>vbWednesday</b>  Value = 4 <br>" & ControlChars.NewLine & _
            "Wednesday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbThursday*" Then
            ' Same layout as the other day tips, placed at the caret.
            SyntaxBoxControl1.InfoTipText = "<b>vbThursday</b>  Value = 5 <br>" & ControlChars.NewLine & _
            "Thursday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFriday*" Then
            ' Same layout as the other day tips; the break after the value separates it from the
            ' day name.
            SyntaxBoxControl1.InfoTipText = "<b>vbFriday</b>  Value = 6 <br>" & ControlChars.NewLine & _
            "Friday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSaturday*" Then
            ' Last of the day constants; the tip is positioned at the caret like the rest of this
            ' group.
            SyntaxBoxControl1.InfoTipText = "<b>vbSaturday</b>  Value = 7 <br>" & ControlChars.NewLine & _
            "Saturday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbUseSystemDayOfWeek*" Then
            ' Its value text sits beside the day constants, whose texts count up from 1; the
            ' second line refers to the system's week-start setting.
            SyntaxBoxControl1.InfoTipText = "<b>vbUseSystemDayOfWeek</b>  Value = 0 <br>" & ControlChars.NewLine & _
            "Uses the day of the week specified in your system settings for the first day of the week."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstJan1*" Then
            ' First of three week-of-year constants; the word '(default)' is part of the tip text
            ' itself.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstJan1</b>  Value = 1 <br>" & ControlChars.NewLine & _
            "Uses the week in which January 1 occurs (default)."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstFourDays*" Then
            ' Second week-of-year constant, same two-line layout as vbFirstJan1.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstFourDays</b>  Value = 2 <br>" & ControlChars.NewLine & _
            "Uses the first week that has at least four days in the new year."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstFullWeek*" Then
            ' Third week-of-year constant, again a value line and a one-sentence meaning.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstFullWeek</b>  Value = 3 <br>" & ControlChars.NewLine & _
            "Uses the first full week of the year."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbGeneralDate*" Then
            ' Three lines across two breaks; the middle line itself holds several sentences about
            ' real numbers with and without fractional or integer parts.
            SyntaxBoxControl1.InfoTipText = "<b>vbGeneralDate</b>  Value = 0 <br>" & ControlChars.NewLine & _
            "Displays a date and/or time. For real numbers, display a date and time. If there is no fractional part, display only a date. If there is no integer part, display time only. <br>" & ControlChars.NewLine & _
            "Date and time display is determined by your system settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLongDate*" Then
            ' Date-format constant: value text, break, and one sentence about the regional long
            ' date format.
            SyntaxBoxControl1.InfoTipText = "<b>vbLongDate</b>  Value = 1 <br>" & ControlChars.NewLine & _
            "Displays a date using the long date format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbShortDate*" Then
            ' Same shape as the long-date tip, referring to the short date format.
            SyntaxBoxControl1.InfoTipText = "<b>vbShortDate</b>  Value = 2 <br>" & ControlChars.NewLine & _
            "Displays a date using the short date format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLongTime*" Then
            ' Same shape again, for the long time format.
            SyntaxBoxControl1.InfoTipText = "<b>vbLongTime</b>  Value = 3 <br>" & ControlChars.NewLine & _
            "Displays a time using the long time format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbShortTime*" Then
            ' Last of the format constants, for the short time format.
            SyntaxBoxControl1.InfoTipText = "<b>vbShortTime</b>  Value = 4 <br>" & ControlChars.NewLine & _
            "Displays a time using the short time format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbObjectError*" Then
            ' The negative number is plain text in the literal, shown exactly as typed, with a
            ' one-line note on user-defined error numbers.
            SyntaxBoxControl1.InfoTipText = "<b>vbObjectError</b>  Value = -2147221504 <br>" & ControlChars.NewLine & _
            "User-defined error numbers should be greater than this value."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbOKOnly*" Then
            ' Message-box button constants start here, each with a value line and a sentence
            ' naming the buttons.
            SyntaxBoxControl1.InfoTipText = "<b>vbOKOnly</b>  Value = 0 <br>" & ControlChars.NewLine & _
            "Displays OK button only."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbOKCancel*" Then
            ' Two-line tip naming the OK and Cancel buttons.
            SyntaxBoxControl1.InfoTipText = "<b>vbOKCancel</b>  Value = 1 <br>" & ControlChars.NewLine & _
            "Displays OK and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbAbortRetryIgnore*" Then
            ' Two-line tip naming Abort, Retry and Ignore.
            SyntaxBoxControl1.InfoTipText = "<b>vbAbortRetryIgnore</b>  Value = 2 <br>" & ControlChars.NewLine & _
            "Displays Abort, Retry, and Ignore buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNoCancel*" Then
            ' '*vbYesNoCancel*' comes before '*vbYesNo*': a selection of 'vbYesNoCancel' passes
            ' every earlier pattern and lands here rather than in the shorter name's branch.
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNoCancel</b>  Value = 3 <br>" & ControlChars.NewLine & _
            "Displays Yes, No, and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNo*" Then
            ' Tested after vbYesNoCancel, so a selection of exactly 'vbYesNo' fails that longer
            ' pattern and matches here.
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNo</b>  Value = 4 <br>" & ControlChars.NewLine & _
            "Displays Yes and No buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbRetryCancel*" Then
            ' Two-line tip naming the Retry and Cancel buttons.
            SyntaxBoxControl1.InfoTipText = "<b>vbRetryCancel</b>  Value = 5 <br>" & ControlChars.NewLine & _
            "Displays Retry and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCritical*" Then
            ' Icon constants start here; the value and the icon description are both literal text.
            SyntaxBoxControl1.InfoTipText = "<b>vbCritical</b>  Value = 16 <br>" & ControlChars.NewLine & _
            "Displays Critical Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbQuestion*" Then
            ' Two-line tip describing the query icon.
            SyntaxBoxControl1.InfoTipText = "<b>vbQuestion</b>  Value = 32 <br>" & ControlChars.NewLine & _
            "Displays Warning Query icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNo*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNo</b>  Value = 4 <br>" & ControlChars.NewLine & _
            "Displays Yes and No buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbExclamation*" Then
            ' Two-line tip describing the warning icon.
            SyntaxBoxControl1.InfoTipText = "<b>vbExclamation</b>  Value = 48 <br>" & ControlChars.NewLine & _
            "Display Warning Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbInformation*" Then
            ' Two-line tip describing the information icon.
            SyntaxBoxControl1.InfoTipText = "<b>vbInformation</b>  Value = 64 <br>" & ControlChars.NewLine & _
            "Displays Information Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton1*" Then
            ' From here the value is written in brackets, 'Value [n]', instead of 'Value = n';
            ' only the text format changes, the layout stays the same.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton1</b>  Value [0] <br>" & ControlChars.NewLine & _
            "First button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton2*" Then
            ' Second of four default-button constants, bracketed value then one sentence.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton2</b>  Value [256] <br>" & ControlChars.NewLine & _
            "Second button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton3*" Then
            ' Third default-button constant, same layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton3</b>  Value [512] <br>" & ControlChars.NewLine & _
            "Third button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton4*" Then
            ' Fourth default-button constant, same layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton4</b>  Value [768] <br>" & ControlChars.NewLine & _
            "Fourth button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbApplicationModal*" Then
            ' Modality constant: bracketed value, then one sentence on responding before
            ' continuing in the application.
            SyntaxBoxControl1.InfoTipText = "<b>vbApplicationModal</b>  Value [0] <br>" & ControlChars.NewLine & _
            "Application modal. The user must respond to the message box before continuing work in the current application."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSystemModal*" Then
            ' Three lines across two breaks, the last two describing the behaviour on older and
            ' newer Windows systems.
            SyntaxBoxControl1.InfoTipText = "<b>vbSystemModal</b>  Value [4096] <br>" & ControlChars.NewLine & _
            "System modal. On Win16 systems, all applications are suspended until the user responds to the message box.<br>" & ControlChars.NewLine & _
            "On Win32 systems, this constant provides an application modal message box that always remains on top of any other programs you may have running."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCr*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbCrLf*") Then
            ' The value text shows the Chr(13) expression inside brackets rather than the
            ' character itself, so the tip carries no raw control character.
            SyntaxBoxControl1.InfoTipText = "<b>vbCr</b>  Value [Chr(13)] <br>" & ControlChars.NewLine & _
            "Carriage return."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*VbCrLf*" Then
            ' The capital 'V' in the pattern makes no difference under Option Compare Text, which
            ' compares without regard to case.
            SyntaxBoxControl1.InfoTipText = "<b>VbCrLf</b>  Value[Chr(13) & Chr(10)] <br>" & ControlChars.NewLine & _
            "Carriage return–linefeed combination."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFormFeed*" Then
            ' Value written as a Chr expression; the second line comments on the character's use
            ' on Windows.
            SyntaxBoxControl1.InfoTipText = "<b>vbFormFeed</b>  Value [Chr(12)] <br>" & ControlChars.NewLine & _
            "Form feed; not useful in Microsoft Windows."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLf*" Then
            ' Value written as a Chr expression, followed by a two-word meaning.
            SyntaxBoxControl1.InfoTipText = "<b>vbLf</b>  Value [Chr(10)] <br>" & ControlChars.NewLine & _
            "Line feed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNewLine*" Then
            ' The value text lists two possible character sequences joined by 'or', then a
            ' sentence on platform dependence.
            SyntaxBoxControl1.InfoTipText = "<b>vbNewLine</b>  Value [Chr(13) & Chr(10) or Chr(10)] <br>" & ControlChars.NewLine & _
            "Platform-specific newline character; whatever is appropriate for the platform."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNullChar*" Then
            ' Value written as Chr(0); the meaning line restates it as the character with value 0.
            SyntaxBoxControl1.InfoTipText = "<b>vbNullChar</b>  Value [Chr(0)] <br>" & ControlChars.NewLine & _
            "Character having the value 0."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNullString*" Then
            ' The four quote marks in the literal become two in the tip, showing an empty-string
            ' literal for comparison with this constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbNullString</b>  Value [String having value 0] <br>" & ControlChars.NewLine & _
            "Not the same as a zero-length string (""""); used for calling external procedures."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTab*" Then
            ' Value written as a Chr expression; one short meaning line.
            SyntaxBoxControl1.InfoTipText = "<b>vbTab</b>  Value [Chr(9)] <br>" & ControlChars.NewLine & _
            "Horizontal tab."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbVerticalTab*" Then
            ' Value written as a Chr expression; the second line comments on its use on Windows.
            SyntaxBoxControl1.InfoTipText = "<b>vbVerticalTab</b>  Value [Chr(11)] <br>" & ControlChars.NewLine & _
            "Vertical tab; not useful in Microsoft Windows."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbUseDefault*" Then
            ' Bracketed negative value, then one sentence on taking the default from regional
            ' settings.
            SyntaxBoxControl1.InfoTipText = "<b>vbUseDefault</b>  Value [-2] <br>" & ControlChars.NewLine & _
            "Use default from computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTrue*" Then
            ' Bracketed value and the one-word meaning 'True'.
            SyntaxBoxControl1.InfoTipText = "<b>vbTrue</b>  Value [-1] <br>" & ControlChars.NewLine & _
            "True"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFalse*" Then
            ' Bracketed value and the one-word meaning 'False'.
            SyntaxBoxControl1.InfoTipText = "<b>vbFalse</b>  Value [0] <br>" & ControlChars.NewLine & _
            "False"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbEmpty*" Then
            ' Variable-type constants start here; each gives a bracketed value and a short subtype
            ' name, this one marked as the default.
            SyntaxBoxControl1.InfoTipText = "<b>vbEmpty</b>  Value [0] <br>" & ControlChars.NewLine & _
            "Uninitialized (default)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNull*" Then
            ' Bracketed value, then a note that the value holds no valid data.
            SyntaxBoxControl1.InfoTipText = "<b>vbNull</b>  Value [1] <br>" & ControlChars.NewLine & _
            "Contains no valid data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbInteger*" Then
            ' Subtype tip: bracketed value and the subtype name.
            SyntaxBoxControl1.InfoTipText = "<b>vbInteger</b>  Value [2] <br>" & ControlChars.NewLine & _
            "Integer subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLong*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbLong</b>  Value [3] <br>" & ControlChars.NewLine & _
            "Long subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSingle*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbSingle</b>  Value [4] <br>" & ControlChars.NewLine & _
            "Single subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDouble*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbDouble</b>  Value [5] <br>" & ControlChars.NewLine & _
            "Double subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCurrency*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbCurrency</b>  Value [6] <br>" & ControlChars.NewLine & _
            "Currency subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDate*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbDate</b>  Value [7] <br>" & ControlChars.NewLine & _
            "Date subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbString*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbString</b>  Value [8] <br>" & ControlChars.NewLine & _
            "String subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbObject*" Then
            ' Second line reads just 'Object', without the word 'subtype' used by its neighbours.
            SyntaxBoxControl1.InfoTipText = "<b>vbObject</b>  Value [9] <br>" & ControlChars.NewLine & _
            "Object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbError*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbError</b>  Value [10] <br>" & ControlChars.NewLine & _
            "Error subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbBoolean*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbBoolean</b>  Value [11] <br>" & ControlChars.NewLine & _
            "Boolean subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbVariant*" Then
            ' The meaning line restricts this type to arrays of variants.
            SyntaxBoxControl1.InfoTipText = "<b>vbVariant</b>  Value [12] <br>" & ControlChars.NewLine & _
            "Variant (used only for arrays of variants)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDataObject*" Then
            ' Second line names a data access object rather than a subtype.
            SyntaxBoxControl1.InfoTipText = "<b>vbDataObject</b>  Value [13] <br>" & ControlChars.NewLine & _
            "Data access object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDecimal*" Then
            ' Subtype tip in the same two-line layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbDecimal</b>  Value [14] <br>" & ControlChars.NewLine & _
            "Decimal subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbByte*" Then
            ' Subtype tip in the same two-line layout; its bracketed value is written directly
            ' after the decimal entry's.
            SyntaxBoxControl1.InfoTipText = "<b>vbByte</b>  Value [17] <br>" & ControlChars.NewLine & _
            "Byte subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbArray*" Then
            ' Last of the type constants; its bracketed value and one-word meaning follow the same
            ' layout.
            SyntaxBoxControl1.InfoTipText = "<b>vbArray</b>  Value [8192] <br>" & ControlChars.NewLine & _
            "Array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Unescape*" Then
            ' A function tip rather than a constant: italic tags mark the parameter name, and a
            ' selection of 'Unescape' passes every earlier pattern, including the vb-prefixed
            ' ones, to reach this branch.
            SyntaxBoxControl1.InfoTipText = "<b>Unescape(charString)</b>  Decodes a string encoded with the Escape function. <br>" & ControlChars.NewLine & _
            "(<i>charString</i> Required. String expression to be decoded.)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFalse*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbFalse</b>  Value [0] <br>" & ControlChars.NewLine & _
            "(<i>charString</i> Required. String expression to be decoded.)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(9)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        Else

        End If


    End Function


End Class
