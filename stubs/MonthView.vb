' Stand-in for a third-party calendar control that no package registry serves. It is WinForms'
' own MonthCalendar with the colour and padding properties the designer sets, the week start as a
' DayOfWeek and a SelectionChanged event raised whenever the selected date changes.
Namespace System.Windows.Forms.Calendar

    Public Class MonthView
        Inherits MonthCalendar

        Public Event SelectionChanged As EventHandler

        Public Property ArrowsColor As Color
        Public Property ArrowsSelectedColor As Color
        Public Property DayBackgroundColor As Color
        Public Property DayGrayedText As Color
        Public Property DaySelectedBackgroundColor As Color
        Public Property DaySelectedColor As Color
        Public Property DaySelectedTextColor As Color
        Public Property MonthTitleColor As Color
        Public Property MonthTitleColorInactive As Color
        Public Property MonthTitleTextColor As Color
        Public Property MonthTitleTextColorInactive As Color
        Public Property TodayBorderColor As Color
        Public Property ItemPadding As Padding

        ''' <summary>Handed on to MonthCalendar, whose Day enum starts at Monday = 0.</summary>
        Public Shadows Property FirstDayOfWeek As DayOfWeek
            Get
                Return CType((MyBase.FirstDayOfWeek + 1) Mod 7, DayOfWeek)
            End Get
            Set(value As DayOfWeek)
                MyBase.FirstDayOfWeek = CType((value + 6) Mod 7, Day)
            End Set
        End Property

        Protected Overrides Sub OnDateChanged(e As DateRangeEventArgs)
            MyBase.OnDateChanged(e)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
