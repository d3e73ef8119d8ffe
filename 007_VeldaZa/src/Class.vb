''' <summary>
''' Each member name carries a leading letter that ClassGen strips with Substring(1) before writing
''' generated source.
''' </summary>
Public Enum Modifiers
    aPublic
    aFriend
    aPrivate
    aProtected
End Enum

Public Enum PropertyTypes
    ReadWrite
    Read
    Write
End Enum

Public Enum DataTypes
    aBoolean
    aByte
    aChar
    aDate
    aDecimal
    aDouble
    aInteger
    aLong
    aObject
    aShort
    aSingle
    aString
End Enum
