Imports Xunit
Imports gen.setting
Imports gen.registry

Public Class settingTests
    Public Sub New()
        registryFunc.Delete("setting", Nothing)
    End Sub

    <Fact>
    Sub SettingsGiveTheirDefaultWhenNothingIsStored()
        Assert.Equal(300, settingFunc.BumpLimit)
        Assert.False(settingFunc.ShowNotes)
        Assert.True(settingFunc.UseRandomDelay)
        Assert.Equal("up", settingFunc.BumpText)
    End Sub

    <Fact>
    Sub SettingsReadBackWhatWasWritten()
        settingFunc.BumpLimit = 42
        settingFunc.ShowNotes = True
        settingFunc.UseRandomDelay = False
        settingFunc.BumpText = "bump"
        Assert.Equal(42, settingFunc.BumpLimit)
        Assert.True(settingFunc.ShowNotes)
        Assert.False(settingFunc.UseRandomDelay)
        Assert.Equal("bump", settingFunc.BumpText)
    End Sub
End Class
