''' <summary>Enumeration for defining the outcome of a comparison.</summary>
Public Enum CompareResult As Integer

    ''' <summary>The first term is smaller than the second term.</summary>
    FirstIsSmallerThanSecond = -1

    ''' <summary>The first term is equal to the second term.</summary>
    FirstIsEqualToSecond = 0

    ''' <summary>The first term is larger than the second term.</summary>
    FirstIsBiggerThanSecond = 1

End Enum
