''' <summary>
''' Medium is zero, so an unset Quality is Medium, and numeric order differs from Low-Medium-High.
''' </summary>
Public Enum Quality
    Low = 1
    Medium = 0
    High = 2
End Enum
