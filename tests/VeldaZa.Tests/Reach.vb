Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports Microsoft.Win32

''' <summary>
''' What every test of the main window uses: the window itself, started from the designer's layout,
''' the members and routines of its parts whatever their access, their controls and tree nodes, a
''' wait while the window runs, and a timer that answers the dialogs an action opens.
''' </summary>
Public Module Reach

    ''' <summary>The main window, shown, with the panel and toolbar layout of the designer (a run saves its own).</summary>
    Public Function NewWindow() As TestMainForm
        ForgetLayout()
        Dim form As New TestMainForm
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Removes the docking and toolbar layout that a close of the window saves for the tests' program.</summary>
    Public Sub ForgetLayout()
        Registry.CurrentUser.DeleteSubKeyTree("Software\" & Application.ProductName & "\DockingManager", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\" & Application.ProductName & "\CommandBars", False)
    End Sub

    ''' <summary>A field or property of the object, whatever its access, declared on its type or a base type.</summary>
    Public Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim t As Type = obj.GetType()
        Do
            Dim p As PropertyInfo = t.GetProperty(name, flags)
            If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
            Dim f As FieldInfo = t.GetField(name, flags)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Calls a method of the object, whatever its access (an On* event raiser or a private routine).</summary>
    Public Function Raise(ByVal target As Object, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim types As Type() = args.Select(Function(a) a.GetType()).ToArray()
        Dim t As Type = target.GetType()
        Do While t.GetMethod(method, flags, Nothing, types, Nothing) Is Nothing
            t = t.BaseType
        Loop
        Try
            Return t.GetMethod(method, flags, Nothing, types, Nothing).Invoke(target, args)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandChild As Control In Descendants(child)
                Yield grandChild
            Next
        Next
    End Function

    Public Iterator Function Nodes(ByVal list As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In list
            Yield n
            For Each c As TreeNode In Nodes(n.Nodes)
                Yield c
            Next
        Next
    End Function

    ''' <summary>Lets the window run until the condition holds (at most 30 s).</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(30)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers each dialog it opens with the next reply: a reply that is
    ''' a button's caption presses it, "Close" closes a dialog without such a button, another is typed
    ''' into the dialog's name or text box and confirmed (after the tick, so that a dialog the reply
    ''' opens is answered too). A dialog still open half a second later is closed. Returns the dialogs'
    ''' texts.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal ParamArray replies() As String) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(replies)
        Dim seen As New Dictionary(Of Form, Integer)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                           If seen.ContainsKey(dialog) Then
                                               seen(dialog) += 1
                                               If seen(dialog) > 5 Then dialog.Close()
                                               Continue For
                                           End If
                                           seen(dialog) = 0
                                           Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           shown.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                                           Dim answer As String = If(pending.Count > 0, pending.Dequeue(), "Cancel")
                                           dialog.BeginInvoke(New Action(Sub() Reply(dialog, answer)))
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Private Sub Reply(ByVal dialog As Form, ByVal reply As String)
        Dim all As List(Of Control) = Descendants(dialog).ToList()
        Dim button As Button = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
        If button Is Nothing AndAlso reply = "Close" Then
            dialog.Close()
        ElseIf button Is Nothing Then
            button = all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save" OrElse b.Text = "OK")
            Dim entry As Control = all.FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
            If entry Is Nothing Then
                entry = all.OfType(Of TextBox)().First(Function(t) t.Visible AndAlso Not t.ReadOnly)
            Else
                ' A file dialog goes to the file's folder first, as a user types it.
                entry.Text = Path.GetDirectoryName(reply)
                button.PerformClick()
            End If
            entry.Text = reply
        End If
        If button IsNot Nothing Then button.PerformClick()
    End Sub

End Module
