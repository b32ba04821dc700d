''' <summary>
''' Names All plus the change kinds Insert, Update and Delete.
''' </summary>
<Serializable()> _
Public Enum VallevanMode
    All
    Insert
    Update
    Delete
End Enum
