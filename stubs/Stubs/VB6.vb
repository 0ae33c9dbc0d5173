' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here: only GetItemString, the one member the program calls.
Namespace Microsoft.VisualBasic.Compatibility

    Public Module VB6

        ''' <summary>Returns the text of the list box item at Index.</summary>
        Public Function GetItemString(ByVal LB As ListBox, ByVal Index As Integer) As String
            Return LB.GetItemText(LB.Items(Index))
        End Function

    End Module

End Namespace
