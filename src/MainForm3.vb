Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

Partial Public Class MainForm3

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The start-up runs from here until InitializeApplication clears AutoAdvance; the layout's own
        ' resize saves no size and lays out no grid meanwhile.
        Globals.AutoAdvance = True
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, never from the finalizer; the base
        ' form always disposes afterwards.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' The key-capture window that ShowTrackMenu opens on a right click of a command's control.
    ''' </summary>
    Private ReadOnly SessionHistory2 As New KeyCaptureForm

    ''' <summary>
    ''' Each deck's adjustment range, which SetAdjustmentRange stores, is kept from the last session. At a first
    ''' start this runs before WriteDefaultSettings stores the default range (32, under DeviceVolume and
    ''' AudioOutputVolume), so a deck with none stored starts at that default.
    ''' </summary>
    Private Sub InitializeVariables()
        For deck As Integer = 0 To 1
            Globals.ChannelAdjustmentRanges(deck) = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.VolumeSettingKey, deck, -1, -1)))
            If Globals.ChannelAdjustmentRanges(deck) = 0 Then Globals.ChannelAdjustmentRanges(deck) = 32
        Next
    End Sub

    ''' <summary>
    ''' The option and mixer menus show their stored choices from the start.
    ''' </summary>
    Private Sub InitializeMenus()
        RefreshMenuChecks()
        RefreshOptionMenus()
    End Sub

    ''' <summary>
    ''' The stored configuration: the attenuation the deck volumes ease towards when it is on.
    ''' </summary>
    Private Sub LoadConfigFile()
        LoadErrorCountSetting()
    End Sub

    ''' <summary>
    ''' Puts the controls in step with the session: the master slider shows the master volume, the
    ''' empty decks stand at full volume, and the list chosen last time is selected again.
    ''' </summary>
    Private Sub ApplySettings()
        VolumeTrackBar3.Value = Math.Max(VolumeTrackBar3.Minimum, Math.Min(VolumeTrackBar3.Maximum, Globals.DefaultDurationMs))
        Deck1VolumeTrackBar.Value = Deck1VolumeTrackBar.Maximum
        Deck2VolumeTrackBar.Value = Deck2VolumeTrackBar.Maximum
        Dim listIndex As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.SelectedTabKey, -1, -1, -1)))
        If listIndex >= 0 And listIndex < Globals.MainTabs.TabCount Then
            Globals.MainTabs.SelectedIndex = listIndex
        End If
    End Sub

    ''' <summary>
    ''' Restores the window size that OnFormResize saved.
    ''' </summary>
    Private Sub ApplyLayout()
        Dim savedWidth As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.FormWidthKey, -1, -1, -1)))
        Dim savedHeight As Integer = CInt(Val(Globals.SettingsStore.ReadSetting(UiText.FormHeightKey, -1, -1, -1)))
        If savedWidth > 0 And savedHeight > 0 Then
            Me.Size = New Size(savedWidth, savedHeight)
        End If
    End Sub

    ''' <summary>
    ''' The cover-art menu gets one entry per list, captioned like the list's tab, with the current
    ''' list checked.
    ''' </summary>
    Private Sub SetupContextMenus()
        For listIndex As Integer = 0 To UBound(Globals.ListTabs)
            Dim item As ToolStripMenuItem = CType(Globals.MainContextMenu.Items(listIndex), ToolStripMenuItem)
            item.Text = Globals.ListTabs(listIndex).Text
            item.Checked = (listIndex = Globals.MainTabs.SelectedIndex)
        Next
    End Sub

    ''' <summary>
    ''' Once the window is on screen its panels have their real sizes: the button grid and the
    ''' deck titles are fitted to them.
    ''' </summary>
    Private Sub UpdateLayout()
        LayoutPlaylistButtons()
        UpdateBothPanels()
    End Sub
End Class
