Option Compare Text

Imports SyntaxBox.Dialog.DialogOptions
Imports Compona.SourceCode
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Comzept.Genesis.NetRix
Imports System.Windows.Forms
Imports System.Text
Imports Infragistics.Win.UltraWinTree
Imports VeldaZa.ClassBrowser
Imports System.Windows.Forms.VisualStyles
Imports Comzept.Genesis.NetRix.Base
Imports Comzept.Genesis.NetRix.Src
Imports System.Drawing
Imports System.ComponentModel
Imports System


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form


#Region "Combo Tip of the Microsoft Framework"
    ''' <summary>
    ''' Fills the editor's auto-completion list with a fixed catalogue of dotted names written as
    ''' literals, then shows that list at the caret. Control runs straight through: the caret
    ''' position goes into the shared field cp, ImageListFramework becomes the icon source, the old
    ''' entries are cleared, and every name is added between AutoListBeginLoad and AutoListEndLoad.
    ''' Only after loading is the list placed and made visible. Each entry pairs a text with an
    ''' image index into ImageListFramework. The function is declared without a type and never
    ''' assigns a result, so every caller gets Nothing back.
    ''' </summary>
    Public Function FrameworkTipMicrosoft()
        ' With On Error Resume Next, any exception raised by a later statement is dropped and
        ' execution continues at the next line. One failing AutoListAdd therefore leaves every
        ' other entry loaded, and the list is still positioned and shown. The same rule hides
        ' total failure: if SyntaxBoxControl1 or ImageListFramework could not be used, each step
        ' would fail silently and the method would still return normally. Because the result is
        ' always Nothing, a caller has no way to tell a full load from a partial or empty one.
        On Error Resume Next
        ' The caret position is saved into the form-level field cp before the list is touched.
        ' This method never reads cp again, since the placement at the end asks the caret afresh.
        ' Any use of the stored value therefore lies in other members of EditDocument that share
        ' the field, and they see the position as it was when the tip was requested.
        cp = SyntaxBoxControl1.Caret.Position
        ' The icon source is assigned on every call rather than once. This keeps the numeric
        ' second argument of each AutoListAdd below resolved against ImageListFramework, even if
        ' the control held some other image list before this call. The indexes are positions in
        ' that image list, so reordering or removing images there changes the pictures of every
        ' entry that uses the moved positions, although no line here changes.
        SyntaxBoxControl1.AutoListIcons = ImageListFramework
        ' Clearing comes before loading, so each call rebuilds the list instead of appending to
        ' whatever it already holds. Calling this method twice in a row therefore leaves one copy
        ' of the catalogue, not two. Any entries placed in the auto list by other code are dropped
        ' as well, so afterwards the list holds exactly the names added below.
        SyntaxBoxControl1.AutoListClear()
        ' AutoListBeginLoad opens the batch that AutoListEndLoad closes. Every AutoListAdd in this
        ' method sits between the two calls, and a new entry must be inserted inside that span,
        ' never after AutoListEndLoad, to stay part of the same load.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Each call adds one line: a text and an image index. The text begins with a dot and holds
        ' the whole dotted path below that dot, so '.CLRAdmin' is a group head and
        ' '.CLRAdmin.CAbout' is its own flat line, not a child node. The grouping exists only in
        ' the shared string prefix. Every call to this method re-adds the full set from scratch,
        ' 728 AutoListAdd calls from '.CLRAdmin' to '.Win32.UserPreferenceChangingEventHandler',
        ' because the list was just cleared and nothing is cached between calls.
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CAbout", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CCommandHistory", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CData", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CDO", 1)
        ' The second argument chooses only which image of ImageListFramework is drawn beside the
        ' text. '.CLRAdmin.CLSID' takes 2 while its neighbours take 1, so entries in one group can
        ' show different pictures. Changing such a number alters the icon for that single line and
        ' nothing else in this method.
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CLSID", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CNode", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CONTEXTMENUITEM", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CPropPage", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.CWizardPage", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.DataGridComboBox", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.DataGridComboBoxColumnStyle", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.DialogProc", 1)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.FORMATETC", 2)
        ' A run of I-prefixed names begins here, and each takes index 5. The index is typed by
        ' hand on every line and is not derived from the name. A name added to this run shows the
        ' same picture as its neighbours only if its index is typed to match theirs.
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IComponent", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IComponentData", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IConsole2", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IConsoleNameSpace2", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IConsoleVerb", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IContextMenuCallback", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IControlbar", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IDataObject", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IDisplayHelp", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IDropSource", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IEnumTASK", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IExtendContextMenu", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IExtendControlbar", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IExtendPropertySheet", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IExtendPropertySheet2", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IExtendTaskPad", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IHeaderCtrl", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IImageList", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.INonMMCHost", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IPropertySheetCallback", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IPropertySheetProvider", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IResultData", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.ISnapinAbout", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.ISnapinHelp2", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IStream", 5)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.IToolbar", 5)
        ' After the I-prefixed run the indexes vary line by line again, here 0, then 3, 2 and 0
        ' further down. Since position in the run never decides the picture, any edit must read
        ' the index on each line rather than assume it from the lines nearby.
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.LWHost", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MessageProc", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_BUTTON_STATE", 0)
        ' '.CLRAdmin.MMC_CONTROL_TYPE' is the first entry with index 3. The same index recurs for
        ' most of the Mso-prefixed names under '.Office.Core', so a single image in
        ' ImageListFramework serves all of them. Replacing that one image changes every one of
        ' those entries at once.
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_CONTROL_TYPE", 3)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_LISTPAD_INFO", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_PSO", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_TASK", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMC_TASK_DISPLAY_OBJECT", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMCBUTTON", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.MMCN", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.PROPSHEETHEADER", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.PropSheetPageProc", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.PSH", 0)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.RESULTDATAITEM", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.SCOPEDATAITEM", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.STATSTG", 2)
        SyntaxBoxControl1.AutoListAdd(".CLRAdmin.STGMEDIUM", 2)
        ' The group heads are added in order of their first segment: CLRAdmin, CSharp, Data, IE,
        ' JScript, Office, VisualBasic, Vsa and Win32. New groups can go anywhere between
        ' AutoListBeginLoad and AutoListEndLoad, but this order shows the heads to the user
        ' alphabetically by first segment.
        SyntaxBoxControl1.AutoListAdd(".CSharp", 0)
        SyntaxBoxControl1.AutoListAdd(".CSharp.Compiler", 1)
        SyntaxBoxControl1.AutoListAdd(".CSharp.CompilerError", 1)
        SyntaxBoxControl1.AutoListAdd(".CSharp.CSharpCodeProvider", 1)
        SyntaxBoxControl1.AutoListAdd(".CSharp.ErrorLevel", 1)
        SyntaxBoxControl1.AutoListAdd(".Data.Odbc", 0)
        ' A head such as '.IE' is added just before its members. Only the shared prefix links
        ' '.IE.Manager' to '.IE', so deleting a head line leaves its members in the list, and
        ' deleting members leaves the head on its own.
        SyntaxBoxControl1.AutoListAdd(".IE", 0)
        SyntaxBoxControl1.AutoListAdd(".IE.IHost", 5)
        SyntaxBoxControl1.AutoListAdd(".IE.IHostStub", 5)
        SyntaxBoxControl1.AutoListAdd(".IE.IHostStubClass", 0)
        SyntaxBoxControl1.AutoListAdd(".IE.ISecureFactory", 5)
        SyntaxBoxControl1.AutoListAdd(".IE.Manager", 0)
        SyntaxBoxControl1.AutoListAdd(".IE.SecureFactory", 0)
        ' The JScript group is the longest single group here. It runs from
        ' '.JScript.ActivationObject' to '.JScript.With' under one head, and the nested
        ' '.JScript.Vsa' group comes at its end. Most of its entries take index 1, and the lines
        ' that differ are picked out by name below.
        SyntaxBoxControl1.AutoListAdd(".JScript", 0)
        SyntaxBoxControl1.AutoListAdd(".JScript.ActivationObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ActiveXObjectConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArgumentsObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArrayConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArrayLiteral", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArrayObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArrayPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ArrayWrapper", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.AssemblyCustomAttributeList", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.AST", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ASTList", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BinaryOp", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Binding", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BitwiseBinary", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Block", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BlockScope", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BooleanConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BooleanObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BooleanPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.BreakOutOfFinally", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Closure", 1)
        ' '.JScript.CmdLineError' takes 3 in the middle of a run of 1s, because the index belongs
        ' to each name on its own. Copying a neighbouring line to add a new entry also copies its
        ' index, so the number must be checked against the name being added.
        SyntaxBoxControl1.AutoListAdd(".JScript.CmdLineError", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.CmdLineException", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.CmdLineOptionParser", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.COMCharStream", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.COMFieldInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.COMMemberInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.COMMethodInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.COMPropertyInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Context", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ContinueOutOfFinally", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Convert", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DateConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DateObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DatePrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DebugBreak", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DebugConvert", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DocumentContext", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.DynamicFieldInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Empty", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.EndOfFile", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.EnumeratorConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.EnumeratorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.EnumeratorPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Equality", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ErrorConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ErrorPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ErrorType", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.Eval", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.EvalErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Expando", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FieldAccessor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ForIn", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionDeclaration", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionExpression", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.FunctionWrapper", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.GlobalObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Globals", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.GlobalScope", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Hide", 1)
        ' Here the I-prefixed JScript names start, and they take 5 like the I-prefixed CLRAdmin
        ' names above. That index points at the same ImageListFramework image as those earlier
        ' entries, so all of them share one picture.
        SyntaxBoxControl1.AutoListAdd(".JScript.IActivationObject", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IAuthorServices", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IColorizeText", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDebugConvert", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDebuggerObject", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDebugScriptScope", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDebugType", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDebugVsaScriptCodeItem", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IDefineEvent", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IEngine2", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IErrorHandler", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IMessageReceiver", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IMethodsCompletionInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.Import", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.In", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.INeedEngine", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.Instanceof", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.IObjectCompletionInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IParseText", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IRedirectOutput", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.ISite2", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.ITokenColorInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.ITokenEnumerator", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IVsaFullErrorInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IVsaScriptCodeItem", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IVsaScriptScope", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.IWrappedMember", 5)
        ' Names starting with JS run from here. Most of them take 1, while '.JScript.JSBuiltin',
        ' '.JScript.JSError', '.JScript.JSFunctionAttributeEnum' and '.JScript.JSToken' take 3. As
        ' before, each index is written out separately on its own line.
        SyntaxBoxControl1.AutoListAdd(".JScript.JSAuthor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSBuiltin", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JScriptCodeProvider", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JScriptException", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSError", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSField", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSFieldInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSFunctionAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSFunctionAttributeEnum", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSLocalField", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSMethod", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSMethodInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSParser", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSPrototypeObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSScanner", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSToken", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.JSVariableField", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LateBinding", 1)
        ' The Lenient-prefixed names form one run of 1s from '.JScript.LenientArrayPrototype' to
        ' '.JScript.LenientVBArrayPrototype'. Each one is its own entry beside the matching name
        ' without the prefix, so '.JScript.ArrayPrototype' and '.JScript.LenientArrayPrototype'
        ' are two separate lines.
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientArrayPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientBooleanPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientDateConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientDatePrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientEnumeratorPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientErrorPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientFunctionPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientGlobalObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientMathObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientNumberPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientObjectPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientRegExpPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientStringConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientStringPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.LenientVBArrayPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.MathObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.MemberInfoInitializer", 5)
        SyntaxBoxControl1.AutoListAdd(".JScript.MemberInfoList", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.MethodInvoker", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Missing", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Namespace", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NoContextException", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NotRecommended", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NumberConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NumberObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NumberPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NumericBinary", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.NumericUnary", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ObjectConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ObjectPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Override", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Package", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ParserException", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Plus", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.PostOrPrefixOperator", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.RangeErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ReferenceAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ReferenceErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.RegExpConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.RegExpMatch", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.RegExpObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.RegExpPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Relational", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ReturnOutOfFinally", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ScriptBlock", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ScriptFunction", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ScriptObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.ScriptStream", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.SimpleHashtable", 1)
        ' '.JScript.SourceState', '.JScript.TokenColor' and '.JScript.VSAITEMTYPE2' further down
        ' take 3 among the surrounding 1s. Any of these three texts could match the user's typing,
        ' so each must be spelled exactly as listed here to show in the list.
        SyntaxBoxControl1.AutoListAdd(".JScript.SourceState", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.StackFrame", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.StrictEquality", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.StringConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.StringObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.StringPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.SuperTypeMembersSorter", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.SyntaxErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Throw", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.TokenColor", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.Try", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.TypedArray", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.TypeErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Typeof", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.TypeReflector", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.UnaryOp", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.URIErrorObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VBArrayConstructor", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VBArrayObject", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VBArrayPrototype", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VsaItem", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VsaItems", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.VSAITEMTYPE2", 3)
        SyntaxBoxControl1.AutoListAdd(".JScript.With", 1)
        ' Nesting works the same at any depth. '.JScript.Vsa' is a head inside '.JScript', and its
        ' two members simply carry the longer prefix, so depth is only more dots in the text. The
        ' head is added before its members, matching the head-first order used for the top-level
        ' groups.
        SyntaxBoxControl1.AutoListAdd(".JScript.Vsa", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Vsa.ResInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".JScript.Vsa.VsaEngine", 1)
        ' '.Office.Core' is a head whose text already has two segments, and no separate '.Office'
        ' line is added. The list therefore shows the deeper path directly, and every member below
        ' starts with '.Office.Core.'.
        SyntaxBoxControl1.AutoListAdd(".Office.Core", 0)
        ' '__CommandBarButton' and '_CommandBarButton' differ only in how many underscores lead
        ' the name. Each spelling is a separate entry with its own index, 1 here and 5 a few lines
        ' below. The strings must therefore keep their underscores exactly, or the two lines would
        ' show the same text.
        SyntaxBoxControl1.AutoListAdd(".Office.Core.__CommandBarButton", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.__CommandBarComboBox", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.__CommandBars", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.__MsoEnvelope", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarActiveX", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarButton", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarButtonEvents", 5)
        ' Names ending in EventHandler or SinkHelper take 1, while the Events and Event names
        ' around them take 5. Because these related names sit next to each other with different
        ' indexes, the pictures change back and forth within this short stretch.
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarButtonEvents_ClickEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarButtonEvents_Event", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarButtonEvents_SinkHelper", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarComboBox", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarComboBoxEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarComboBoxEvents_ChangeEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarComboBoxEvents_Event", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarComboBoxEvents_SinkHelper", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBars", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarsEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarsEvents_Event", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarsEvents_OnUpdateEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._CommandBarsEvents_SinkHelper", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._IMsoDispObj", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core._IMsoOleAccDispObj", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Adjustments", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.AnswerWizard", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.AnswerWizardFiles", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Assistant", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Balloon", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.BalloonCheckbox", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.BalloonCheckboxes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.BalloonLabel", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.BalloonLabels", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CalloutFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CanvasShapes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ColorFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.COMAddIn", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.COMAddIns", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBar", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarButton", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarButtonClass", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarComboBox", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarComboBoxClass", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarControl", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarControls", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarPopup", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBars", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.CommandBarsClass", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ConnectorFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DiagramNode", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DiagramNodeChildren", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DiagramNodes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DocProperties", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DocumentProperties", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.DocumentProperty", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileDialog", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileDialogFilter", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileDialogFilters", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileDialogSelectedItems", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileSearch", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FileTypes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FillFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FoundFiles", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.FreeformBuilder", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.GroupShapes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.HTMLProject", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.HTMLProjectItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.HTMLProjectItems", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IAccessible", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ICommandBarButtonEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ICommandBarComboBoxEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ICommandBarsEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IFind", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IFoundFiles", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ILicAgent", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ILicValidator", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ILicWizExternal", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoDiagram", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoDispCagNotifySink", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVB", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVBEvents", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVBEvents_EnvelopeHideEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVBEvents_EnvelopeShowEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVBEvents_Event", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEnvelopeVBEvents_SinkHelper", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.IMsoEServicesDialog", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.LanguageSettings", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.LineFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MailFormat", 3)
        ' The Mso-prefixed run from '.Office.Core.MsoAlertButtonType' to
        ' '.Office.Core.MsoZOrderCmd' takes 3. The exceptions are '.Office.Core.MsoDebugOptions'
        ' and '.Office.Core.MsoEnvelope', which take 5, and '.Office.Core.MsoEnvelopeClass', which
        ' takes 1. When this run is extended, each new name needs its own index chosen, since the
        ' prefix alone does not fix it.
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAlertButtonType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAlertCancelType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAlertDefaultType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAlertIconType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAlignCmd", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAnimationType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAppLanguageID", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoArrowheadLength", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoArrowheadStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoArrowheadWidth", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAutomationSecurity", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoAutoShapeType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBalloonButtonType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBalloonErrorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBalloonType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBarPosition", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBarProtection", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBarRow", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBarType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoBlackWhiteMode", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoButtonSetType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoButtonState", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoButtonStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoButtonStyleHidden", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCalloutAngleType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCalloutDropType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCalloutType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCharacterSet", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoColorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoComboStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCommandBarButtonHyperlinkType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoCondition", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoConnector", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoConnectorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoControlOLEUsage", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoControlType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoDebugOptions", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoDiagramNodeType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoDiagramType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoDistributeCmd", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoDocProperties", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoEditingType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoEncoding", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoEnvelope", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoEnvelopeClass", 1)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoExtraInfoMethod", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoExtrusionColorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFarEastLineBreakLanguageID", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFeatureInstall", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileDialogType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileDialogView", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileFindListBy", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileFindOptions", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileFindSortBy", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileFindView", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileNewAction", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileNewSection", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFileType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFillType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFilterComparison", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFilterConjunction", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoFlipCmd", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoGradientColorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoGradientStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoHorizontalAnchor", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoHTMLProjectOpen", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoHTMLProjectState", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoHyperlinkType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoIconType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoLanguageID", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoLanguageIDHidden", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoLastModified", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoLineDashStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoLineStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoMenuAnimation", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoMixedType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoModeType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoMoveRow", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoOLEMenuGroup", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoOrgChartLayoutType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoOrgChartOrientation", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoOrientation", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPatternType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPictureColorType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetExtrusionDirection", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetGradientType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetLightingDirection", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetLightingSoftness", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetMaterial", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetTextEffect", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetTextEffectShape", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetTexture", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoPresetThreeDFormat", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoRelativeNodePosition", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoScaleFrom", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoScreenSize", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoScriptLanguage", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoScriptLocation", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoSearchIn", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoSegmentType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoShadowType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoShapeType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoSortBy", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoSortOrder", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoTargetBrowser", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoTextEffectAlignment", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoTextOrientation", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoTextureType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoTriState", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoVerticalAnchor", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoWizardActType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoWizardMsgType", 3)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.MsoZOrderCmd", 3)
        ' After the Mso run, the remaining Office.Core names from '.Office.Core.NewFile' to
        ' '.Office.Core.WebPageFonts' go back to 5. That makes them share one picture with the
        ' I-prefixed entries elsewhere in the catalogue.
        SyntaxBoxControl1.AutoListAdd(".Office.Core.NewFile", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ODSOColumn", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ODSOColumns", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ODSOFilter", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ODSOFilters", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.OfficeDataSourceObject", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.PictureFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.PropertyTest", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.PropertyTests", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ScopeFolder", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ScopeFolders", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Script", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Scripts", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.SearchFolders", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.SearchScope", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.SearchScopes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ShadowFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Shape", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ShapeNode", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ShapeNodes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ShapeRange", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Shapes", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.Signature", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.SignatureSet", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.TextEffectFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.TextFrame", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.ThreeDFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebComponent", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebComponentFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebComponentProperties", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebComponentWindowExternal", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebPageFont", 5)
        SyntaxBoxControl1.AutoListAdd(".Office.Core.WebPageFonts", 5)
        ' The VisualBasic group begins here. Its direct members are listed first, and the deeper
        ' heads '.VisualBasic.Compatibility.VB6', '.VisualBasic.CompilerServices',
        ' '.VisualBasic.Helpers' and '.VisualBasic.Vsa' follow one after another once those direct
        ' members are done.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.AppWinStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CallType", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Collection", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.ComClassAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompareMethod", 3)
        ' '.VisualBasic.Constants' is the first entry with index 6, the highest index this method
        ' passes. Images are counted from 0, so this one refers to the seventh image, and
        ' ImageListFramework must hold at least seven images. Across the whole method the indexes
        ' used are 0, 1, 2, 3, 5 and 6, and 4 is never passed.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Constants", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.ControlChars", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Conversion", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.DateAndTime", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.DateFormat", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.DateInterval", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.DueDate", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.ErrObject", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.FileAttribute", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.FileSystem", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Financial", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.FirstDayOfWeek", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.FirstWeekOfYear", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Globals", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Information", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Interaction", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.MsgBoxResult", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.MsgBoxStyle", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.OpenAccess", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.OpenMode", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.OpenShare", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.OptionCompareAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.PrintFlags", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.PrintInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.SpcInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Strings", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.TabInfo", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.TriState", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VariantType", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VBCodeProvider", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VBFixedArrayAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VBFixedStringAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VBMath", 6)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.VbStrConv", 1)
        ' '.VisualBasic.Compatibility.VB6' is a head two segments below '.VisualBasic'. It is
        ' added only after the last direct member, '.VisualBasic.VbStrConv'. Throughout the
        ' catalogue, a parent's own members come first and its nested groups follow.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ADODC", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ADODCArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.BaseControlArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.BaseDataEnvironment", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.BaseOcxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.BindingCollectionEnumerator", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ButtonArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.CheckBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.CheckedListBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ComboBoxArray", 1)
        ' The all-caps names in this stretch, CONNECTDATA through DBPROPSET, take 2. Between them
        ' '.VisualBasic.Compatibility.VB6.DBinding' and
        ' '.VisualBasic.Compatibility.VB6.DBindingCollection' take 5 and
        ' '.VisualBasic.Compatibility.VB6.DBKINDENUM' takes 3. The pictures change from line to
        ' line even inside this short stretch.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.CONNECTDATA", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBBINDING", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBCOLUMNINFO", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBID", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBinding", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBindingCollection", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBKINDENUM", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBPROP", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBPROPIDSET", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DBPROPSET", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DirDriveDrawing", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DirListBox", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DirListBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DriveListBox", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.DriveListBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.FileListBox", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.FileListBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.FixedLengthString", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.FormShowConstants", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.GroupBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.HScrollBarArray", 1)
        ' The I-prefixed names under Compatibility.VB6 run from
        ' '.VisualBasic.Compatibility.VB6.IAccessor' to
        ' '.VisualBasic.Compatibility.VB6.IRowsetNotify', and all take 5. The entries before and
        ' after them take 1, 2 or 3.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IAccessor", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IChapteredRowset", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IColumnsInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IConnectionPoint", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IConnectionPointContainer", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IDataFormat", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IDataFormatDisp", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IEnumConnectionPoints", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IEnumConnections", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowPosition", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowPositionChange", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowset", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowsetChange", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowsetIdentity", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowsetInfo", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.IRowsetNotify", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.LabelArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ListBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ListBoxItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.LoadResConstants", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.MBinding", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.MBindingCollection", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.MenuItemArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.MouseButtonConstants", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.OLEVARIANT", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.PanelArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.PictureBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.RadioButtonArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ScaleMode", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ShiftConstants", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.SRDescriptionAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.Support", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.TabControlArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.TextBoxArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.TimerArray", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.UGUID", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.UNAME", 2)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.UpdateMode", 3)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.VScrollBarArray", 1)
        ' The WebClass and WebItem names are the longest texts in the catalogue, for example
        ' '.VisualBasic.Compatibility.VB6.WebItemUnexpectedErrorReadingTemplateFile'. They are
        ' passed unchanged: this method neither shortens nor wraps any text, so however wide an
        ' entry is drawn depends on the control alone.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClass", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassContainingClassNotOptional", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassCouldNotFindEvent", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassNextItemCannotBeCurrentWebItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassNextItemRespondNotFound", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassUserWebClassNameNotOptional", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassWebClassFileNameNotOptional", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebClassWebItemNotValid", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemAssociatedWebClassNotOptional", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemClosingTagNotFound", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemCouldNotLoadEmbeddedResource", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemCouldNotLoadTemplateFile", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemNameNotOptional", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemNoTemplateSpecified", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemTooManyNestedTags", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.WebItemUnexpectedErrorReadingTemplateFile", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Compatibility.VB6.ZOrderConstants", 3)
        ' CompilerServices and the Helpers group that follows repeat many of the same last
        ' segments, such as BooleanType, LateBinding and Utils. Each full path is still a separate
        ' line, so the user can see two entries ending in the same name, told apart only by the
        ' middle segment.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.BooleanType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.ByteType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.CharArrayType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.CharType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.DateType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.DecimalType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.DoubleType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.ExceptionUtils", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.FlowControl", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.HostServices", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.IncompleteInitialization", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.IntegerType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.IVbHost", 5)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.LateBinding", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.LongType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.ObjectType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.OptionCompareAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.OptionTextAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.ProjectData", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.ShortType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.SingleType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.StandardModuleAttribute", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.StaticLocalInitFlag", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.StringType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.CompilerServices.Utils", 1)
        ' '.VisualBasic.Helpers' is added as its own head with members. It does not reuse the
        ' CompilerServices lines, so changing an entry in one group leaves the matching name in
        ' the other group unchanged.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ArrayType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.BooleanType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ByteType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.CharArrayType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.CharType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.DateType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.DecimalType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.DoubleType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ExceptionUtils", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.FlowControl", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.IncompleteInitialization", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.IntegerType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.LateBinding", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.LongType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ObjectType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ProjectData", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.ShortType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.SingleType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.StaticLocalInitFlag", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.StringType", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.StructUtils", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Helpers.Utils", 1)
        ' '.VisualBasic.Vsa' holds names that also appear under '.JScript' and '.Vsa', such as
        ' VsaEngine and VsaItem. Because each sits under a different prefix, none of these lines
        ' repeats another full text.
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaCodeItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaCompilerError", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaEngine", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaGlobalItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaItem", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaItems", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaItemsEnumerator", 1)
        SyntaxBoxControl1.AutoListAdd(".VisualBasic.Vsa.VsaReferenceItem", 1)
        ' '.Vsa' is a top-level head of its own, added after the whole VisualBasic group. Its
        ' I-prefixed members take 5, and '.Vsa.VsaError', '.Vsa.VsaIDEMode', '.Vsa.VsaItemFlag'
        ' and '.Vsa.VsaItemType' take 3.
        SyntaxBoxControl1.AutoListAdd(".Vsa", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.BaseVsaEngine", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.BaseVsaSite", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.BaseVsaStartup", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaCodeItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaDTCodeItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaDTEngine", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaEngine", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaError", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaGlobalItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaIDE", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaIDESite", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaItems", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaPersistSite", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaReferenceItem", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.IVsaSite", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaError", 3)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaException", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaIDEMode", 3)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaItemFlag", 3)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaItemType", 3)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaLoader", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.VsaModule", 1)
        ' '.Vsa.Vb.CodeDOM' is three segments deep, and no '.Vsa.Vb' line is added. As with
        ' '.Office.Core', a head can appear without the heads above it, because the entries are
        ' plain strings with no parent links.
        SyntaxBoxControl1.AutoListAdd(".Vsa.Vb.CodeDOM", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.Vb.CodeDOM._CodeDOMProcessor", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.Vb.CodeDOM._Location", 5)
        SyntaxBoxControl1.AutoListAdd(".Vsa.Vb.CodeDOM.CodeDOMProcessor", 1)
        SyntaxBoxControl1.AutoListAdd(".Vsa.Vb.CodeDOM.Location", 1)
        ' '.Win32' is the last group. Most of its entries are EventArgs and EventHandler names
        ' that take 1, while '.Win32.PowerModes', '.Win32.RegistryHive',
        ' '.Win32.SessionEndReasons' and '.Win32.UserPreferenceCategory' take 3.
        SyntaxBoxControl1.AutoListAdd(".Win32", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.PowerModeChangedEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.PowerModeChangedEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.PowerModes", 3)
        SyntaxBoxControl1.AutoListAdd(".Win32.Registry", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.RegistryHive", 3)
        SyntaxBoxControl1.AutoListAdd(".Win32.RegistryKey", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.SessionEndedEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.SessionEndedEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.SessionEndingEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.SessionEndingEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.SessionEndReasons", 3)
        SyntaxBoxControl1.AutoListAdd(".Win32.SystemEvents", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.TimerElapsedEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.TimerElapsedEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.UserPreferenceCategory", 3)
        SyntaxBoxControl1.AutoListAdd(".Win32.UserPreferenceChangedEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.UserPreferenceChangedEventHandler", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.UserPreferenceChangingEventArgs", 1)
        SyntaxBoxControl1.AutoListAdd(".Win32.UserPreferenceChangingEventHandler", 1)
        ' AutoListEndLoad closes the batch opened by AutoListBeginLoad. It has to run after the
        ' final AutoListAdd and before the list is positioned and shown, so the user never sees a
        ' half-loaded list. By this point this call has added 728 entries.
        SyntaxBoxControl1.AutoListEndLoad()

        ' The list is placed using the caret's X and Y as they stand now, read directly from
        ' Caret.Position rather than from the cp saved at the start. Nothing between the two reads
        ' moves the caret, so both give the same point. Placing the list after loading means it
        ' opens at the spot where the user is typing.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Making the list visible comes last, after the icon source, the entries and the position
        ' are all set. This ordering means the list first appears already filled, with icons and
        ' in its final place.
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' The System sibling of FrameworkTipMicrosoft: the same list, one line per namespace and public
    ''' type below "System" (a generic type once, by its name), read from the framework assemblies this
    ''' program runs on.
    ''' </summary>
    Public Function FrameworkTipSystem()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListFramework
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        Dim names As New SortedList
        Dim t As Type
        For Each t In FrameworkTypes()
            If Not t.IsNested AndAlso t.FullName.StartsWith("System.") AndAlso t.Namespace.StartsWith("System") Then
                If t.Namespace.Length > 6 Then names(t.Namespace.Substring(6)) = 0
                names(t.FullName.Split("`"c)(0).Substring(6)) = IIf(t.IsEnum, 3, IIf(t.IsInterface, 5, IIf(t.IsValueType, 2, 1)))
            End If
        Next
        Dim entry As DictionaryEntry
        For Each entry In names
            SyntaxBoxControl1.AutoListAdd(CStr(entry.Key), CInt(entry.Value))
        Next
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
#End Region


End Class
