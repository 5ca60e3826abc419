' Compares two ListViewItems by the text of one subitem, so it can serve as a ListView's sorter.
' Callers set column and the mode flags before sorting. The flags are checked in the order AsDate,
' AsMonth, AsDay, and otherwise a trimmed string compare is used. Month and day modes rank each
' value by its first three letters against Common.Months or Common.Days. AltSort reverses the
' order in every mode.
Option Explicit On
Public Class LstSort

    Implements IComparer

    ''' <summary>
    ''' Subitem index used for every comparison; each item must have a subitem at this index.
    ''' </summary>
    Private mColumn As Integer ' my column
    Private mDate As Boolean     ' compare as date?
    Private mMonth As Boolean ' sort a list of months
    Private mDay As Boolean ' sort a list of days
    Private m_bAltSort As Boolean ' alternate sorting

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim item1 As System.Windows.Forms.ListViewItem
        Dim item2 As System.Windows.Forms.ListViewItem
        Dim int1 As Integer
        Dim int2 As Integer

        item1 = CType(x, System.Windows.Forms.ListViewItem) ' cast the objects to ListViewItems to compare
        item2 = CType(y, System.Windows.Forms.ListViewItem)

        'check to see if the comparison should be made on the date in the listview colmn
        If mDate Then ' yes, do a date compare, need to swap 1 and 2
            ' Empty cells never reach the parser: with AltSort they sort after dated cells,
            ' without it before them, and two empties are equal.
            If m_bAltSort Then ' swap
                If item2.SubItems(mColumn).Text.Length = 0 Then
                    If item1.SubItems(mColumn).Text.Length = 0 Then
                        Return 0
                    Else
                        Return -1
                    End If
                ElseIf item1.SubItems(mColumn).Text.Length = 0 Then
                    Return 1
                End If
                ' Parsing uses Common.culture, and NoCurrentDateDefault makes a time-only text
                ' take the date 1/1/0001 rather than today; text that does not parse throws
                ' FormatException.
                Return DateTime.Compare(DateTime.Parse(item2.SubItems(mColumn).Text, Common.culture, Globalization.DateTimeStyles.NoCurrentDateDefault), DateTime.Parse(item1.SubItems(mColumn).Text, Common.culture, Globalization.DateTimeStyles.NoCurrentDateDefault))
            Else ' don't swap
                If item2.SubItems(mColumn).Text.Length = 0 Then
                    If item1.SubItems(mColumn).Text.Length = 0 Then
                        Return 0
                    Else
                        Return 1
                    End If
                ElseIf item1.SubItems(mColumn).Text.Length = 0 Then
                    Return -1
                End If
                Return DateTime.Compare(DateTime.Parse(item1.SubItems(mColumn).Text, Common.culture, Globalization.DateTimeStyles.NoCurrentDateDefault), DateTime.Parse(item2.SubItems(mColumn).Text, Common.culture, Globalization.DateTimeStyles.NoCurrentDateDefault))
            End If
        ElseIf mMonth Then
            ' Here the non-alt path puts item2's rank in int1, so without AltSort the months come
            ' out descending: "Jan" against "Mar" gives int1 = 3, int2 = 1, returns 1, and Jan
            ' sorts after Mar. Text shorter than three characters makes Substring throw.
            If m_bAltSort Then ' swap
                int1 = MonthNumber(item1.SubItems(mColumn).Text.Substring(0, 3))
                int2 = MonthNumber(item2.SubItems(mColumn).Text.Substring(0, 3))
            Else
                int1 = MonthNumber(item2.SubItems(mColumn).Text.Substring(0, 3))
                int2 = MonthNumber(item1.SubItems(mColumn).Text.Substring(0, 3))
            End If
            If int2 = int1 Then
                Return 0
            ElseIf int1 < int2 Then
                Return -1
            Else
                Return 1
            End If
        ElseIf mDay Then
            ' Days follow the same scheme as months: without AltSort the result is y against x,
            ' and with it x against y.
            If m_bAltSort Then ' swap
                int1 = DayNumber(item1.SubItems(mColumn).Text.Substring(0, 3))
                int2 = DayNumber(item2.SubItems(mColumn).Text.Substring(0, 3))
            Else
                int1 = DayNumber(item2.SubItems(mColumn).Text.Substring(0, 3))
                int2 = DayNumber(item1.SubItems(mColumn).Text.Substring(0, 3))
            End If
            If int2 = int1 Then
                Return 0
            ElseIf int1 < int2 Then
                Return -1
            Else
                Return 1
            End If
        Else
            ' Leading and trailing spaces are ignored, and String.Compare uses the current culture
            ' and is case-sensitive.
            If m_bAltSort Then
                Return String.Compare(item2.SubItems(mColumn).Text.Trim, item1.SubItems(mColumn).Text.Trim)
            Else
                Return String.Compare(item1.SubItems(mColumn).Text.Trim, item2.SubItems(mColumn).Text.Trim)
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the 1-based position of the first Common.Months entry whose first three letters
    ''' match, ignoring case; a match on the third entry gives 3, and no match gives 0, so unknown
    ''' text ranks before every month.
    ''' </summary>
    Private Function MonthNumber(ByVal str As String) As Integer
        Dim count As Integer

        For count = 0 To Common.Months.Length - 1
            If str.Substring(0, 3).ToUpper = Common.Months(count).Substring(0, 3).ToUpper Then Return count + 1
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Same lookup against Common.Days: the 1-based position of the first match, or 0 when nothing
    ''' matches.
    ''' </summary>
    Private Function DayNumber(ByVal str As String) As Integer
        Dim count As Integer

        For count = 0 To Common.Days.Length - 1
            If str.Substring(0, 3).ToUpper = Common.Days(count).Substring(0, 3).ToUpper Then Return count + 1
        Next
        Return 0
    End Function

    Public Property column() As Integer
        Get
            Return mColumn
        End Get
        Set(ByVal Value As Integer)
            mColumn = Value
        End Set
    End Property

    Public Property AsDate() As Boolean
        Get
            Return mDate
        End Get
        Set(ByVal Value As Boolean)
            mDate = Value
        End Set
    End Property

    Public Property AsMonth() As Boolean
        Get
            Return mMonth
        End Get
        Set(ByVal v As Boolean)
            mMonth = v
        End Set
    End Property

    Public Property AsDay() As Boolean
        Get
            Return mDay
        End Get
        Set(ByVal v As Boolean)
            mDay = v
        End Set
    End Property

    ''' <summary>
    ''' When True, every mode returns the opposite of its default result.
    ''' </summary>
    Public Property AltSort() As Boolean
        Get
            Return m_bAltSort
        End Get
        Set(ByVal value As Boolean)
            m_bAltSort = value
        End Set
    End Property

End Class
