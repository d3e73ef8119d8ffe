Public Class frmFieldsEditor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private mEditProperty As New aProperty
    ''' <summary>
    ''' Entry from TheList loaded in edit mode; SaveModification reads its old Name as a search key
    ''' and then writes the new values into it.
    ''' </summary>
    Private mEditedField As aField
    ''' <summary>
    ''' Chooses between adding and editing in SaveModification; it is reset to False after every
    ''' save.
    ''' </summary>
    Public InEdit As Boolean
    ''' <summary>
    ''' Row of the edited field, used both in TheList and in TheListBox, so the two must stay in the
    ''' same order.
    ''' </summary>
    Public EditIndex As Integer

    ''' <summary>
    ''' Supplied by the caller and kept parallel to PropertiesListBox: the same index is removed
    ''' from both in SaveModification.
    ''' </summary>
    Public PropertiesList As ArrayList 'ArrayList di oggetti Proprieta'
    Public PropertiesListBox As ListBox

    Private Sub FieldsEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        buildComboModifiers()
        buildComboTypes()
        ' Index 2 is the third entry added by buildComboModifiers, so new fields default to
        ' Private.
        Me.cbModifiers.SelectedIndex = 2

        If InEdit = True Then
            ' richiamo e ripeto  i passi della ripresa del campi da editare 
            mEditedField = Me.TheList.Item(EditIndex)
            With mEditedField

                Me.txtName.Text = .Name
                ' The stored DataType and Modifier are combo indexes, taken from SelectedIndex in
                ' SaveModification, so they map straight back to the same combo entries.
                Me.cbTypes.SelectedIndex = .DataType
                Me.cbModifiers.SelectedIndex = .Modifier

            End With
        End If

    End Sub


    ''' <summary>
    ''' Saves the entry but keeps the dialog open, so several fields can be entered one after
    ''' another; each save also clears the inputs and leaves edit mode.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        SaveModification()
    End Sub

    Friend Sub AddItemToListBox(ByRef FieldObj As aField)

        Dim ListBoxItem As String
        ' Substring(1) drops the first character of each ToString value, as the combo builders do;
        ' a Private field mCount of type Integer shows as "Private mCount As Integer".
        ListBoxItem = FieldObj.Modifier.ToString.Substring(1) & " " & _
                      FieldObj.Name & " As " & FieldObj.DataType.ToString.Substring(1)

        Me.TheListBox.Items.Add(ListBoxItem)

    End Sub

    Friend Sub EditItemInListBox(ByRef aList As ListBox)
        Dim ListBoxItem As String
        ListBoxItem = mEditedField.Modifier.ToString.Substring(1) & " " & _
                             mEditedField.Name & " As " & mEditedField.DataType.ToString.Substring(1)

        ' Overwrites the existing row instead of adding one, so the field keeps its place in the
        ' list box.
        aList.Items.Item(EditIndex) = ListBoxItem
    End Sub

    Friend Sub EditItemInPropertyListBox(ByRef aList As ListBox, ByRef ChangedProperty As aProperty)
        Dim ListBoxItem As String

        ListBoxItem = ChangedProperty.Modifier.ToString.Substring(1) & " Property " & _
                                                  ChangedProperty.Name & "() As " & ChangedProperty.DataType.ToString.Substring(1)

        ' Writes at the property's own row, which PropertiesListBox keeps parallel to PropertiesList.
        aList.Items.Item(PropertiesList.IndexOf(ChangedProperty)) = ListBoxItem
    End Sub

    Friend Sub AddItemToPropertyListBox(ByRef PropertyObj As aProperty)

        Dim ListBoxItem As String
        ListBoxItem = PropertyObj.Modifier.ToString.Substring(1) & " Property " & _
                      PropertyObj.Name & "() As " & PropertyObj.DataType.ToString.Substring(1)

        Me.PropertiesListBox.Items.Add(ListBoxItem)
    End Sub


    '    ====================================================================================
    '    Routine di Salvataggio Campi
    '    ====================================================================================
    Friend Sub SaveModification()
        ' passi per salvataggi dati a piu' chiamanti 
        '-----------------------------------------------------------------------------------------
        'creo un nuovo oggetto campo 
        'e lo imposto con le proprieta raccolte via GUI
        'lo aggiungo ai campi raccolti per la classe
        'lo fo vedere nella lista in finestra 
        '-----------------------------------------------------------------------------------------
        If Not Me.txtName.Text = "" Then
            Dim fieldExist As Boolean = False
            ' Only new fields are checked for duplicate names; edit mode applies the typed name
            ' without checking it.
            If Not Me.InEdit Then
                ' se il campo non esiste lo porto al mio codice sottostante 
                ' tramite questa condizione 

                fieldExist = CheckFieldExist(Me.txtName.Text)
                If Not fieldExist Then
                    Dim mField As New aField

                    With mField
                        .Modifier = Me.cbModifiers.SelectedIndex
                        .Name = Me.txtName.Text
                        .DataType = Me.cbTypes.SelectedIndex
                        ' HasProperty records the radio choice so a later edit knows whether a
                        ' matching property already exists.
                        .HasProperty = Me.RbYesProperty.Checked
                    End With

                    Me.TheList.Add(mField)

                    AddItemToListBox(mField)
                    If Me.RbYesProperty.Checked = True Then
                        Dim mPropertyObj As New aProperty
                        With mPropertyObj
                            .DataType = mField.DataType
                            ' Generated properties are always Public and ReadWrite, whatever
                            ' modifier the field has.
                            .Modifier = Modifiers.aPublic
                            ' The property name is the field name minus its first character, so
                            ' mTotal gives Total; a one-letter name gives an empty name.
                            .Name = mField.Name.Substring(1)
                            .PropertyType = PropertyTypes.ReadWrite
                            .FieldName = mField.Name

                        End With


                        Me.PropertiesList.Add(mPropertyObj)
                        AddItemToPropertyListBox(mPropertyObj)

                    End If

                Else
                    MessageBox.Show("The field is already present in the Class, please try another name", "Class Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.txtName.Focus()

                End If
            Else

                Dim FieldNameKey As String
                Dim ThePropertyIndex As Integer
                FieldNameKey = mEditedField.Name
                With mEditedField

                    ' The property is found by its FieldName, which still holds the old name, so
                    ' the search has to run before the rename below.
                    ThePropertyIndex = SearchProperty(FieldNameKey)

                    .Name = Me.txtName.Text
                    .DataType = Me.cbTypes.SelectedIndex
                    .Modifier = Me.cbModifiers.SelectedIndex

                    EditItemInListBox(Me.TheListBox)

                    If Me.RbYesProperty.Checked = True And .HasProperty = True Then


                        If Not ThePropertyIndex = -1 Then
                            Dim ChosenProperty As aProperty = Me.PropertiesList.Item(ThePropertyIndex)

                            With ChosenProperty
                                .DataType = Me.mEditedField.DataType

                                .Modifier = Modifiers.aPublic
                                .Name = Me.mEditedField.Name.Substring(1)
                                .PropertyType = PropertyTypes.ReadWrite
                                .FieldName = Me.mEditedField.Name

                                EditItemInPropertyListBox(Me.PropertiesListBox, ChosenProperty)

                            End With
                        End If
                    End If


                    ' This check comes after the update block, so a property added here is not
                    ' also passed through the update.
                    If Me.RbYesProperty.Checked = True And Not .HasProperty Then
                        Dim PropertyToAdd As New aProperty
                        With PropertyToAdd
                            .DataType = Me.mEditedField.DataType
                            .Modifier = Modifiers.aPublic
                            .Name = Me.mEditedField.Name.Substring(1)
                            .PropertyType = PropertyTypes.ReadWrite
                            .FieldName = Me.mEditedField.Name

                        End With
                        .HasProperty = True
                        Me.PropertiesList.Add(PropertyToAdd)

                        AddItemToPropertyListBox(PropertyToAdd)
                    End If

                    If Me.RbYesProperty.Checked = False And .HasProperty = True Then
                        ' The old name is searched again; the same index is removed from
                        ' PropertiesList and PropertiesListBox, which relies on both holding
                        ' properties in the same order.
                        ThePropertyIndex = SearchProperty(FieldNameKey)
                        If Not ThePropertyIndex = -1 Then
                            Me.PropertiesList.RemoveAt(ThePropertyIndex)
                            Me.PropertiesListBox.Items.RemoveAt(ThePropertyIndex)
                            .HasProperty = False
                        End If


                    End If

                End With

            End If
            ' The reset also runs after the duplicate-name message, which clears the rejected
            ' name; an empty name skips the whole routine, including the reset.
            Me.InEdit = False
            Me.txtName.Text = ""
            Me.cbModifiers.SelectedIndex = 2
            Me.cbTypes.SelectedIndex = 0
            Me.txtName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Linear scan of TheList; returns True at the first field whose Name equals the given text.
    ''' </summary>
    Public Function CheckFieldExist(ByVal name As String) As Boolean
        Dim mField As aField
        For Each mField In Me.TheList
            If mField.Name = name Then Return True
        Next
        Return False

    End Function

    Public Function CheckPropertyExist(ByVal name As String) As Boolean
        Dim mProperty As aProperty

        For Each mProperty In Me.TheList
            If mProperty.Name = name Then Return True
        Next
        Return False

    End Function

    ''' <summary>
    ''' Returns the zero-based position of the first property whose FieldName matches, or -1; with
    ''' properties for mA and mB, searching mB returns 1.
    ''' </summary>
    Public Function SearchProperty(ByVal FieldName As String) As Integer

        Dim Index As Integer
        Dim aPropertyObj As aProperty

        For Each aPropertyObj In Me.PropertiesList
            If aPropertyObj.FieldName = FieldName Then
                Return Index
            End If
            Index += 1
        Next

        Return -1

    End Function

    ''' <summary>
    ''' The dialog closes even when SaveModification saved nothing, for example when the name box is
    ''' empty.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Me.SaveModification()


        ' creo un nuovo oggetto campo 
        ' e lo imposto con le proprieta raccolte via GUI
        ' lo aggiungo ai campi raccolti per la classe
        ' lo fo vedere nella lista in finestra 

        Me.Close()
        Me.Dispose()
    End Sub

End Class
