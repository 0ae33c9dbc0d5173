Imports System.Globalization

''' <summary>
''' Sorts the items of a ListView by the text of one column, as text, numbers or dates, in the
''' order that InvertSortOrder last set (ascending first).
''' </summary>
Public Class ListViewItemSorterClass
    Implements IComparer

    Public Property Column As Integer
    Public Property ColumnType As ListViewColumnType = ListViewColumnType.AutoDetect
    Public Property CompareMethod As CompareMethod = CompareMethod.Text
    ''' <summary>With True, two texts are compared only as far as the shorter one reaches.</summary>
    Public Property CompareFromLeftToDiff As Boolean
    ''' <summary>The culture that text and dates are compared in; "iv" is the invariant culture.</summary>
    Public Property CultureInfoName As String = "iv"
    Public Property Order As SortOrder = SortOrder.None

    Public Sub InvertSortOrder()
        If Order = SortOrder.Ascending Then
            Order = SortOrder.Descending
        Else
            Order = SortOrder.Ascending
        End If
    End Sub

    Private ReadOnly Property Culture As CultureInfo
        Get
            If CultureInfoName = "" OrElse CultureInfoName = CultureInfo.InvariantCulture.TwoLetterISOLanguageName Then Return CultureInfo.InvariantCulture
            Return New CultureInfo(CultureInfoName)
        End Get
    End Property

    ''' <summary>
    ''' Numeric when every text of the column starts with a number (such as "465.76 GB"), Date when
    ''' every text is a date, Text otherwise. Empty texts are passed over.
    ''' </summary>
    Public Function DetectColumnType(ByVal lv As ListView, ByVal columnIndex As Integer) As ListViewColumnType
        Dim numeric As Boolean = True
        Dim dates As Boolean = True
        For Each item As ListViewItem In lv.Items
            Dim s As String = CellText(item, columnIndex)
            If s = "" Then Continue For
            Dim number As Double
            If Not Double.TryParse(s.Split(" "c)(0), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then numeric = False
            Dim d As DateTime
            If Not DateTime.TryParse(s, Culture, DateTimeStyles.None, d) Then dates = False
        Next
        If numeric Then Return ListViewColumnType.Numeric
        If dates Then Return ListViewColumnType.Date
        Return ListViewColumnType.Text
    End Function

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return CompareResult.FirstIsEqualToSecond
        Dim result As CompareResult = CompareTexts(CellText(CType(x, ListViewItem), Column), CellText(CType(y, ListViewItem), Column))
        If Order = SortOrder.Descending Then Return -result
        Return result
    End Function

    Private Function CompareTexts(ByVal a As String, ByVal b As String) As CompareResult
        Dim type As ListViewColumnType = ColumnType
        If type = ListViewColumnType.AutoDetect Then type = ListViewColumnType.Text
        Select Case type
            Case ListViewColumnType.Numeric
                Dim na, nb As Double
                Double.TryParse(a.Split(" "c)(0), NumberStyles.Float, CultureInfo.InvariantCulture, na)
                Double.TryParse(b.Split(" "c)(0), NumberStyles.Float, CultureInfo.InvariantCulture, nb)
                Return CType(Math.Sign(na.CompareTo(nb)), CompareResult)
            Case ListViewColumnType.Date
                Dim da, db As DateTime
                DateTime.TryParse(a, Culture, DateTimeStyles.None, da)
                DateTime.TryParse(b, Culture, DateTimeStyles.None, db)
                Return CType(Math.Sign(da.CompareTo(db)), CompareResult)
            Case Else
                If CompareFromLeftToDiff Then
                    Dim length As Integer = Math.Min(a.Length, b.Length)
                    a = a.Substring(0, length)
                    b = b.Substring(0, length)
                End If
                If CompareMethod = CompareMethod.Binary Then
                    Return CType(Math.Sign(String.CompareOrdinal(a, b)), CompareResult)
                End If
                Return CType(Math.Sign(Culture.CompareInfo.Compare(a, b, CompareOptions.IgnoreCase)), CompareResult)
        End Select
    End Function

    Private Shared Function CellText(ByVal item As ListViewItem, ByVal columnIndex As Integer) As String
        If columnIndex < item.SubItems.Count Then Return item.SubItems(columnIndex).Text
        Return ""
    End Function
End Class
