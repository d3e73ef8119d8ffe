'****************************************************************************

''' <summary>
''' Base for the field and property models; it holds the access modifier, name and data type that
''' both share.
''' </summary>
Public MustInherit Class BaseMemberClass

    Private mModifier As Modifiers


    Private mName As String


    ''' <summary>
    ''' Holds the data type as the decimal text of its enum value, not as the enum itself.
    ''' </summary>
    Private mDataType As String


    Public Property Modifier() As Modifiers
        Get
            Return Me.mModifier
        End Get
        Set(ByVal Value As Modifiers)
            Me.mModifier = Value
        End Set
    End Property


    Public Property Name() As String
        Get
            Return Me.mName
        End Get
        Set(ByVal Value As String)
            ' VB compares Nothing as equal to "", so both an empty string and Nothing are ignored
            ' and the earlier name stays.
            If Value <> "" Then
                Me.mName = Value
            End If
        End Set
    End Property


    ''' <summary>
    ''' The setter writes the enum's integer as text, so a value of 3 is kept as "3", and the getter
    ''' converts that text back to the enum.
    ''' </summary>
    Public Property DataType() As DataTypes
        Get
            Return CType(Me.mDataType, DataTypes)
        End Get
        Set(ByVal Value As DataTypes)
            Me.mDataType = CStr(CInt(Value))
        End Set
    End Property


End Class

'****************************************************************************

Public Class aField
    Inherits BaseMemberClass

    Private mHasProperty As Boolean


    Public Property HasProperty() As Boolean
        Get
            Return Me.mHasProperty
        End Get
        Set(ByVal Value As Boolean)
            Me.mHasProperty = Value
        End Set
    End Property


End Class

'****************************************************************************

Public Class aProperty
    Inherits BaseMemberClass

    Private mPropertyType As PropertyTypes


    ''' <summary>
    ''' Name of the field that the property reads and writes; as with Name, empty or Nothing
    ''' assignments are ignored.
    ''' </summary>
    Private mFieldName As String


    Public Property PropertyType() As PropertyTypes
        Get
            Return Me.mPropertyType
        End Get
        Set(ByVal Value As PropertyTypes)
            Me.mPropertyType = Value
        End Set
    End Property


    Public Property FieldName() As String
        Get
            Return Me.mFieldName
        End Get
        Set(ByVal Value As String)
            If Value <> "" Then
                Me.mFieldName = Value
            End If
        End Set
    End Property


End Class
