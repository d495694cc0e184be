Imports Xunit
Imports gen.general

Public Class generalTests

    <Fact>
    Sub VersionToNumberOrdersVersions()
        Assert.True(generalFunc.VersionToNumber("1.10.0.0") > generalFunc.VersionToNumber("1.9.0.0"))
        Assert.True(generalFunc.VersionToNumber("2.0") > generalFunc.VersionToNumber("1.99.99.99"))
        Assert.Equal(generalFunc.VersionToNumber("7.0"), generalFunc.VersionToNumber("7.0.0.0"))
    End Sub

    <Fact>
    Sub GenKeyDateKeysAreUniqueAndOrdered()
        Dim keys = Enumerable.Range(0, 1000).Select(Function(i) generalFunc.GenKeyDate("ads")).ToList
        Assert.Equal(keys.Count, keys.Distinct.Count)
        Assert.All(keys, Sub(k) Assert.StartsWith("ads", k))
        Assert.Equal(keys, keys.OrderBy(Function(k) k, StringComparer.Ordinal).ToList)
    End Sub

    <Fact>
    Sub BGFuncCallsBackWithTheResultOnTheUIThread()
        Using f As New Form
            f.Show()
            Dim ui = Threading.Thread.CurrentThread.ManagedThreadId
            Dim worker = -1, callback = -1, result = 0
            generalFunc.BGFunc(Of Integer, Integer)(Function(x)
                                                         worker = Threading.Thread.CurrentThread.ManagedThreadId
                                                         Return x * 2
                                                     End Function,
                                                     Sub(r)
                                                         result = r
                                                         callback = Threading.Thread.CurrentThread.ManagedThreadId
                                                     End Sub, 21, Nothing)
            Dim deadline = Now.AddSeconds(10)
            While callback = -1 AndAlso Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            End While
            Assert.Equal(42, result)
            Assert.Equal(ui, callback)
            Assert.NotEqual(ui, worker)
        End Using
    End Sub
End Class
