Imports VGHelper

Public Class FormatTests

    ' Bank files write amounts with implied decimals, or with a separator and leading spaces.
    <Fact>
    Public Sub AmountsFillTheirFieldWithImpliedOrWrittenDecimals()
        Assert.Equal("0000000012345", DBFunkcije.BrojVodeceNule(123.45D, 13, 2, False, ""))
        Assert.Equal("     123.45", DBFunkcije.BrojVodecePraznine(123.45D, 11, 2, True, "."))
        Assert.Equal("00042", DBFunkcije.BrojVodeceNule(42, 5))
        Assert.Equal("0000000000", DBFunkcije.BrojVodeceNule(DBNull.Value, 10))
    End Sub

    ' A code typed as "12 - Plaća 2010" is looked up by its first number only; True keeps every digit.
    <Fact>
    Public Sub FirstNumberOfACodeIsTakenWithoutTheRest()
        Assert.Equal("12", DBFunkcije.IzvuciSamoBrojke("12 - Plaća 2010", False))
        Assert.Equal("122010", DBFunkcije.IzvuciSamoBrojke("12 - Plaća 2010", True))
    End Sub

    ' The check digit follows the OIB rule (ISO 7064 MOD 11,10) that the employee form checks.
    <Fact>
    Public Sub CheckDigitCompletesAValidOib()
        Assert.Equal("0", Razno.KontrolniBroj("6943515153"))
    End Sub

    ' Half-time work counts half, a benefit factor of 1.25 stretches it: 2 years brought in plus
    ' one year at 20 of 40 hours and factor 1.25 gives 2 years 7 months 15 days.
    <Fact>
    Public Sub ServiceAddsPartTimeAndBenefitedPeriods()
        Dim years, months, days As Integer
        VGOD.UkupanRadniStaz(2, 0, 0, #1/1/2020#, #12/31/2020#, 20, 40, 1.25D, years, months, days)
        Assert.Equal({2, 7, 15}, {years, months, days})
    End Sub

End Class
