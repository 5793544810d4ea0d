Imports System.Drawing.Imaging
Imports System.Drawing.Printing

<Collection("Forms")>
Public Class ButtonGridFormTests

    ' Fresh settings; Q (81) runs binding 210, Ctrl+W (87) binding 211. Only the text option (OptionKey12) is on.
    Private Shared Function OpenViewer() As ButtonGridForm
        NewSettings()
        Globals.SettingsStore.WriteSetting(UiText.OptionKey12, True, -1, -1, -1)
        Bind(210, Globals.KeyCodes.ComposeKeyCode(81, False, False, False), "Cue deck A")
        Bind(211, Globals.KeyCodes.ComposeKeyCode(87, True, False, False), "Stop all")
        Return Opened(Of ButtonGridForm)()
    End Function

    Private Shared Sub Bind(ByVal index As Integer, ByVal code As Integer, ByVal command As String)
        Globals.KeyBindings(index) = command
        Globals.SettingsStore.WriteSetting(UiText.KeyShortcutList, code, index, -1, -1)
    End Sub

    Private Shared Function Options(ByVal viewer As ButtonGridForm) As CheckBox()
        Return {viewer.OptionCheckBox7, viewer.OptionCheckBox9, viewer.OptionCheckBox8, viewer.OptionCheckBox13, viewer.OptionCheckBox12, viewer.OptionCheckBox11, viewer.ShowTitleCheckBox, viewer.OptionCheckBox14, viewer.OptionCheckBox10}
    End Function

    <Fact>
    Public Sub EachKeyShowsTheCommandBoundToIt()
        Using viewer = OpenViewer()
            Assert.Equal("Cue deck A", viewer.ActionButton5.Text)
            Assert.Equal("Cue deck A", viewer.HintToolTip.GetToolTip(viewer.ActionButton5))
            Assert.True(viewer.ActionButton5.Visible)
            Assert.Equal("", viewer.ActionButton4.Text)
            Assert.False(viewer.ActionButton4.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ModifierOptionShowsItsBindingsAndOptionsSurviveAReopen()
        Dim wanted() As Boolean = {True, False, True, True, False, False, True, False, True}
        Using viewer = OpenViewer()
            viewer.OptionCheckBox7.Checked = True
            Assert.Equal("Stop all", viewer.ActionButton4.Text)
            Assert.False(viewer.ActionButton5.Visible)
            Assert.True(viewer.OptionCheckBox5.Visible)
            For i = 0 To 8
                Options(viewer)(i).Checked = wanted(i)
            Next
        End Using
        Using reopened As New ButtonGridForm
            reopened.Show()
            Assert.Equal(wanted, Options(reopened).Select(Function(box) box.Checked).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub UnboundHiddenAndExtraKeysFollowTheirOptions()
        Using viewer = OpenViewer()
            Dim f13 = viewer.ActionButton01, w = viewer.ActionButton4
            Assert.False(viewer.ActionButton71.Visible)
            viewer.OptionCheckBox14.Checked = True
            Assert.True(w.Visible)
            Assert.False(f13.Visible)
            viewer.OptionCheckBox13.Checked = True
            Assert.True(f13.Visible)
            Assert.Equal(Color.White, w.BackColor)
            viewer.ShowTitleCheckBox.Checked = True
            Assert.Equal(Color.Gray, w.BackColor)
            Assert.Equal(Color.White, viewer.ActionButton5.BackColor)
            viewer.OptionCheckBox12.Checked = False
            Assert.Equal("", viewer.ActionButton5.Text)
            viewer.OptionCheckBox10.Checked = True
            Assert.True(viewer.ActionButton71.Visible)
            Assert.True(viewer.OptionCheckBox6.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub KeyClickTellsItsCodeAndCommand()
        Using viewer = OpenViewer()
            viewer.OptionCheckBox7.Checked = True
            Dim shown = WithDialogs(Sub() viewer.ActionButton4.PerformClick())
            Assert.Single(shown)
            Assert.StartsWith(UiText.KeyTitleLabel & "W", shown(0))
            Assert.Contains("Ctrl+W", shown(0))
            Assert.Contains("Stop all", shown(0))
        End Using
    End Sub

    <Fact>
    Public Sub PageMenuItemsSelectTheirPage()
        Using viewer = OpenViewer()
            viewer.CommandMenuItem12.PerformClick()
            Assert.Same(viewer.SecondTabPage, viewer.PageTabControl.SelectedTab)
            viewer.CommandMenuItem11.PerformClick()
            Assert.Same(viewer.FirstTabPage, viewer.PageTabControl.SelectedTab)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshShowsChangedBindings()
        Using viewer = OpenViewer()
            Bind(210, Globals.KeyCodes.ComposeKeyCode(81, False, False, False), "Load deck B")
            Assert.Equal("Cue deck A", viewer.ActionButton5.Text)
            viewer.CommandMenuItem10.PerformClick()
            Assert.Equal("Load deck B", viewer.ActionButton5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveImageWritesTheChosenFormatOnly()
        Dim folder = TempFolder()
        Using viewer = OpenViewer()
            ' Each save shows the file dialog; a file that can't be written (its name too long) is also reported.
            Dim save = Function(file As String) WithDialogs(Sub() viewer.SaveImageMenuItem.PerformClick(),
                            Sub(dialog)
                                Dim controls = AllControls(dialog)
                                controls.OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                controls.OfType(Of Button)().First(Function(button) button.Text = "Save").PerformClick()
                            End Sub).Count
            Assert.Equal(2, save(Path.Combine(folder, New String("k"c, 300) & ".jpg")))
            For Each pair In {Tuple.Create("keys.jpg", ImageFormat.Jpeg), Tuple.Create("keys.gif", ImageFormat.Gif), Tuple.Create("keys.BMP", ImageFormat.Bmp), Tuple.Create("keys.png", ImageFormat.Png)}
                Dim file = Path.Combine(folder, pair.Item1)
                Assert.Equal(1, save(file))
                If pair.Item2 Is ImageFormat.Png Then
                    Assert.False(IO.File.Exists(file))
                Else
                    Using saved = Image.FromFile(file)
                        Assert.Equal(pair.Item2.Guid, saved.RawFormat.Guid)
                        Assert.Equal(viewer.FirstTabPage.Size, saved.Size)
                    End Using
                End If
            Next
        End Using
        Directory.Delete(folder, True)
    End Sub

    ' No printer here: preview and print stop at Mono's InvalidPrinterException, which the handlers swallow;
    ' the page they would print is the capture PrintPage draws.
    <Fact>
    Public Sub PreviewAndPrintDrawTheCapturedPage()
        Using viewer = OpenViewer()
            WithDialogs(Sub() viewer.PrintPreviewMenuItem.PerformClick())
            Dim size = viewer.FirstTabPage.Size
            Using page As New Bitmap(size.Width + 20, size.Height + 20)
                Using g = Graphics.FromImage(page)
                    g.Clear(Color.Magenta)
                    Raise(viewer.DocumentToPrint, "OnPrintPage", New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, Nothing))
                End Using
                Assert.NotEqual(Color.Magenta.ToArgb(), page.GetPixel(size.Width \ 2, size.Height \ 2).ToArgb())
                Assert.Equal(Color.Magenta.ToArgb(), page.GetPixel(size.Width + 10, size.Height + 10).ToArgb())
            End Using
            WithDialogs(Sub() viewer.CommandMenuItem13.PerformClick())
            Assert.True(viewer.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PageSetupWorksOnTheDocumentsSettings()
        Using viewer = OpenViewer()
            Dim settings = viewer.DocumentToPrint.DefaultPageSettings
            WithDialogs(Sub() viewer.PageSetupMenuItem.PerformClick())
            Assert.Same(settings, viewer.PageSetupBox.PageSettings)
            Assert.Same(settings, viewer.DocumentToPrint.DefaultPageSettings)
        End Using
    End Sub

    <Fact>
    Public Sub CloseEscapeAndClosingHideTheViewer()
        Using viewer = OpenViewer()
            viewer.CloseMenuItem.PerformClick()
            Assert.False(viewer.Visible)
            AssertEscapeAndClosingHide(viewer)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeRearrangesTheKeys()
        Using viewer = OpenViewer()
            Dim before = viewer.ActionButton5.Bounds
            viewer.Size = New Size(viewer.Width * 2 \ 3, viewer.Height * 2 \ 3)
            Dim after = viewer.ActionButton5.Bounds
            Assert.InRange(after.Width, before.Width * 6 \ 10, before.Width * 7 \ 10)
            Assert.InRange(after.Left, before.Left * 6 \ 10, before.Left * 7 \ 10)
        End Using
    End Sub

End Class
