' Routes drag-and-drop on the main form through two shared routines. Every DragEnter and DragOver
' handler passes its event args to UpdateDragEffect, which decides the drop effect shown over the
' control. Every DragDrop handler passes the original sender and args on to HandleDrop. Before
' that call, each DragDrop handler reads the shared Globals.ActiveList and, when it is None,
' History or Suggest, clears the selection in the playlist view of the currently selected main
' tab. The handlers differ only in the control and event named in their Handles clause, so
' behavior changes belong in UpdateDragEffect, HandleDrop or the shared clear-then-drop pattern.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Drag Drop"
    ''' <summary>
    ''' In Windows Forms, DragDrop is raised only when the effect left by the last DragEnter or
    ''' DragOver is not None, so whatever UpdateDragEffect sets on e.Effect here decides whether a
    ''' drop over SecondaryDropButton can land.
    ''' </summary>
    Private Sub ForwardDragEvent01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SecondaryDropButton.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdLabel.DragDrop
        ' Only these three list kinds clear the selection before the drop. For example, with
        ' ActiveList = History the current tab's view is emptied of selected rows first, while any
        ' other kind leaves the user's selection for HandleDrop to see. VB's Or evaluates all
        ' three comparisons rather than stopping at the first match, which is harmless here
        ' because none of them has side effects.
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            ' The view is picked by the selected tab index, not by ActiveList, so with tab 2
            ' showing it is PlaylistViews(2) that loses its selection, whichever list is active.
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        ' The sender is passed through unchanged, so HandleDrop sees ThirdLabel rather than the
        ' form as the drop target.
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' DragEnter sets the initial effect when the pointer first crosses into ThirdLabel; without it
    ''' the cursor would show no-drop until the first DragOver.
    ''' </summary>
    Private Sub ForwardDragEvent02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdLabel.DragEnter
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' DragOver repeats while the pointer moves, so the effect is recomputed each time, for example
    ''' when the user presses or releases a modifier key mid-drag.
    ''' </summary>
    Private Sub ForwardDragEvent03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ThirdLabel.DragOver
        UpdateDragEffect(e)
    End Sub

    ''' <summary>
    ''' Same clear-then-drop order as the handler for FirstButton. Moving HandleDrop above the clear would
    ''' let it see the old selection.
    ''' </summary>
    Private Sub ClearSelectionDragEvent02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ContainerPanel.DragDrop
        ' Uses the same three-kind test and tab-based view lookup as every other DragDrop handler
        ' here; changing the kinds in one place means changing all of them to keep drops
        ' consistent across controls.
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)

    End Sub

    ''' <summary>
    ''' ContainerPanel gets its effect from the same routine as the controls, so the panel and what
    ''' sits on it show the same cursor.
    ''' </summary>
    Private Sub ForwardDragEvent04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ContainerPanel.DragEnter
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Recomputes the effect on each DragOver for ContainerPanel.
    ''' </summary>
    Private Sub ForwardDragEvent05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ContainerPanel.DragOver
        UpdateDragEffect(e)
    End Sub


    ''' <summary>
    ''' DragDrop for FourthLabel2: clears the selection for the three list kinds, then hands the
    ''' drop to HandleDrop.
    ''' </summary>
    Private Sub ClearSelectionDragEvent03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthLabel2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Effect for FourthLabel2 when a drag enters it.
    ''' </summary>
    Private Sub ForwardDragEvent06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthLabel2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FourthLabel2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' FifthLabel2's drop is handled further down by ClearSelectionDragEvent11; these two handlers
    ''' only set the effect.
    ''' </summary>
    Private Sub ForwardDragEvent08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthLabel2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthLabel2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' SeventhButton2's drop goes through ClearSelectionDragEvent12 below; here only the effect is
    ''' updated.
    ''' </summary>
    Private Sub ForwardDragEvent10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhButton2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhButton2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Dropping onto EighthButton2 follows the same clear-then-drop path; the button's own Click
    ''' behavior is not involved.
    ''' </summary>
    Private Sub ClearSelectionDragEvent04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EighthButton2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EighthButton2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EighthButton2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' NinthButton2 drop: same selection rule, then HandleDrop with NinthButton2 as sender.
    ''' </summary>
    Private Sub ClearSelectionDragEvent05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NinthButton2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NinthButton2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles NinthButton2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' TenthButton2 drop: same selection rule, then HandleDrop.
    ''' </summary>
    Private Sub ClearSelectionDragEvent06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TenthButton2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent16(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TenthButton2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent17(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TenthButton2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' SixthLabel2's drop is handled by ClearSelectionDragEvent15 below.
    ''' </summary>
    Private Sub ForwardDragEvent18(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthLabel2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent19(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthLabel2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' SeventhLabel2's drop is handled by ClearSelectionDragEvent14 below.
    ''' </summary>
    Private Sub ForwardDragEvent20(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhLabel2.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent21(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhLabel2.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' EleventhButton's drop is handled by ClearSelectionDragEvent13 below.
    ''' </summary>
    Private Sub ForwardDragEvent22(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EleventhButton.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent23(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EleventhButton.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' PrimaryDropButton drop: clears the selection only for None, History or Suggest, then
    ''' forwards to HandleDrop.
    ''' </summary>
    Private Sub ClearSelectionDragEvent07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PrimaryDropButton.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent24(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PrimaryDropButton.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent25(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PrimaryDropButton.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' A drop on PlayPauseButton runs only the shared drop path; nothing in this handler toggles
    ''' playback.
    ''' </summary>
    Private Sub ClearSelectionDragEvent08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlayPauseButton.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent26(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlayPauseButton.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent27(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlayPauseButton.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' DropHintLabel drop: same clear-then-drop sequence as the other targets.
    ''' </summary>
    Private Sub ClearSelectionDragEvent09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropHintLabel.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent28(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropHintLabel.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent29(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropHintLabel.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' DropStatusLabel drop: same clear-then-drop sequence as the other targets.
    ''' </summary>
    Private Sub ClearSelectionDragEvent10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropStatusLabel.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent30(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropStatusLabel.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent31(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropStatusLabel.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Completes FifthLabel2's handler set, whose DragEnter and DragOver appear earlier.
    ''' </summary>
    Private Sub ClearSelectionDragEvent11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FifthLabel2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Completes SeventhButton2's handler set, whose DragEnter and DragOver appear earlier.
    ''' </summary>
    Private Sub ClearSelectionDragEvent12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhButton2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Completes EleventhButton's handler set.
    ''' </summary>
    Private Sub ClearSelectionDragEvent13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EleventhButton.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Completes SeventhLabel2's handler set.
    ''' </summary>
    Private Sub ClearSelectionDragEvent14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SeventhLabel2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Completes SixthLabel2's handler set.
    ''' </summary>
    Private Sub ClearSelectionDragEvent15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles SixthLabel2.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Drop on PlaybackProgressBar takes the same path as drops on buttons and labels, so the
    ''' position of the drop on the bar plays no part here.
    ''' </summary>
    Private Sub ClearSelectionDragEvent16(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PlaybackProgressBar.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' TrackTitleLabel drop: same selection rule, then HandleDrop.
    ''' </summary>
    Private Sub ClearSelectionDragEvent17(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TrackTitleLabel.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    ''' <summary>
    ''' Effect for TrackTitleLabel on entry.
    ''' </summary>
    Private Sub ForwardDragEvent32(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TrackTitleLabel.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent33(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TrackTitleLabel.DragOver
        UpdateDragEffect(e)
    End Sub

    ''' <summary>
    ''' MainGroupBox drop: the group box itself receives drops, so the gaps between its child
    ''' controls also accept them, following the same selection rule.
    ''' </summary>
    Private Sub ClearSelectionDragEvent18(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MainGroupBox.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    ''' <summary>
    ''' Effect for MainGroupBox on entry.
    ''' </summary>
    Private Sub ForwardDragEvent34(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MainGroupBox.DragEnter
        UpdateDragEffect(e)
    End Sub

    ''' <summary>
    ''' Recomputes the effect on each DragOver for MainGroupBox, the last target in this set.
    ''' </summary>
    Private Sub ForwardDragEvent35(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MainGroupBox.DragOver
        UpdateDragEffect(e)
    End Sub
#End Region
End Class
