<Collection("Forms")>
Public Class AboutFormTests

    <Fact>
    Public Sub TimerFillsTheFiguresFromTheSettings()
        NewSettings()
        Globals.SettingsStore.WriteSetting(UiText.HoursSettingKey, 1234, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.MinutesSettingKey, "56789", -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.UsedMinutesSettingKey, 150, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.FreeMinutesSettingKey, 40000, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.CountOneSettingKey, 2500, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.CountTwoSettingKey, 7, -1, -1, -1)
        Using about = Opened(Of AboutForm)()
            Assert.True(about.RefreshTimer.Enabled)
            Pump(Function() about.UsedMinutesValue.Text <> "0", 5000)
            Assert.Equal((1234).ToString("#,##0"), about.HoursValue.Text)
            Assert.Equal((56789).ToString("#,##0"), about.MinutesValue.Text)
            Assert.Equal("2:30", about.UsedMinutesValue.Text)
            Assert.Equal("666:40", about.FreeMinutesValue.Text)
            Assert.Equal((2500).ToString("#,##0"), about.CountValueOne.Text)
            Assert.Equal("7", about.CountValueTwo.Text)
            Assert.StartsWith(UiText.VersionPrefix, about.VersionLabel.Text)
            Assert.Equal(Application.ProductName, about.ProductLabel.Text)
            about.Hide()
            Assert.False(about.RefreshTimer.Enabled)
        End Using
    End Sub

    ' No run may reach the internet: the link opens an address on this machine (or, with no browser, says so).
    <Fact>
    Public Sub WebsiteLinkOpensAnAddressOnThisMachine()
        Assert.True(New Uri(Globals.DefaultArtistName).IsLoopback)
        Using about = Opened(Of AboutForm)()
            Dim shown = WithDialogs(Sub() Raise(about.WebsiteLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.WebsiteLink.Links(0))))
            Assert.All(shown, Sub(text) Assert.EndsWith(UiText.NoInternetMessage, text))
        End Using
    End Sub

    <Fact>
    Public Sub MoreAndLessShowAndHideTheExtraPanel()
        Using about = Opened(Of AboutForm)()
            Raise(about.DetailsToggleLink, "OnClick", EventArgs.Empty)
            Assert.True(about.ExtraPanel.Visible)
            Assert.Equal(292, about.Height)
            Assert.Equal(UiText.FewerText, about.DetailsToggleLink.Text)
            Raise(about.DetailsToggleLink, "OnClick", EventArgs.Empty)
            Assert.False(about.ExtraPanel.Visible)
            Assert.Equal(244, about.Height)
            Assert.Equal(UiText.MoreText, about.DetailsToggleLink.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClickEscapeAndClosingHideOtherKeysGoToTheMainWindow()
        Using about = Opened(Of AboutForm)()
            Raise(about.NoticeLabel, "OnClick", EventArgs.Empty)
            Assert.False(about.Visible)
            AssertEscapeAndClosingHide(about)
            about.Show()
            Dim key As New KeyEventArgs(Keys.F5)
            Globals.PendingKeyEvents.Clear()
            Raise(about, "OnKeyDown", key)
            Assert.True(about.Visible)
            Assert.Same(key, Globals.PendingKeyEvents.Dequeue())
        End Using
    End Sub

End Class
