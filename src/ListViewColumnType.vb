''' <summary>Enumeration for defining the column type.</summary>
Public Enum ListViewColumnType As Integer

    ''' <summary>Column with text.</summary>
    Text = 1

    ''' <summary>Column with numeric values.</summary>
    Numeric = 2

    ''' <summary>Column with date values.</summary>
    [Date] = 3

    ''' <summary>Column with dynamic value detection.</summary>
    AutoDetect = 4

End Enum
