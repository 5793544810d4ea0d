' An about window that, while visible, rereads product details and stored usage figures on each
' timer tick and shows them in labels. VisibleChanged starts and stops the timer, so the settings
' store is only read while the window is shown. Escape, clicks on the form or its labels, and user
' closing all hide the window instead of closing it, so the single instance and its expanded flag
' survive between showings. Other keys are queued in a shared global queue. A toggle link switches
' between a compact layout and a taller one that shows an extra panel.
Partial Public Class AboutForm

#Region " Class Members "

    ''' <summary>
    ''' Remembers whether the extra panel is shown. Only SetExpandedInfo writes it, and the toggle
    ''' link reads it to choose the opposite state.
    ''' </summary>
    Private mblnExpandedInku As Boolean = False

#End Region ' Class Members

#Region " Form Event Handlers "

    Private Sub WebsiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Globals.Utility.OpenUrl(Globals.DefaultArtistName)
    End Sub

    Private Sub AboutForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Hide()
    End Sub

    Private Sub AboutForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so this instance stays alive and is only hidden. The next
        ' Show reuses it with its expanded state kept.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub AboutForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Hide()
        Else
            ' Keys other than Escape are not handled here but are enqueued in
            ' Globals.PendingKeyEvents, so they are not lost while this window has focus.
            Globals.PendingKeyEvents.Enqueue(e)
        End If

    End Sub

    Private Sub AboutForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Each Show re-enables the timer and each Hide disables it, so no ticks fire while the
        ' window is hidden.
        RefreshTimer.Enabled = Me.Visible

    End Sub

    ''' <summary>
    ''' Every tick rereads all values, so figures changed elsewhere appear within one timer
    ''' interval. Val turns the stored text into a number, and text that does not start with a
    ''' number becomes 0.
    ''' </summary>
    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ProductLabel.Text = Globals.Utility.GetProductName()
        VersionLabel.Text = UiText.VersionPrefix & Globals.Utility.GetVersionText()
        CopyrightLabel.Text = My.Application.Info.Copyright
        DescriptionLabel.Text = My.Application.Info.Description
        Dim settingValue As Object = Val(Globals.SettingsStore.ReadSetting(UiText.HoursSettingKey, -1, -1, -1))
        HoursValue.Text = Globals.Utility.FormatThousands(settingValue)
        settingValue = Globals.SettingsStore.ReadSetting(UiText.MinutesSettingKey, -1, -1, -1)
        MinutesValue.Text = Globals.Utility.FormatThousands(settingValue)
        ' Minutes become milliseconds, for example 90 becomes 5,400,000. CLng holds them well
        ' beyond the 35,791 minutes that an Integer holds.
        Dim msString As String = Globals.Utility.FormatDuration(CLng(Val(Globals.SettingsStore.ReadSetting(UiText.UsedMinutesSettingKey, -1, -1, -1)) * 60000), Globals.HoursDisplayMode.Always, False)
        ' Keeps all but the last three characters of the formatted duration. The text must be at
        ' least three characters long, because Mid raises an error for a negative length.
        UsedMinutesValue.Text = Mid(msString, 1, Len(msString) - 3)
        msString = Globals.Utility.FormatDuration(CLng(Val(Globals.SettingsStore.ReadSetting(UiText.FreeMinutesSettingKey, -1, -1, -1)) * 60000), Globals.HoursDisplayMode.Always, False)
        FreeMinutesValue.Text = Mid(msString, 1, Len(msString) - 3)
        ' Both counters go through Val before formatting, so a missing or non-numeric setting is
        ' shown as 0.
        CountValueOne.Text = Globals.Utility.FormatThousands(Val(Globals.SettingsStore.ReadSetting(UiText.CountOneSettingKey, -1, -1, -1)))
        CountValueTwo.Text = Globals.Utility.FormatThousands(Val(Globals.SettingsStore.ReadSetting(UiText.CountTwoSettingKey, -1, -1, -1)))
    End Sub

    ''' <summary>
    ''' Like the other label, picture and banner handlers, this hides the form rather than closing
    ''' it, keeping the instance and its state as FormClosing does.
    ''' </summary>
    Private Sub ProductLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductLabel.Click
        Me.Hide()
    End Sub

    Private Sub VersionLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionLabel.Click
        Me.Hide()
    End Sub

    Private Sub CopyrightLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyrightLabel.Click
        Me.Hide()
    End Sub

    Private Sub DetailLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailLabel.Click
        Me.Hide()
    End Sub

    Private Sub LogoPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoPicture.Click
        Me.Hide()
    End Sub

    Private Sub TopBanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopBanner.Click
        Me.Hide()
    End Sub

    Private Sub DescriptionLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionLabel.Click
        Me.Hide()
    End Sub

    Private Sub NoticeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoticeLabel.Click
        Me.Hide()
    End Sub

    Private Sub StatusLabelTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabelTop.Click
        Me.Hide()
    End Sub

    Private Sub HideForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub StatusLabelMiddle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabelMiddle.Click
        Me.Hide()
    End Sub

    Private Sub StatusLabelBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabelBottom.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets the panel visibility, the stored flag, the form height and the link caption together so
    ''' they never disagree. The expanded form is 292 tall and the compact one 244, which makes 48
    ''' more pixels of height for ExtraPanel.
    ''' </summary>
    Private Sub SetExpandedInfo(ByVal bpDisplayAdvanced As Boolean)
        ExtraPanel.Visible = bpDisplayAdvanced
        mblnExpandedInku = bpDisplayAdvanced

        If bpDisplayAdvanced Then
            Me.Height = 292
            DetailsToggleLink.Text = UiText.FewerText
        Else
            Me.Height = 244
            DetailsToggleLink.Text = UiText.MoreText
        End If
    End Sub

    ''' <summary>
    ''' Passes the opposite of the stored flag to SetExpandedInfo. Because closing only hides the
    ''' form, the chosen layout is still in place on the next Show.
    ''' </summary>
    Private Sub DetailsToggleLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToggleLink.Click
        If mblnExpandedInku Then
            SetExpandedInfo(False)
        Else
            SetExpandedInfo(True)
        End If
    End Sub

#End Region ' Form Event Handlers

End Class
