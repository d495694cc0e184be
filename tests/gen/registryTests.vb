Imports Xunit
Imports gen.registry

Public Class registryTests
    <Fact>
    Sub WriteReadDeleteRoundTrip()
        Dim d As New Date(2027, 3, 4, 5, 6, 7)
        registryFunc.Write(Of Date)("account\a@b.c", "expdate", d)
        registryFunc.Write(Of String)("account\a@b.c", "name", "Ann")
        Assert.Equal(d, registryFunc.Read(Of Date)("account\a@b.c", "expdate", Nothing, True))
        Assert.Equal("Ann", registryFunc.Read(Of String)("account\a@b.c", "name", Nothing, True))

        registryFunc.Delete("account\a@b.c", "name")
        Assert.Equal("none", registryFunc.Read(Of String)("account\a@b.c", "name", "none", False))
        Assert.Equal(d, registryFunc.Read(Of Date)("account\a@b.c", "expdate", Nothing, True))

        registryFunc.Delete("account\a@b.c", Nothing)
        Assert.Equal(Date.MinValue, registryFunc.Read(Of Date)("account\a@b.c", "expdate", Nothing, True))
    End Sub

    <Fact>
    Sub StoredTextThatIsNoDateGivesTheDefaultOnlyWhenSafe()
        registryFunc.Write(Of String)("account\x@y.z", "expdate", "not a date")
        Assert.Equal(Date.MinValue, registryFunc.Read(Of Date)("account\x@y.z", "expdate", Nothing, True))
        Assert.Throws(Of InvalidCastException)(Function() registryFunc.Read(Of Date)("account\x@y.z", "expdate", Nothing, False))
    End Sub
End Class
