Namespace ValreVia
Public Class ModulesDataTests

    <Fact>
    Public Sub ReLoadDetailDataClearsWhatTheFamilyDoesNotFill()
        Dim Data As New ModulesData
        Data.ReLoadDetailData(3)
        ' Loading family 3 and then 0 checks that no DefineOptions row for offset 19 is left over
        ' from family 3.
        Data.ReLoadDetailData(0)
        Assert.Equal("Length (OM3)", Data.Properties(19))
        For Index As Integer = 0 To 64
            Assert.Null(Data.DefineOptions(19, Index))
        Next

        ' Family 4 fills nothing, so every property must be empty and every table array empty.
        Data.ReLoadDetailData(4)
        For Offset As Integer = 0 To 127
            Assert.Equal("", Data.Properties(Offset))
            Assert.Empty(Data.Options(Offset))
            Assert.Empty(Data.Values(Offset))
        Next
    End Sub

    <Fact>
    Public Sub EveryCodeHasItsDescription()
        Dim Data As New ModulesData
        For Family As Integer = 0 To 3
            Data.ReLoadDetailData(Family)
            For Offset As Integer = 0 To 127
                ' DecodeRow looks up Options by a position found in Values, so the two arrays must
                ' have equal lengths.
                Assert.Equal(Data.Values(Offset).Length, Data.Options(Offset).Length)
            Next
        Next
    End Sub
End Class
End Namespace
