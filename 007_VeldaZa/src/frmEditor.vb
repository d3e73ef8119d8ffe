Public Class frmEditor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Supplied by the caller; derived editors add entries to this list and show their text in
    ''' TheListBox.
    ''' </summary>
    Friend TheList As ArrayList
    Friend TheListBox As ListBox

    ''' <summary>
    ''' The order of Add calls sets the combo indexes that derived editors store as DataType, so
    ''' inserting or moving a type changes the meaning of saved values.
    ''' </summary>
    Friend Sub buildComboTypes()
        Me.cbTypes.Items.Add(DataTypes.aBoolean.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aByte.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aChar.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aDate.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aDecimal.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aDouble.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aInteger.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aLong.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aObject.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aShort.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aSingle.ToString.Substring(1))
        Me.cbTypes.Items.Add(DataTypes.aString.ToString.Substring(1))

        Me.cbTypes.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The order is Public, Friend, Private, Protected; frmFieldsEditor relies on index 2 being
    ''' Private.
    ''' </summary>
    Friend Sub buildComboModifiers()
        Me.cbModifiers.Items.Add(Modifiers.aPublic.ToString.Substring(1))
        Me.cbModifiers.Items.Add(Modifiers.aFriend.ToString.Substring(1))
        Me.cbModifiers.Items.Add(Modifiers.aPrivate.ToString.Substring(1))
        Me.cbModifiers.Items.Add(Modifiers.aProtected.ToString.Substring(1))
        Me.cbModifiers.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Closes without touching TheList or TheListBox, so only changes already saved with Apply
    ''' remain.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
