Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports System.IO
Imports System.Xml
Imports System.XML.XPath
Imports System.Xml.Serialization
Imports Compona.SourceCode

''' <summary>
''' The form keeps one DataSet, ds, as the grid's data source. Reading replaces it, the schema
''' view serializes it, and saving writes it out, so every handler below works on whatever ds
''' holds at that moment.
''' </summary>
Public Class XMLEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Startup folder, used by the Load handler to build the path of the highlighting rules
    ''' file.
    ''' </summary>
    Public Appath As String = AppDomain.CurrentDomain.BaseDirectory & Path.DirectorySeparatorChar

    ''' <summary>
    ''' Starts empty, so showing the schema or saving before any read works on a DataSet with no
    ''' tables.
    ''' </summary>
    Public ds As New DataSet()
    ''' <summary>
    ''' Shared by the read and save handlers. If the open dialog is cancelled, the read handlers
    ''' reuse the previous value. Before any read or save it is Nothing, which makes ReadXml
    ''' throw.
    ''' </summary>
    Public filename As String

    Public Sub New()

        '
        ' Windows フォーム デザイナ サポートに必須です。
        '
        InitializeComponent()

        Me.Text = "XML Editor "

        ' Every editing command below goes through txtSchema.Document, so this is the document
        ' they act on.
        txtSchema.Document = SyntaxDocument1
    End Sub

    ''' <summary>
    ''' Used by both Close menu items and the toolbar exit button.
    ''' </summary>
    Sub MeExit()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        MeExit()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim mds As New DataSet
        Try
            If dlgOpen.ShowDialog() = DialogResult.OK Then
                If dlgOpen.FileNames.Length > 0 Then
                    filename = dlgOpen.FileName
                End If
            Else
                Exit Sub    ' a cancel keeps the data in the grid
            End If
            mds.ReadXml(filename)
            dg1.DataSource = mds
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exception was caught", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub    ' a failed read keeps the data in the grid
        End Try
        ' Reached only after a successful read. Copy gives ds its own tables, which lets mds be
        ' disposed below. The grid is rebound to ds so that grid edits land in the DataSet that
        ' save writes.
        ds = mds.Copy()
        dg1.DataSource = ds
        dg1.Refresh()
        ' Passing -1 collapses the child-relation links of every row, so the grid opens
        ' showing only top-level rows. Mono's grid takes no -1; a new source starts collapsed there.
        If Type.GetType("Mono.Runtime") Is Nothing Then dg1.Collapse(-1)
        mds.Dispose()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim s As New StringWriter
        ' The schema is derived from the tables and columns in ds, not read from an XSD file.
        ' Edits made in the editor are never copied back into ds.
        ds.WriteXmlSchema(s)
        txtSchema.Document.Text = s.ToString
    End Sub

    Private Sub XMLEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Try
            If dlgSave.ShowDialog() = DialogResult.OK Then
                filename = dlgSave.FileName

                ' Marks every row unchanged before writing. WriteXml writes only the data in
                ' ds, not the editor's schema text. Cancelling the dialog writes nothing.
                ds.AcceptChanges()
                ds.WriteXml(filename)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exception was caught", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub XMLEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The rules are set when the form loads, after the constructor has bound
        ' SyntaxDocument1 to the editor.
        SyntaxDocument1.SyntaxFile = Appath & ".\bin\XML.syn"
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Each editor command is placed between StartUndoCapture and EndUndoCapture on the
        ' document. The same pair wraps Cut, Paste, Delete and Select All, and any new command
        ' should keep the pair balanced.
        txtSchema.Document.StartUndoCapture()
        txtSchema.Copy()
        txtSchema.Document.EndUndoCapture()

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        txtSchema.Document.StartUndoCapture()
        txtSchema.Cut()
        txtSchema.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        txtSchema.Document.StartUndoCapture()
        txtSchema.Paste()
        txtSchema.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        txtSchema.Document.StartUndoCapture()
        txtSchema.Delete()
        txtSchema.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        txtSchema.Document.StartUndoCapture()
        txtSchema.SelectAll()
        txtSchema.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        MeExit()
    End Sub

    ''' <summary>
    ''' The toolbar repeats the XML menu. Each branch compares e.Button by reference, so the
    ''' separator button matches no branch.
    ''' </summary>
    Private Sub ToolBarXML_ButtonClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarXML.ButtonClick
        If e.Button Is ToolBarButtonReadXML Then
            Dim mds As New DataSet
            Try
                ' Unlike the menu read, this path skips the FileNames check.
                If dlgOpen.ShowDialog() = DialogResult.OK Then
                    filename = dlgOpen.FileName
                Else
                    Exit Sub
                End If
                mds.ReadXml(filename)
                dg1.DataSource = mds
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Exception was caught", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ds = mds.Copy()
            dg1.DataSource = ds
            dg1.Refresh()
            If Type.GetType("Mono.Runtime") Is Nothing Then dg1.Collapse(-1)
            mds.Dispose()
        ElseIf e.Button Is ToolBarButtonReadXSD Then
            Dim s As New StringWriter
            ds.WriteXmlSchema(s)
            txtSchema.Document.Text = s.ToString
        ElseIf e.Button Is ToolBarButtonSaveXML Then
            ' As the menu's Save XML, the dialog opens on every click, and the saved data comes
            ' from ds, not from the schema editor.
            Try

                If dlgSave.ShowDialog() = DialogResult.OK Then
                    filename = dlgSave.FileName


                    ds.AcceptChanges()
                    ds.WriteXml(filename)

                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Exception was caught", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        ElseIf e.Button Is ToolBarButtonXMLExit Then
            MeExit()
        End If

    End Sub

End Class
