''' <summary>The rules of myModule that the bill, its print and its searches rest on.</summary>
Public Class ModuleTests

    <Fact>
    Public Sub ThaiBahtReadsAmountsAsPrintedOnBills()
        ' Zero still reads as a full "zero baht" amount, and 21 and 101 check that the last
        ' one-digit is read as the special unit word rather than the plain word for one.
        Assert.Equal("ศูนย์บาทถ้วน", ThaiBaht(0))
        Assert.Equal("ยี่สิบเอ็ดบาทถ้วน", ThaiBaht(21))
        Assert.Equal("หนึ่งร้อยเอ็ดบาทถ้วน", ThaiBaht(101))
        Assert.Equal("หนึ่งล้านบาทถ้วน", ThaiBaht(1000000))
        ' The 0.5 in 1234.5 comes out as fifty satang rather than "exactly", so the fraction is
        ' read as hundredths of a baht.
        Assert.Equal("หนึ่งพันสองร้อยสามสิบสี่บาทห้าสิบสตางค์", ThaiBaht(1234.5D))
    End Sub

    <Fact>
    Public Sub RunDigitPadsToTheSetDigits()
        ' myRunDigit is a string holding the width, so "5" turns 42 into five characters with
        ' three leading zeros.
        myRunDigit = "5"
        Assert.Equal("00042", RunDigit(42))
    End Sub

    <Fact>
    Public Sub ModeTitlesRoundTrip()
        ' SwitchMode turns the Add title into the Edit title, and switching twice gives back the
        ' same string, so the mode can be toggled freely.
        Dim add = SetMode("Bill", "Add")
        Assert.Equal("A", ChkMode(add))
        Assert.Equal(SetMode("Bill", "Edit"), SwitchMode(add))
        Assert.Equal("E", ChkMode(SwitchMode(add)))
        Assert.Equal(add, SwitchMode(SwitchMode(add)))
    End Sub

    <Fact>
    Public Sub DatesAreGregorianAndFollowTheDatabaseType()
        ' The database type and culture are module and thread state, saved here and put back in
        ' Finally so later tests are not affected.
        Dim saved = myDatabasetype
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            ' th-TH uses the Buddhist calendar by default, so getting 2024 rather than 2567 shows
            ' that the dates are written in Gregorian whatever the culture.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("th-TH")
            Assert.Equal("2024-03-07", CheckDate(#3/7/2024#))
            myDatabasetype = 0
            ' Database type 0 gets a #month/day/year# literal, while type 2 gets a quoted
            ' year-month-day string.
            Assert.Equal("#03/07/2024#", SeekDate(#3/7/2024#))
            myDatabasetype = 2
            Assert.Equal("'2024-03-07'", SeekDate(#3/7/2024#))
        Finally
            myDatabasetype = saved
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
