''' <summary>
''' Checks GregToHeb's text and month number, Tishrei1 against the .NET Hebrew calendar, and
''' fGimatria's numerals.
''' </summary>
Public Class HebrewCalendarTests
    <Fact>
    Sub AdarIsAdarAlefAndBetOnlyInALeapYear()
        Dim year, month, day As Integer
        ' 5784 is a leap year, so Adar splits into אדר א and אדר ב, and אדר ב is month 7 counted
        ' from Tishrei; 5785 has a single אדר.
        Assert.Equal("טו אדר ב תשפ""ד", HebrewCalendar.GregToHeb(New Date(2024, 3, 25), year, month, day))
        Assert.Equal(7, month)
        Assert.Equal("יד אדר א תשפ""ד", HebrewCalendar.GregToHeb(New Date(2024, 2, 23), year, month, day))
        Assert.Equal("יד אדר תשפ""ה", HebrewCalendar.GregToHeb(New Date(2025, 3, 14), year, month, day))
    End Sub

    <Fact>
    Sub RoshHashanaIsPostponedAsTheCalendarRules()
        Dim calendar As New Globalization.HebrewCalendar
        ' Four hundred years are compared; .NET's HebrewCalendar counts month 1 as Tishrei.
        For year As Integer = 5600 To 5999
            Assert.Equal(calendar.ToDateTime(year, 1, 1, 0, 0, 0, 0), HebrewCalendar.Tishrei1(year))
        Next
    End Sub

    <Fact>
    Sub FifteenAndSixteenAreWrittenTetVavAndTetZayin()
        Assert.Equal("ט""ו", HebrewCalendar.fGimatria(15))
        Assert.Equal("ט""ז", HebrewCalendar.fGimatria(16))
        Assert.Equal("ז טבת תשט""ו", HebrewCalendar.GregToHeb(New Date(1955, 1, 1), 0, 0, 0))
        Assert.Equal("יט טבת תשט""ז", HebrewCalendar.GregToHeb(New Date(1956, 1, 3), 0, 0, 0))
    End Sub
End Class
