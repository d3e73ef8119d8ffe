Option Compare Text
Option Strict Off
Option Explicit On 

Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Management
Imports System.Net
Imports System.Web
Imports Microsoft.Win32
Imports NineRays.Windows.Forms.Alvas.FileControls
Imports System.Runtime.Serialization.Formatters.Soap


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a tooltip for the scripting keyword or macro found in the editor's current selection,
    ''' then shows it at the caret. The selection text is tested against one Like pattern per
    ''' keyword, plus a few exclusions, in a single If/ElseIf chain. Because Option Compare Text is on, each test is a
    ''' case-insensitive substring check, and the first pattern that matches wins. The chosen branch
    ''' writes the tip text, makes the tip visible with a count of one, assigns image 12 of
    ''' ImageListAuto and anchors the tip at the caret. The function never assigns a return value,
    ''' so with Option Strict Off it returns Nothing.
    ''' </summary>
    Function KiXtartTip()

        ' Every condition reads Selection.Text again, so a miss costs one Like test per keyword
        ' until a pattern hits. A selection that matches none of the 191 patterns runs every test
        ' and falls out of the chain. There is no Else, so it neither clears nor hides a tip that
        ' an earlier call made visible. An empty selection matches nothing, because each pattern
        ' needs its literal letters between the two asterisks, so it also leaves the tip
        ' untouched.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*Abs*" Then
            ' The tip text carries <b> and <i> markup; the bold part holds the syntax and the
            ' plain part holds the description. Abs is the first test, so any selection containing
            ' the letters abs in any case, such as ABS($n) or abs, gets this tip before any other
            ' keyword is considered.
            SyntaxBoxControl1.InfoTipText = "<b>Abs(expression)</b> keyword is used in a Declaration Statement"
            ' The four assignments after the text are identical in all 191 branches. VB
            ' identifiers ignore case, so infotipvisible and InfoTipVisible name the same member.
            ' Changing how tips look or where they appear means editing every copy in step;
            ' otherwise one branch will behave differently from the rest.
            SyntaxBoxControl1.infotipvisible = True
            ' Every branch writes the same count of 1, so nothing in this method varies the count
            ' by keyword.
            SyntaxBoxControl1.infoTipCount = 1
            ' Images(12) is the thirteenth entry of the zero-based image list, and every branch
            ' uses the same index. If ImageListAuto holds fewer than 13 images, the ImageList
            ' indexer throws ArgumentOutOfRangeException as soon as any keyword matches.
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            ' The anchor comes from the caret rather than from the start of the selection, so the
            ' tip appears wherever the caret stands when this method runs. With Caret.Position at
            ' X=8 and Y=3, the tip is placed at a new TextPoint(8, 3).
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ADDKEY*" Then
            ' Reached by any selection containing addkey that the Abs test let through, for
            ' example AddKey or ADDKEY; the pattern is upper case, but Option Compare Text makes
            ' case irrelevant. In a VB string literal a doubled quote stands for one quote
            ' character, so the syntax shows as Addkey("subkey").
            SyntaxBoxControl1.InfoTipText = "<b>Addkey(""subkey"")</b> Adds the specified subkey to the registry"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ADDPRINTERCONNECTION*" Then
            ' This is tested after ADDKEY, but neither pattern contains the other, so their
            ' relative order does not matter here. A selection of AddPrinterConnection("x") passes
            ' the Abs, ADDKEY and earlier tests and stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>AddPrinterConnection(""printer name"")</b> Adds a connection to the specified printer for the current user"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ADDPROGRAMGROUP*" Then
            ' AddProgramGroup and AddProgramItem share the prefix addprogram, yet neither pattern
            ' is a substring of the other, so each keyword selected alone reaches its own branch.
            SyntaxBoxControl1.InfoTipText = "<b>AddProgramGroup(""group name"", common group flag)</b> Instructs Program Manager to create a new program group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ADDPROGRAMITEM*" Then
            ' Order of tests, not order in the text, decides. A selection holding both
            ' AddProgramItem and AddProgramGroup gets the AddProgramGroup tip from the branch
            ' above, because that test runs first. Only selections containing addprogramitem and
            ' no earlier pattern arrive here.
            SyntaxBoxControl1.InfoTipText = "<b>AddProgramItem(""command line"", ""name"", ""icon path"", icon index, ""default directory"", minimize, replace, run in own space)</b> Instructs Program Manager to add an icon to the active program group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Address*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*IPAddress*") Then
            ' The @ appears only in the displayed text; the pattern has none. So Address, @Address
            ' and @ADDRESS all match, as long as no earlier pattern already did.
            SyntaxBoxControl1.InfoTipText = "<b>@Address(character)</b> Address of the network adapter"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ASC*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*SETASCII*") Then
            ' With only three letters, this pattern also fires on any longer word that contains
            ' asc, other than SetASCII, and reaches this test. A selection of Asc("A") is the plain case that lands
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>Asc(character)</b> Returns the ASCII code of the character specified"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*At*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*Date*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*GetFileAttr*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*SetFileAttr*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*FormatNumber*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*SetSystemState*") Then
            ' Two letters make this one of the broadest tests in the chain. Any selection
            ' containing at in any case, such as At(5, 10), stops here. A keyword below this
            ' branch that contains those two letters is reached only if the condition excludes it.
            SyntaxBoxControl1.InfoTipText = "<b>At(row, column)</b> Places the cursor in the position indicated"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*BackupEventLog*" Then
            ' BackupEventLog contains none of abs, addkey, the add-program or add-printer names,
            ' address, asc or at, so a selection of it reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>BackupEventLog(""eventlog"", ""backupfile"")</b> Backs up a Windows NT eventlog"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*BEEP*" Then
            ' Here the doubled quotes sit inside the description rather than the syntax, so the
            ' tip reads Causes the system to "beep" the PC speaker. Because the test order
            ' decides, a selection of Cls Beep gets this tip: BEEP is tested long before CLS.
            SyntaxBoxControl1.InfoTipText = "<b>BEEP</b> Causes the system to ""beep"" the PC speaker"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Big*" Then
            ' Big and BIG both match. The syntax part has no parentheses, which marks Big in the
            ' tip as a bare statement rather than a function call.
            SyntaxBoxControl1.InfoTipText = "<b>Big</b> Changes the character mode to large characters"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*BREAK*" Then
            ' A selection such as BREAK ON contains none of the earlier patterns, so it lands here
            ' on the break test.
            SyntaxBoxControl1.InfoTipText = "<b>BREAK <ON | OFF></b> Enables or disables the ability to interrupt the script with Ctrl+C and Ctrl+Break"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Build*" Then
            ' As with @Address, the @ belongs only to the tip text; the test needs just the
            ' letters build, so Build and @BUILD both arrive here.
            SyntaxBoxControl1.InfoTipText = "<b>@Build</b> Build number of the operating system"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CALL*" Then
            ' CALL is checked before the C-prefixed cast functions and the two-letter CD test. A
            ' selection of Call "sub.kix" contains none of the earlier patterns and matches here.
            SyntaxBoxControl1.InfoTipText = "<b>CALL ""script name""</b> Allows you to start a separate KiXtart script"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CInt*" Then
            ' CInt must come before Int. Tracing CInt($x), this test succeeds and the chain stops.
            ' If the Int test ran first, the same text would get the Int tip, because cint
            ' contains int.
            SyntaxBoxControl1.InfoTipText = "<b>CInt(expression)</b> Casts an expression to a variant of subtype Integer"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CDbl*" Then
            ' CDbl sits above the two-letter CD test for the same reason: cdbl contains cd. Moving
            ' CD above this branch would give CDbl selections the CD tip.
            SyntaxBoxControl1.InfoTipText = "<b>CDbl(expression)</b> Casts an expression to a variant of subtype Double"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CD*" Then
            ' Only two letters are needed here, so any selection containing cd that got past the
            ' tests above stops at this branch. CD "C:\Temp" is one such selection.
            SyntaxBoxControl1.InfoTipText = "<b>CD ""directory""</b> Changes the current working directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Chr*" Then
            ' A selection of Chr(13) contains no earlier pattern and stops here; the parentheses
            ' and digits play no part in the match.
            SyntaxBoxControl1.InfoTipText = "<b>Chr(character code)</b> Inserts special characters, such as carriage returns, in a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ClearEventLog*" Then
            ' ClearEventLog and BackupEventLog share eventlog, but each pattern includes its own
            ' prefix, so neither catches the other.
            SyntaxBoxControl1.InfoTipText = "<b>ClearEventLog(""eventlog"")</b> Clears up a Windows NT eventlog"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Close*" Then
            ' Close(1) reaches here. close does not contain cls, and cls does not contain close,
            ' so the order of this test and the CLS test below affects neither keyword.
            SyntaxBoxControl1.InfoTipText = "<b>Close(FileHandle)</b> Closes a file previously opened by the Open function"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CLS*" Then
            ' CLS and Cls both match. The pattern needs only three letters, so a longer word
            ' containing cls would also stop here if no earlier test caught it.
            SyntaxBoxControl1.InfoTipText = "<b>CLS</b> Clears the screen and moves the cursor to position 0,0"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*COLOR*" Then
            ' The <i> pair italicises the colour placeholder Xx/Yy inside the bold syntax, so the
            ' tip shows italic text nested in bold. A selection of Color w+/n gets past the
            ' earlier tests and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>COLOR <i>Xx/Yy</i></b> Allows you to specify the color attribute to be used in subsequent display statements"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CompareFileTimes*" Then
            ' CompareFileTimes reaches this branch long before the TIME test near the end of the
            ' chain, which keeps it from getting the @Time tip even though it contains time.
            SyntaxBoxControl1.InfoTipText = "<b>CompareFileTimes(""file1"", ""file2"")</b> Compares the date and time of two files"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*COOKIE1*" Then
            ' The 1 in the pattern is a literal character; in a Like pattern only # stands for any
            ' digit. So Cookie1 matches and Cookie2 does not, and Cookie2 goes on to the later
            ' tests.
            SyntaxBoxControl1.InfoTipText = "<b>Cookie1</b> Creates a cookie, or semaphore-file, that the Windows 9x Logon API uses to determine whether the script has finished running. This command is only useful when KiXtart is being used to emulate Lmscript.exe"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Comment*" Then
            ' @Comment reaches here. comment contains none of the earlier short patterns such as
            ' cd, cls or at.
            SyntaxBoxControl1.InfoTipText = "<b>@Comment</b> User comment(Description field in User Manager)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*COPY*" Then
            ' The optional switches appear in square brackets inside the bold syntax and are then
            ' explained in the description. A selection of Copy "a.txt" "b.txt" /h reaches this
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b>COPY ""source"" ""destination"" [/h] [/s]</b> Copies one or more files. /h Copies hidden and system files also. /s Copies files and subdirectories (including empty subdirectories)."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CreateObject*" Then
            SyntaxBoxControl1.InfoTipText = "<b>CreateObject(""serverclassname.typename"")</b> CreateObject launches (if necessary) the OLE Automation server and returns a handle through which an OLE Automation object can be manipulated"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CPU*" Then
            ' The doubled quotes inside the description print as ordinary quotes around the sample
            ' CPU name. A selection of @CPU contains no earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b>@CPU</b> Name of the CPU (e.g.: ""Intel Pentium III"")"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CRLF*" Then
            ' @CRLF reaches here. It is tested before CSD and CStr, but none of these three
            ' contains another, so their order among themselves is free.
            SyntaxBoxControl1.InfoTipText = "<b>@CRLF</b> Returns a carriage-return line-feed combination"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CSD*" Then
            ' csd is three letters and does not contain cd, because the s breaks it, so @CSD gets
            ' past the CD test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>@CSD</b> CSD information (eg: ""Service Pack 1"")"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CStr*" Then
            ' CStr($n) reaches this branch. Together with CInt and CDbl above, this completes the
            ' cast functions the chain recognises.
            SyntaxBoxControl1.InfoTipText = "<b>CStr(expression)</b> Casts an expression to a variant of subtype String"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CurDir*" Then
            ' CurDir is tested before the bare Dir test further down. Because curdir contains dir,
            ' that order is what gives @CurDir its own tip.
            SyntaxBoxControl1.InfoTipText = "<b>@CurDir</b> Current directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Date*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@Date</b> Date(in the format YYYY/MM/DD)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Day*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*DayNo*") Then
            SyntaxBoxControl1.InfoTipText = "<b>@Day</b> Day of the week (Monday, Tuesday, etc...)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DEBUG*" Then
            ' The syntax shows both accepted arguments, each wrapped in doubled quotes and
            ' separated by a bar, so the tip reads DEBUG "ON"|"OFF". A selection of DEBUG ON lands
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>DEBUG ""ON""|""OFF""</b> Activates or deactivates debug mode during runtime"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DexToHex*" Then
            ' The selection must contain the letters exactly as the pattern spells them, in any
            ' case, for example DexToHex(255); no earlier pattern lies inside that name.
            SyntaxBoxControl1.InfoTipText = "<b>DexToHex(Decimal value)</b> Returns the hexadecimal representation of a decimal value"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelKey*" Then
            ' The Del-prefixed entries sit far above the bare Del test at the very end of the
            ' chain. Because delkey contains del, that placement lets DelKey get its own tip
            ' instead of the Del tip.
            SyntaxBoxControl1.InfoTipText = "<b>DelKey(""subkey"")</b> Deletes the specified subkey from the registry"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelPrinterConnection*" Then
            ' delprinterconnection contains int, and Int is tested much later. This early position
            ' is what keeps DelPrinterConnection from getting the Int tip.
            SyntaxBoxControl1.InfoTipText = "<b>DelPrinterConnection(""printer name"")</b> Deletes a connection to a printer that was established by using AddPrinterConnection"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelProgramGroup*" Then
            ' DelProgramGroup does not contain addprogramgroup, so the add test above leaves it
            ' alone and it stops here.
            SyntaxBoxControl1.InfoTipText = "<b>DelProgramGroup(""group name"", common group flag)</b> Instructs Program Manager to delete an existing program group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelProgramItem*" Then
            ' Like DelProgramGroup, DelProgramItem is matched by its full name. A selection of
            ' DelProgramItem("x") reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>DelProgramItem(""item name"")</b> Instructs Program Manager to delete an item from the active program group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelTree*" Then
            ' deltree contains none of the earlier patterns and is itself tested before the bare
            ' Del test, so DelTree gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>DelTree(""subkey"")</b> Deletes a subkey from the registry, including all the subkeys contained in the specified subkey"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DelValue*" Then
            ' delvalue contains val, and Val is tested far below, so DelValue gets its own tip
            ' from this branch rather than the Val tip.
            SyntaxBoxControl1.InfoTipText = "<b>DelValue(""subkey"", ""entry"")</b> Deletes a value entry from the registry"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DIM*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*ReDim*") Then
            ' Dim $a, $b contains none of the earlier patterns and matches here. The bracketed
            ' part of the syntax marks the extra variable names as optional.
            SyntaxBoxControl1.InfoTipText = "<b>Dim ""variable1"" [<,>""variableX""]</b> Declare one or more local variables"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Dir*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*HomeDir*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptDir*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*StartDir*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*REDIRECTOUTPUT*") Then
            ' In the description, four quote characters inside the VB literal yield two printed
            ' quotes, so the tip shows ("") for the empty-string argument. A selection of
            ' Dir("C:\*.*") lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Dir(""path"", index)</b> Dir can be used to enumerate the files in a directory. Dir returns a string representing the name of a file, directory, or folder that matches a specified pattern. To retrieve subsequent entries in a directory, specify an empty string ("""") as the path."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DISPLAY*" Then
            ' Display "motd.txt" contains none of the earlier patterns, such as dir, dim, cls or
            ' at, so the display test catches it.
            SyntaxBoxControl1.InfoTipText = "<b>Display ""file name""</b> Displays the contents of a file on the screen, starting at the current cursor position"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Domain*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*LDomain*") Then
            ' @Domain reaches here. domain does not contain dim, because the o breaks it, so the
            ' DIM test above lets it pass.
            SyntaxBoxControl1.InfoTipText = "<b>@Domain</b> Domain or workgroup the computer belongs to"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*DOS*" Then
            ' Three letters suffice. A selection of @DOS gets past every earlier test and lands on
            ' this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@DOS</b> Version of Windows NT"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ENUMGROUP*" Then
            ' EnumGroup and EnumLocalGroup both end in group, but the letters local break the
            ' substring. So EnumLocalGroup is not caught by this test and reaches its own branch
            ' further down.
            SyntaxBoxControl1.InfoTipText = "<b>EnumGroup(Index)</b> Enumerates all groups of which the current user is a member"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*EnumIPInfo*" Then
            ' EnumIPInfo(0, 1) contains none of the earlier patterns and stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>EnumIPInfo(index, type)</b> Enables enumeration of TCP/IP information of all network adapters of the local system"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ENUMKEY*" Then
            ' enumkey does not contain addkey or delkey, so EnumKey("x", 0) passes those tests and
            ' lands here.
            SyntaxBoxControl1.InfoTipText = "<b>EnumKey(""subkey"", index)</b> Allows you to list the names of the subkeys contained in a registry key or subkey"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*EnumLocalGroup*" Then
            ' EnumLocalGroup does not contain call, at, cls or enumgroup, so it reaches this
            ' branch, as the EnumGroup note above traces.
            SyntaxBoxControl1.InfoTipText = "<b>EnumLocalGroup(Index)</b> Enumerates the local groups of which the current user is a member"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ENUMVALUE*" Then
            ' enumvalue contains val. Because Val is tested much later, EnumValue gets this tip
            ' rather than the Val one.
            SyntaxBoxControl1.InfoTipText = "<b>EnumValue (""subkey"", index)</b> Allows you to list the names of the registry entries contained in a specific key or subkey"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Execute*" Then
            ' A selection of Execute($code) contains none of the earlier patterns and matches on
            ' execute.
            SyntaxBoxControl1.InfoTipText = "<b>Execute(script code)</b> Executes a piece of KiXtart script code"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Exist*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*KeyExist*") Then
            ' Exist is tested just before EXIT. exist does not contain exit, nor the reverse, so
            ' swapping these two tests would change nothing for either word.
            SyntaxBoxControl1.InfoTipText = "<b>Exist (""file name"")</b> Checks for the existence of one or more files"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*EXIT*" Then
            ' The square brackets in the syntax mark the exit code as optional. A selection of
            ' Exit 1 gets past Exist, which it does not contain, and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>EXIT [error level / exit code]</b> Exits the current KiXtart script, or, if used at the topmost level, exits KiXtart"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ExpandEnvironmentVars*" Then
            ' ExpandEnvironmentVars holds none of the earlier patterns, so a selection of it
            ' reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>ExpandEnvironmentVars (""string"")</b> Expands any environment variables in a string and returns the resulting string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Fix*" Then
            ' Fix(3.7) contains no earlier pattern and lands here. The description states the
            ' truncating behaviour that the Int tip below repeats word for word.
            SyntaxBoxControl1.InfoTipText = "<b>Fix(expression)</b> Removes the fractional part of a number and returns the resulting integer value"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*FlushKb*" Then
            ' The pattern spells FlushKb while the tip shows FlushKB. Under Option Compare Text
            ' both spellings, and FLUSHKB, match the same test.
            SyntaxBoxControl1.InfoTipText = "<b>FlushKB</b> Flushes all pending characters from the keyboard buffer"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*FormatNumber*" Then
            SyntaxBoxControl1.InfoTipText = "<b>FormatNumber(expression, decimalplaces, leadingdigit, parentheses, group)</b> Returns an expression formatted as a number"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*FreeFileHandle*" Then
            ' FreeFileHandle does not contain at, del or any other earlier pattern, so it reaches
            ' this branch. The empty parentheses in the syntax show a call with no arguments.
            SyntaxBoxControl1.InfoTipText = "<b>FreeFileHandle()</b> Returns the first available file handle"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*FullName*" Then
            ' @FullName contains none of the earlier patterns; call, for instance, needs a c that
            ' fullname lacks. It reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@FullName</b> Full name of current user"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GETS*" Then
            ' GETS sits above GET because gets contains get. A selection of Gets $x stops here and
            ' never sees the Get tip.
            SyntaxBoxControl1.InfoTipText = "<b>Gets $x</b> Reads a line of characters from the keyboard until the <enter> key is pressed, and stores the result in a variable"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetDiskSpace*" Then
            ' Each Get-prefixed function is placed above the bare GET test, whose three letters
            ' every one of them contains. GetDiskSpace("C:") therefore gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>GetDiskSpace(""drive"")</b> Returns the number of kilobytes (KB) available to the current user on a specific drive"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetFileAttr*" Then
            SyntaxBoxControl1.InfoTipText = "<b>GetFileAttr(""file name"")</b> Returns the attributes of a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetFileSize*" Then
            ' GetFileSize("a.log") contains none of the earlier patterns, nor gets, so it stops at
            ' this branch.
            SyntaxBoxControl1.InfoTipText = "<b>GetFileSize(""file name"")</b> Returns the size of a file in bytes"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetFileTime*" Then
            ' getfiletime contains time. This branch runs long before the TIME test near the end,
            ' so GetFileTime keeps its own tip.
            SyntaxBoxControl1.InfoTipText = "<b>GetFileTime(""file name"")</b> Returns the date and time information of a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetFileVersion*" Then
            ' The two string arguments are shown in doubled quotes with no space after the comma.
            ' GetFileVersion selections pass every earlier test and land here.
            SyntaxBoxControl1.InfoTipText = "<b>GetFileVersion(""file name"",""versionfield"")</b> Returns a version information string of a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GetObject*" Then
            ' GetObject is the last of the Get-prefixed names and still precedes the bare GET
            ' test, so a selection of it stops here.
            SyntaxBoxControl1.InfoTipText = "<b>GetObject(""objectname"")</b> GetObject gets an object either from a file stored on disk and returns a handle to the object"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GET*" Then
            ' Any selection containing get that none of the longer Get-prefixed tests above
            ' matched ends here. Get $k is one example.
            SyntaxBoxControl1.InfoTipText = "<b>Get $x</b> Accepts a single character from the keyboard and stores the character in a variable"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Global*" Then
            ' global does not contain go, because the l breaks it, so Global lands here before the
            ' two-letter GO test right after.
            SyntaxBoxControl1.InfoTipText = "<b>Global ""variable1"" [<,>""variableX""]</b> Declare one or more variables globally"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GO*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*GOSUB*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*GOTO*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*LogOff*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*LogonMode*") Then
            ' Two letters suffice, so any selection with go that got past the earlier tests and the
            ' exclusions in the condition stops here, for example Go C:. The description itself nests a second bold GO.
            SyntaxBoxControl1.InfoTipText = "<b>Go <i>drive</i></b> Changes the current drive. Use <b>GO</b> if you want to specify a variable as the drive to change to."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GOSUB*" Then
            SyntaxBoxControl1.InfoTipText = "<b>GoSub <i>label<i/></b> Causes script execution to continue at the first statement after a label. Label can be an expression."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GOTO*" Then
            SyntaxBoxControl1.InfoTipText = "<b>GoTo <i>label<i/></b> Causes script execution to continue at the first statement after a label. Label can be an expression."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HomeDir*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*LongHomeDir*") Then
            ' Reached only by selections that contain homedir, but not longhomedir, and none of the earlier patterns.
            SyntaxBoxControl1.InfoTipText = "<b>@HomeDir</b> Short name of the directory part of home directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HomeDrive*" Then
            ' HomeDrive contains neither dir nor rd, because the letters sit in a different order,
            ' so it gets past the Dir test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>@HomeDrive*</b> Drive letter of drive containing home directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HomeShr*" Then
            ' HomeShr shares only the prefix home with HomeDrive, so neither test catches the
            ' other, and @HomeShr reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@HomeShr</b> Server and share name part of home directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HostName*" Then
            ' hostname does not contain dos or at, so @HostName passes those tests and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>@HostName</b> Fully qualified TCP/IP host name (including TCP/IP domain name)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*IIF*" Then
            ' A selection of IIF($a, 1, 2) contains no earlier pattern and matches on iif.
            SyntaxBoxControl1.InfoTipText = "<b>IIF (expression, returnvalue1, returnvalue2)</b> Returns one of two values depending on the value of a logical expression"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*InGroup*" Then
            ' ingroup does not contain enumgroup, so InGroup("Admins") reaches this branch. The
            ' bracketed second group name in the syntax is optional.
            SyntaxBoxControl1.InfoTipText = "<b>InGroup(""group name"" [<,> ""group name 2""], mode)</b> Checks whether the current user is a member of a group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Int*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*SetDefaultPrinter*") Then
            ' Tracing Int(4.7): the CInt test and every other earlier test fail, and this one
            ' succeeds. Since int occurs inside many longer words, a keyword containing it that
            ' sits below this branch is reached only by selections without those letters, unless the condition excludes it.
            SyntaxBoxControl1.InfoTipText = "<b>Int(expression)</b> Removes the fractional part of a number and returns the resulting integer value"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*InWin*" Then
            ' inwin does not contain int, because the w breaks it, so @InWin gets past the Int
            ' test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>@InWin</b> Operating system: 1 = Windows NT; 2 = Windows 9x"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*IPAddress*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@IPAddressX</b> TCP/IP address (possible values for x are 0 - 3). Addresses are padded so that the resulting string always consists of four sets of three characters separated by periods (a total of 15 characters)."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*IsDeclared*" Then
            ' IsDeclared($x) contains none of the earlier patterns, such as cd, del or at, so it
            ' stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>IsDeclared(variable)</b> Indicates whether of not a variable has been declared"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*INSTRREV*" Then
            ' InStrRev must come before InStr, since instrrev contains instr. Tracing InStrRev($s,
            ' "x"), this test succeeds first, so the reverse-search tip is shown.
            SyntaxBoxControl1.InfoTipText = "<b>InStrRev(""string1"", ""string2"")</b> Searches a string for the presence of a second string. The search is started from the end of the source string."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*INSTR*" Then
            ' Any selection containing instr but not instrrev, such as InStr($s, "x"), arrives
            ' here after the InStrRev test fails.
            SyntaxBoxControl1.InfoTipText = "<b>InStr(""string1"", ""string2"")</b> Scans a string (from left to right) for the presence of a second string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Join*" Then
            ' Join($arr, ",") contains no earlier pattern and matches on join.
            SyntaxBoxControl1.InfoTipText = "<b>Join (array, ""delimiter"", count)</b> Creates a string by concatenating the elements of an array"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*KbHit*" Then
            ' KbHit() contains none of the earlier patterns and lands on this branch.
            SyntaxBoxControl1.InfoTipText = "<b>KbHit()</b> Checks the console for keyboard input"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*KeyExist*" Then
            SyntaxBoxControl1.InfoTipText = "<b>KeyExist(""subkey"")</b> Checks for the existence of a registry subkey"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*KiX*" Then
            ' Three letters suffice, so @KiX and KIX both land here. fix is a different substring,
            ' so the Fix test above does not catch them.
            SyntaxBoxControl1.InfoTipText = "<b>@KiX</b> Version of KiXtart"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LanRoot*" Then
            ' VB string literals have no backslash escapes, so %Systemroot%\System32 prints
            ' exactly as written. @LanRoot reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@LanRoot</b> Directory where network software resides (usually %Systemroot%\System32)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LCASE*" Then
            ' lcase does not contain asc, because the letters read cas, so LCase($s) gets past the
            ' ASC test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>LCase(""string"")</b> Returns a string in lowercase"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LDomain*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@LDomain*</b> Logon (authenticating) domain"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LDrive*" Then
            ' ldrive contains neither dir nor rd, because the letters appear in another order, so
            ' @LDrive reaches this branch. The backslashes print as written.
            SyntaxBoxControl1.InfoTipText = "<b>@LDrive</b> Drive that is redirected to \\logonserver\NETLOGON"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LEN*" Then
            ' Len($s) contains no earlier pattern and matches on len.
            SyntaxBoxControl1.InfoTipText = "<b>Len(""string"")</b> Returns the length of a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LEFT*" Then
            ' Left($s, 3) reaches this branch; left contains none of the earlier patterns.
            SyntaxBoxControl1.InfoTipText = "<b>Left(""string"", length)</b> Returns a specified number of characters from the left side of a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LM*" Then
            ' Two letters suffice, so @LM and any later word containing lm that got past the
            ' earlier tests stop here.
            SyntaxBoxControl1.InfoTipText = "<b>@LM</b> Version of network software"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LoadHive*" Then
            ' This is one of the longest tip strings in the chain. The whole text, description
            ' included, is passed to the tip in a single assignment. LoadHive contains no earlier
            ' pattern.
            SyntaxBoxControl1.InfoTipText = "<b>LoadHive(""key"", ""file name"")</b> Creates a subkey under HKEY_USERS or HKEY_LOCAL_MACHINE and stores registration information from a specified file into that subkey. This registration information is in the form of a hive. A hive is a discrete body of keys, subkeys, and values that is rooted at the top of the registry hierarchy. A hive is backed by a single file and .LOG file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LoadKey*" Then
            ' loadkey contains adkey but not addkey, so the ADDKEY test fails, and LoadKey("x",
            ' "f") reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>LoadKey(""subkey"", ""file name"")</b> Loads a registry key (including its subkeys and values) from a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LogEvent*" Then
            ' logevent contains neither go nor get, because their letters are split by other
            ' letters, so LogEvent(1, 2, "m") lands here.
            SyntaxBoxControl1.InfoTipText = "<b>LogEvent(type, ID, message, target, source)</b> Logs an event in the Windows NT event log"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LogOff*" Then
            SyntaxBoxControl1.InfoTipText = "<b>LogOff(<i>force</i>)</b> Logs the current user off and ends the Windows session"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LogonMode*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@LogonMode</b> If 1, indicates that KiXtart assumes to be running during the logon sequence"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LongHomeDir*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@LongHomeDir</b> Long name of the directory part of home directory"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LServer*" Then
            ' @LServer contains none of the earlier patterns and matches on lserver.
            SyntaxBoxControl1.InfoTipText = "<b>@LServer</b> Logon server"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*LTRIM*" Then
            ' LTrim is tested well before the bare TRIM test near the end. Because ltrim contains
            ' trim, that order gives LTrim($s) its own tip.
            SyntaxBoxControl1.InfoTipText = "<b>LTrim(""string"")</b> Strips leading spaces from an input string and returns the result"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MaxPWAge*" Then
            ' MaxPWAge is tested before PWAge, which it contains, so @MaxPWAge gets this tip and
            ' not the plain password-age one.
            SyntaxBoxControl1.InfoTipText = "<b>@MaxPWAge</b> Maximum password age"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MD*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*MDayNo*") Then
            ' Two letters suffice, so any selection with md that got past the earlier tests stops
            ' here, for example MD "C:\Logs"; @MDayNo is excluded by the condition.
            SyntaxBoxControl1.InfoTipText = "<b>MD ""<i>directory</i>""</b> Creates a new directory / directory structure"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MemorySize*" Then
            ' MemorySize(0) contains no earlier pattern, md included, so it reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>MemorySize(type)</b> Returns memory statistics, in Megabytes"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MESSAGEBOX*" Then
            ' messagebox contains none of the earlier patterns, such as asc or get, so
            ' MessageBox("hi", "t", 0) lands here.
            SyntaxBoxControl1.InfoTipText = "<b>MessageBox(""message"", ""title"", style, time-out)</b> Displays a standard dialog box in Windows"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MDayNo*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@MDayNo</b> Day of the month (1-31)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MHz*" Then
            ' A selection of @MHz contains none of the earlier patterns and stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@MHz</b> Approximation of the CPU speed (not available on Windows 9x)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MonthNo*" Then
            ' MonthNo must come before Month, since monthno contains month. Tracing @MonthNo, this
            ' test succeeds first and the numeric-month tip is shown.
            SyntaxBoxControl1.InfoTipText = "<b>@MonthNo</b> Month number (January=1, December=12)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Month*" Then
            ' Any selection containing month but not monthno, such as @Month, lands here once the
            ' MonthNo test fails.
            SyntaxBoxControl1.InfoTipText = "<b>@Month</b> Name of the month"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Move*" Then
            ' The switch names are also wrapped in <b> inside the description, so the tip shows
            ' them bold a second time. Move "a" "b" reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>Move ""source"" ""destination"" [/h] [/s]</b> Moves files and renames files and directories. <b>/h</b> Moves/renames hidden and system files also. <b>/s</b> Renames specified files in all subdirectories."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*MSecs*" Then
            ' @MSecs contains no earlier pattern and matches on msecs.
            SyntaxBoxControl1.InfoTipText = "<b>@MSecs</b> Milliseconds part of the current time"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Open*" Then
            ' Open(1, "log.txt", 2) contains none of the earlier patterns and stops at this
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b>Open(FileHandle, ""filename"", mode)</b> Opens a text file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*PLAY*" Then
            ' The syntax lists three alternative argument forms separated by bars. A selection of
            ' Play "ding.wav" lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Play [FILE ""path\filename.spk""] | ""string"" | ""path\filename.wav"" </b> Allows you to play music on the computer's speaker by using the SPK file format described below, or on your sound card by playing a WAV file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*PrimaryGroup*" Then
            ' PrimaryGroup contains none of the earlier patterns; in particular it holds rim but
            ' not trim, so nothing above catches it.
            SyntaxBoxControl1.InfoTipText = "<b>@PrimaryGroup*</b> Current user's primary group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Priv*" Then
            ' Four letters suffice, so @Priv and any later word containing priv that got past the
            ' earlier tests end here.
            SyntaxBoxControl1.InfoTipText = "<b>@Priv</b> User's privilege level (Guest, User, Admin)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ProductSuite*" Then
            ' The literal ends in three quote characters: the first two print one quote after
            ' Suite, and the third closes the VB string.
            SyntaxBoxControl1.InfoTipText = "<b>@ProductSuite</b> OS ""Suite"""
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ProductType*" Then
            ' producttype contains neither cts nor cstr, so @ProductType passes the CStr test and
            ' lands here after the ProductSuite test fails.
            SyntaxBoxControl1.InfoTipText = "<b>@ProductType</b> OS type"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*PWAge*" Then
            ' Any selection with pwage that got past the earlier MaxPWAge test, such as @PWAge,
            ' reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@PWAge</b> Password age"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Quit*" Then
            ' The bracketed exit code is optional, as in the EXIT tip above. Quit 0 contains no
            ' earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b>Quit [error level / exit code]</b> Exits KiXtart"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RAS*" Then
            ' Three letters suffice, so @RAS stops here.
            SyntaxBoxControl1.InfoTipText = "<b>@RAS</b> Number of active Remote Access Service (RAS) connections"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RD*" Then
            ' Two letters suffice, so any selection with rd that got past the tests above stops
            ' here, for example RD "C:\Old".
            SyntaxBoxControl1.InfoTipText = "<b>RD ""directory""</b> Removes the directory specified"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadLine*" Then
            ' readline contains none of the earlier patterns, rd included, because the a sits
            ' between the r and the d. So ReadLine(1) lands here.
            SyntaxBoxControl1.InfoTipText = "<b>ReadLine(FileHandle)</b> Reads a line from a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadProfileString*" Then
            ' ReadProfileString contains none of the earlier patterns and reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>ReadProfileString(""file name"", ""section"", ""key"")</b> Retrieves a string from an initialization file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*READTYPE*" Then
            ' readtype does not contain producttype or rd, so ReadType("k", "v") arrives at this
            ' test and matches.
            SyntaxBoxControl1.InfoTipText = "<b>ReadType(""subkey"", ""entry"")</b> Returns the ASCII representation of a registry entry data type (for example, REG_SZ)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadValue*" Then
            ' readvalue contains val, and Val is tested much later, so ReadValue gets its own tip
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>ReadValue(""subkey"", ""value"")</b> Reads a registry value and returns it as an ASCII string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReDim*" Then
            SyntaxBoxControl1.InfoTipText = "<b>ReDim [PRESERVE] ""variable1"" [<,>""variableX""]</b> Declares dynamic-array variables, and allocates or reallocates storage space at procedure level"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*REDIRECTOUTPUT*" Then
            SyntaxBoxControl1.InfoTipText = "<b>RedirectOutput(""file name"", overwrite)</b> Allows you to redirect all screen output to a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RETURN*" Then
            ' return holds urn but not run, so Return does not depend on sitting above the RUN
            ' test; it reaches this branch either way.
            SyntaxBoxControl1.InfoTipText = "<b>Return</b> Causes script execution to continue at the statement following the last Call or Gosub statement"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RIGHT*" Then
            ' Right($s, 2) contains no earlier pattern and matches on right.
            SyntaxBoxControl1.InfoTipText = "<b>Right(""string"", length)</b> Returns a specified number of characters from the right side of a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RND*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*SRnd*") Then
            ' Three letters suffice, so Rnd(10) and any later word containing rnd that got past
            ' the earlier tests stop here, except SRnd, which the condition excludes.
            SyntaxBoxControl1.InfoTipText = "<b>Rnd(Range)</b> Returns a pseudo random number"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Round*" Then
            ' round does not contain rnd, because the o and u split the letters, so Round(3.14, 1)
            ' gets past the RND test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Round(expression, decimalplaces)</b> Returns a number rounded to a specified number of decimal places"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RServer*" Then
            ' rserver contains neither lserver nor serror, so @RServer reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@RServer*</b> KXRPC server used for the current session"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RTRIM*" Then
            ' RTrim, like LTrim, precedes the bare TRIM test that its name contains, so RTrim($s)
            ' gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>RTrim(""string"")</b> Strips trailing spaces from an input string and returns the result"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RUN*" Then
            ' A selection of just Run contains no earlier pattern and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>Run <i>""command""</i></b> Runs a command"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SAVEKEY*" Then
            ' SaveKey("k", "f") contains no earlier pattern; addkey, delkey and loadkey all need
            ' letters that savekey lacks.
            SyntaxBoxControl1.InfoTipText = "<b>SaveKey(""subkey"", ""file name"")</b> Saves a registry key (including its subkeys and value entries) to a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptDir*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@ScriptDir</b> Directory of current script"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptName*" Then
            ' ScriptName contains none of the earlier patterns, so @ScriptName reaches this
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b>@ScriptName</b> Name of the current script"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SENDKEYS*" Then
            ' sendkeys contains neither enumkey nor any other earlier key pattern, so
            ' SendKeys("x") lands here.
            SyntaxBoxControl1.InfoTipText = "<b>SendKeys(""keys"")</b> Sends one or more keystrokes to the active window as if typed at the keyboard"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SendMessage*" Then
            ' sendmessage does not contain messagebox, so the earlier MESSAGEBOX test fails and
            ' SendMessage("u", "m") reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>SendMessage(""recipient"", ""message"")</b> Sends a message across the network to another user or workstation"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SError*" Then
            ' SError must come before Error, since serror contains error. Tracing @SError, this
            ' test succeeds first, so the error-text tip is shown.
            SyntaxBoxControl1.InfoTipText = "<b>@SError</b> Error text corresponding with @ERROR"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Error*" Then
            ' Any selection with error that did not contain serror, such as @Error, lands here.
            ' The description states the zero-means-success rule for @Error.
            SyntaxBoxControl1.InfoTipText = "<b>@Error</b> Return code of the most recent command or function. A value of 0 means the command or function was successful. Any other value indicates an error."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SETL*" Then
            ' SetL is one of several Set-prefixed names placed above the bare SET test, whose
            ' three letters they all contain. SetL "A=1" therefore gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>SetL ""variable=string""</b> Sets environment variables in the local environment that you see when you start a program from within a KiXtart script"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SETM*" Then
            ' As with @LanRoot, the backslashes in the registry path print exactly as written.
            ' SetM "A=1" passes the SETL test and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>SetM ""variable=string""</b> On the Windows NT-family (NT//2000/XP), sets variables in the environment of the local computer (HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Environment)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SETASCII*" Then
            SyntaxBoxControl1.InfoTipText = "<b>SetASCII(""mode"")</b> Enables enabling/disabling of ASCII output. In KiXtart, standard console output is in Unicode, and SetASCII enables you to change this to ASCII, so you can output extended characters, such as line characters"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SETCONSOLE*" Then
            ' SetConsole("hide") contains none of the earlier patterns and stops at this branch,
            ' ahead of the bare SET test.
            SyntaxBoxControl1.InfoTipText = "<b>SetConsole(""mode"")</b> Allows you to change the display state of the command-prompt window in which KiXtart is running"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetDefaultPrinter*" Then
            SyntaxBoxControl1.InfoTipText = "<b>SetDefaultPrinter(""printer name"")</b> Sets the default printer to which applications send print jobs"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetFileAttr*" Then
            SyntaxBoxControl1.InfoTipText = "<b>SetFileAttr(""file name"", attributes)</b> Sets the attributes of a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetFocus*" Then
            ' SetFocus("Notepad") gets past every earlier test and matches here.
            SyntaxBoxControl1.InfoTipText = "<b>SetFocus</b> Sets the input focus to the application specified. This function is very useful in combination with the SendKeys function"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetOption*" Then
            ' SetOption("x", "y") contains no earlier pattern, open included, because option reads
            ' opt rather than ope. So it lands on this branch.
            SyntaxBoxControl1.InfoTipText = "<b>SetOption(""option"",""value"")</b> SetOption can be used to configure certain options of the KiXtart script engine"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetSystemState*" Then
            SyntaxBoxControl1.InfoTipText = "<b>SetSystemState(mode, force)</b> Changes the (power) state of the computer"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SETTIME*" Then
            ' SetTime is tested both before TIME and before SET, and it contains both. So SetTime
            ' "\\srv" gets this tip rather than either of those.
            SyntaxBoxControl1.InfoTipText = "<b>SetTime ""source""</b> Synchronizes the system clock of the local computer with the time on a specified source"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetTitle*" Then
            ' SetTitle("t") contains none of the earlier patterns, settime included, so it stops
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>SetTitle (""title"")</b> Sets the title of the current console"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SetWallpaper*" Then
            ' setwallpaper contains no earlier pattern; call needs a c it lacks. So
            ' SetWallpaper("w.bmp", 0) reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>SetWallpaper (""wallpaper name"", mode)</b> Sets the current wallpaper"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SET*" Then
            ' Any selection containing set that none of the Set-prefixed tests above matched ends
            ' here, for example Set "A=1".
            SyntaxBoxControl1.InfoTipText = "<b>Set ""variable=string""</b> On the Windows NT-family (NT//2000/XP), sets variables in the environment of the current user (HKEY_CURRENT_USER\Environment)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SHELL*" Then
            ' Shell "x" contains none of the earlier patterns and matches on shell.
            SyntaxBoxControl1.InfoTipText = "<b>Shell ""command""</b> Loads and runs a program"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ShowProgramGroup*" Then
            ' showprogramgroup contains neither addprogramgroup nor delprogramgroup, so
            ' ShowProgramGroup reaches its own branch.
            SyntaxBoxControl1.InfoTipText = "<b>ShowProgramGroup(""group name"", show command, common group flag)</b> Instructs Program Manager to minimize, maximize, or restore the window of an existing program group"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ShutDown*" Then
            ' ShutDown("", "m", 0, 1, 0) contains no earlier pattern and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>ShutDown(""computer"", ""message"", wait, force, options)</b> Allows you to shut down or reboot a computer"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SidToName*" Then
            ' SidToName must come before SID, since sidtoname contains sid. Tracing
            ' SidToName("S-1"), this test succeeds first.
            SyntaxBoxControl1.InfoTipText = "<b>SidToName(""SID"")</b> Translates a Security Identifier (SID) into a name"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SID*" Then
            ' Any selection containing sid but not sidtoname, such as @SID, arrives here once the
            ' SidToName test fails.
            SyntaxBoxControl1.InfoTipText = "<b>@SID</b> Current user's Windows NT Security Identifier (SID)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Site*" Then
            ' @Site contains none of the earlier patterns and stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@Site</b> Name of the site in which the system resides"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SLEEP*" Then
            ' Sleep 5 contains no earlier pattern and matches on sleep.
            SyntaxBoxControl1.InfoTipText = "<b>Sleep <seconds></b> Halts script execution for the number of seconds specified"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Small*" Then
            ' small contains all but not call, so the CALL test does not catch it, and Small
            ' reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>Small</b> Changes the character mode to small (normal) characters"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Split*" Then
            ' Split($s, ",") contains none of the earlier patterns and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Split(""string"", ""delimiter"", count)</b> Returns a zero-based, one-dimensional array containing a specified number of substrings"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SRnd*" Then
            SyntaxBoxControl1.InfoTipText = "<b>SRnd(seed)</b> The SRND function sets the starting point for generating a series of pseudorandom integers. To reinitialize the generator, use 1 as the seed argument. Any other value for seed sets the generator to a random starting point. RND retrieves the pseudorandom numbers that are generated. Calling RND before any call to SRND generates the same sequence as calling SRND with seed passed as 1."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*StartDir*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@StartDir</b> Directory from which KiXtart was started"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SUBSTR*" Then
            ' substr does not contain cstr or abs, because the letters around them differ, so
            ' SubStr($s, 1, 2) reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>SubStr(""string"", start, length)</b> Returns part of a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SysLang*" Then
            ' @SysLang contains no earlier pattern and matches on syslang.
            SyntaxBoxControl1.InfoTipText = "<b>@SysLang</b> Full English name of the language of the operating system specified in the format defined by ISO Standard 639"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Ticks*" Then
            ' @Ticks contains none of the earlier patterns and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>@Ticks</b> Milliseconds elapsed since computer was last booted"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*TIME*" Then
            ' Any selection with time that got past the CompareFileTimes, GetFileTime and SetTime
            ' tests above, such as @Time, lands here.
            SyntaxBoxControl1.InfoTipText = "<b>@Time</b> Current time (in the format HH:MM:SS)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*TRIM*" Then
            ' Any selection containing trim but neither ltrim nor rtrim, such as Trim($s), arrives
            ' here after those two earlier tests fail.
            SyntaxBoxControl1.InfoTipText = "<b>Trim(""string"")</b> Strips leading and trailing spaces from an input string and returns the result"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*UBound*" Then
            ' UBound($a, 1) contains no earlier pattern and matches on ubound.
            SyntaxBoxControl1.InfoTipText = "<b>UBound(array, dimension)</b> Returns the largest available subscript for one of the dimensions of an array"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*UCASE*" Then
            ' ucase does not contain lcase or asc, so UCase($s) gets past both tests and lands
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>UCASE(""string"")</b> Returns a string in uppercase"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*UnLoadHive*" Then
            SyntaxBoxControl1.InfoTipText = "<b>UnLoadHive(""key"")</b> Unloads the specified key and subkeys from the registry"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*USERID*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*WUserID*") Then
            ' UserID must come before USE, since userid contains use. Tracing @UserID, this test
            ' succeeds first.
            SyntaxBoxControl1.InfoTipText = "<b>@USERID</b> Current user's Windows NT user ID"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*USERLANG*" Then
            ' UserLang also contains use and sits above that test, so @UserLang gets its own tip
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>@USERLANG</b> Full English name of the language selected by the current user specified in the format defined by ISO Standard 639"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*USE*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*WUserID*") Then
            ' Any selection containing use but neither userid nor userlang, such as Use H:
            ' "\\srv\home", lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Use [""device""] <""resource""&gt;</b> [/USER:user] [/PASSWORD:password] [/PERSISTENT]</b> Enables you to list the current connections. Also enables you to connect a device, such as a drive or a printer, to a network resource; or to disconnect a device from a network resource."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*VAL*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*WriteValue*") Then
            ' Any selection with val that got past the DelValue, EnumValue and ReadValue tests
            ' above, such as Val("12"), lands here; WriteValue is excluded by the condition.
            SyntaxBoxControl1.InfoTipText = "<b>Val(""string"")</b> Returns the numeric value of a string"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*VarTypeName*" Then
            ' VarTypeName must come before VarType, since vartypename contains vartype. Tracing
            ' VarTypeName($x), this test succeeds first.
            SyntaxBoxControl1.InfoTipText = "<b>VarTypeName($variable)</b> Returns a string that provides type information about a variable"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*VarType*" Then
            ' Any selection containing vartype but not vartypename, such as VarType($x), arrives
            ' here once the longer test fails.
            SyntaxBoxControl1.InfoTipText = "<b>VarType($variable)</b> Returns an integer value indicating the subtype of a variable"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WDayNo*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@WDayNo</b> Days since Sunday (1 – 7)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WKSTA*" Then
            ' @WKSTA contains none of the earlier patterns and stops at this branch.
            SyntaxBoxControl1.InfoTipText = "<b>@WKSTA</b> Computer name"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WriteLine*" Then
            ' writeline contains neither int, at, len nor exit, so WriteLine(1, "x") reaches this
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b>WriteLine(FileHandle, ""LineToWrite"")</b> Appends a line to the end of the file indicated by File Number. If WriteLine encounters an error, @ERROR is set to the relevant error code."
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WriteProfileString*" Then
            ' writeprofilestring does not contain readprofilestring, so WriteProfileString reaches
            ' its own branch.
            SyntaxBoxControl1.InfoTipText = "<b>WriteProfileString(""file name"", ""section"", ""key"", ""string"")</b> Copies a string to an initialization file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WriteValue*" Then
            SyntaxBoxControl1.InfoTipText = "<b>WriteValue(""subkey"", ""entry"", ""expression"", ""data type"")</b> Creates a new key, adds another value-name to an existing key (and assigns it a value), or changes the value of an existing value-name"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WUserID*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@WUserID</b> Current user's Windows user ID"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*YDayNo*" Then
            SyntaxBoxControl1.InfoTipText = "<b>@YDayNo</b> Days since January 1 (1 – 365)"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Del*" Then
            ' Del is the last Del test in the chain, so every Del-prefixed keyword above is
            ' checked first. A selection of just Del "a.tmp" gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>Del ""file name"" [/h] [/s]</b> Deletes a file"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Year*" Then
            ' This is the final test. A selection such as @Year that reaches it and fails leaves
            ' the chain without touching any tip property.
            SyntaxBoxControl1.InfoTipText = "<b>@Year</b> Current year"
            SyntaxBoxControl1.infotipvisible = True
            SyntaxBoxControl1.infoTipCount = 1
            SyntaxBoxControl1.infotipimage = Me.ImageListAuto.Images(12)
            SyntaxBoxControl1.infoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If

    End Function

End Class
