<Collection("Forms")>
Public Class AboutFormTests

    Private Shared Function OpenAbout() As AboutForm
        Dim about As New AboutForm
        about.Show()
        Application.DoEvents()
        Return about
    End Function

    <Fact>
    Public Sub TimerFillsTheFiguresFromTheSettings()
        Globals.RegistryBase = "Software\DJTest\" & Guid.NewGuid().ToString("N")
        Globals.SettingsStore.WriteSetting(UiText.HoursSettingKey, 1234, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.MinutesSettingKey, "56789", -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.UsedMinutesSettingKey, 150, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.FreeMinutesSettingKey, 45, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.CountOneSettingKey, 2500, -1, -1, -1)
        Globals.SettingsStore.WriteSetting(UiText.CountTwoSettingKey, 7, -1, -1, -1)
        Using about = OpenAbout()
            Assert.True(about.RefreshTimer.Enabled)
            Dim until = Now.AddSeconds(5)
            While about.UsedMinutesValue.Text = "0" AndAlso Now < until
                Application.DoEvents()
            End While
            Assert.Equal((1234).ToString("#,##0"), about.HoursValue.Text)
            Assert.Equal((56789).ToString("#,##0"), about.MinutesValue.Text)
            Assert.Equal("2:30", about.UsedMinutesValue.Text)
            Assert.Equal("0:45", about.FreeMinutesValue.Text)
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
        Using about = OpenAbout()
            Dim shown = WithDialogs(Sub() Raise(about.WebsiteLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.WebsiteLink.Links(0))))
            Assert.All(shown, Sub(text) Assert.EndsWith(UiText.NoInternetMessage, text))
        End Using
    End Sub

    <Fact>
    Public Sub MoreAndLessShowAndHideTheExtraPanel()
        Using about = OpenAbout()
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
        Using about = OpenAbout()
            Raise(about.NoticeLabel, "OnClick", EventArgs.Empty)
            Assert.False(about.Visible)
            AssertEscapeAndClosingHide(about)
            about.Show()
            Dim key As New KeyEventArgs(Keys.F5)
            Globals.PendingDeletes.Clear()
            Raise(about, "OnKeyDown", key)
            Assert.True(about.Visible)
            Assert.Same(key, Globals.PendingDeletes.Dequeue())
        End Using
    End Sub

End Class
