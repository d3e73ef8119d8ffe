Imports System.IO
''' <summary>
''' Form that collects a class name, an access level, fields and properties, then writes them out as
''' Visual Basic source text.
''' </summary>
Public Class ClassGen

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' These lists are passed by reference to the field editor, which adds or changes entries in
    ''' them. WriteTheClass reads aField items from FieldsList and aProperty items from
    ''' ProperitiesList when saving.
    ''' </summary>
    Friend FieldsList As New System.Collections.ArrayList
    Friend ProperitiesList As New System.Collections.ArrayList
    Friend MethodsList As New System.Collections.ArrayList

    ''' <summary>
    ''' Opens the editor in add mode, so no EditIndex is passed.
    ''' </summary>
    Private Sub btnNewField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewField.Click
        Me.ShowFiedlEditor(False)
    End Sub

    Private Sub frmClassGenerator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtClassName.Focus()
        buildComboModifiers()
    End Sub
    ''' <summary>
    ''' Items come from the Modifiers enum with the leading letter dropped, so aPublic shows as
    ''' Public. Index 0 is preselected at load, so SelectedItem has a value before any save.
    ''' </summary>
    Friend Sub buildComboModifiers()
        cbModifiers.Items.Add(Modifiers.aPublic.ToString.Substring(1))
        cbModifiers.Items.Add(Modifiers.aFriend.ToString.Substring(1))
        cbModifiers.Items.Add(Modifiers.aPrivate.ToString.Substring(1))
        cbModifiers.Items.Add(Modifiers.aProtected.ToString.Substring(1))
        cbModifiers.SelectedIndex = 0
    End Sub

    Private Sub btnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        ' A blank name stops the save and returns focus to the text box. Otherwise the name seeds
        ' the dialog's suggested file name.
        If txtClassName.Text <> "" Then
            SaveClass.FileName = txtClassName.Text
            If SaveClass.ShowDialog() = DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor
                WriteTheClass(SaveClass.FileName)
                Me.Cursor = Cursors.Default
            End If
        Else
            MessageBox.Show("Please enter a name for your class", "Class Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtClassName.Focus()
        End If
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Writes a header line, one line per field, a blank line, each property block, and then End
    ''' Class. For example, choosing Public and Customer with a field aPrivate mName aString gives
    ''' "Public Class Customer" and then "Private mName As String".
    ''' </summary>
    Private Function WriteTheClass(ByVal fileName As String)
        Dim sw As New StreamWriter(fileName)
        Dim sTabSize As String = vbTab
        Dim s As String
        s = cbModifiers.SelectedItem & " Class " & txtClassName.Text
        sw.WriteLine(s)
        Dim aField As aField
        For Each aField In FieldsList
            With aField
                s = .Modifier.ToString.Substring(1) & " " & .Name & " As " & .DataType.ToString.Substring(1)
                sw.WriteLine(s)
            End With
        Next
        sw.WriteLine()
        Dim aProperty As aProperty
        For Each aProperty In ProperitiesList
            With aProperty
                ' In the ReadWrite case, the block is indented with tabs. Its Get returns
                ' FieldName, and its Set assigns Value to FieldName, typed with the stripped
                ' DataType name.
                Select Case .PropertyType
                    Case PropertyTypes.ReadWrite
                        s = sTabSize & .Modifier.ToString.Substring(1) & " Property " & .Name & " As " & .DataType.ToString.Substring(1)
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & "Get"
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & sTabSize & "Return " & .FieldName
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & "End Get"
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & "Set(ByVal Value as " & .DataType.ToString.Substring(1) & ")"
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & sTabSize & .FieldName & "=Value"
                        sw.WriteLine(s)
                        s = sTabSize & sTabSize & "End Set"
                        sw.WriteLine(s)
                        sw.WriteLine(sTabSize & "End Property")
                        sw.WriteLine()
                    Case PropertyTypes.Read
                        s = sTabSize & .Modifier.ToString.Substring(1) & " ReadOnly Property " & .Name & " As " & .DataType.ToString.Substring(1)
                        sw.WriteLine(s)
                        sw.WriteLine(sTabSize & sTabSize & "Get")
                        sw.WriteLine(sTabSize & sTabSize & sTabSize & "Return " & .FieldName)
                        sw.WriteLine(sTabSize & sTabSize & "End Get")
                        sw.WriteLine(sTabSize & "End Property")
                        sw.WriteLine()
                    Case PropertyTypes.Write
                        s = sTabSize & .Modifier.ToString.Substring(1) & " WriteOnly Property " & .Name & " As " & .DataType.ToString.Substring(1)
                        sw.WriteLine(s)
                        sw.WriteLine(sTabSize & sTabSize & "Set(ByVal Value as " & .DataType.ToString.Substring(1) & ")")
                        sw.WriteLine(sTabSize & sTabSize & sTabSize & .FieldName & "=Value")
                        sw.WriteLine(sTabSize & sTabSize & "End Set")
                        sw.WriteLine(sTabSize & "End Property")
                        sw.WriteLine()

                End Select
            End With
        Next
        sw.WriteLine("End Class")
        sw.Close()
    End Function



    Private Sub btnEditField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditField.Click
        ' SelectedIndex is -1 when nothing is selected, and then no editor opens.
        If lbFields.SelectedIndex <> -1 Then
            Me.ShowFiedlEditor(True)
        End If
    End Sub
    ''' <summary>
    ''' Builds a new modal editor on every call and shares both lists and both list boxes with it,
    ''' so its changes appear on this form. In edit mode, it also passes the selected field's index.
    ''' </summary>
    Sub ShowFiedlEditor(ByVal isEdit As Boolean)
        Dim frmFieldsEditor As New frmFieldsEditor
        With frmFieldsEditor
            .TheList = FieldsList
            .TheListBox = lbFields
            .PropertiesList = ProperitiesList
            .PropertiesListBox = lbProperties
            .InEdit = isEdit
            If isEdit Then
                .EditIndex = lbFields.SelectedIndex
            End If
        End With
        frmFieldsEditor.ShowDialog(Me)
    End Sub


End Class
