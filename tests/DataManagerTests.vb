Imports Clinic.BLL

Public Class DataManagerTests
    <Fact>
    Public Sub Conversions_GiveTheDefaultForNothingDBNullAndBadText()
        ' Each conversion falls back to the given default for Nothing, for DBNull or for text that
        ' does not parse. With no default given, the integer falls back to 0 and the date to
        ' Date.MinValue.
        Assert.Equal(7, DataManager.ConvertToInteger(Nothing, 7))
        Assert.Equal(7, DataManager.ConvertToInteger(DBNull.Value, 7))
        Assert.Equal(0, DataManager.ConvertToInteger("abc"))
        Assert.Equal(-1D, DataManager.ConvertToDecimal("abc", -1D))
        Assert.Equal("-", DataManager.ConvertToString(DBNull.Value, "-"))
        Assert.True(DataManager.ConvertToBoolean(DBNull.Value, True))
        Assert.Equal(Date.MinValue, DataManager.ConvertToDateTime(DBNull.Value))
    End Sub

    <Fact>
    Public Sub Numbers_ComeFromNumericTypesAndGroupedText()
        Assert.Equal(12, DataManager.ConvertToInteger(12L))
        Assert.Equal(12, DataManager.ConvertToInteger(12D))
        ' Group separators are accepted, so "1,250" gives 1250 and "1,250.50" gives 1250.5.
        ' Amounts therefore compare as numbers, so 900 is less than 1250, which would not hold for
        ' the text.
        Assert.Equal(1250, DataManager.ConvertToInteger("1,250"))
        Assert.Equal(1250.5D, DataManager.ConvertToDecimal("1,250.50"))
        Assert.Equal(3.25D, DataManager.ConvertToDecimal(3.25R))
        Assert.True(DataManager.ConvertToDecimal("900.00") < DataManager.ConvertToDecimal("1,250.00"))
    End Sub

    <Fact>
    Public Sub BooleansAndDates_ReadAsTheColumnsHoldThem()
        Assert.True(DataManager.ConvertToBoolean(True, False))
        Assert.True(DataManager.ConvertToBoolean(1, False))
        ' The text "False" reads as False even with True as the default, and the Integer 1 reads
        ' as True.
        Assert.False(DataManager.ConvertToBoolean("False", True))
        Dim tDate As New Date(2024, 2, 29, 13, 5, 0)
        Assert.Equal(tDate, DataManager.ConvertToDateTime(tDate))
        ' A date must survive a round trip through its ToString text in the current culture, down
        ' to the minute.
        Assert.Equal(tDate, DataManager.ConvertToDateTime(tDate.ToString()))
    End Sub
End Class
