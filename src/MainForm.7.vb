Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Drag Drop"
    ''' <summary>
    ''' Each Handles clause needs its control declared WithEvents, so renaming or removing one of
    ''' these controls breaks the binding at compile time. DragOver fires again on every pointer
    ''' move, so the allowed effect is recomputed the whole time the pointer stays over the control,
    ''' not just once on entry.
    ''' </summary>
    Private Sub ForwardDragEvent01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡖᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Drop handler shared in shape by every target. It clears the selection of certain playlist
    ''' views first, then passes the drop on. The same body is repeated for each control below, so
    ''' any change to the rule has to be made in every copy.
    ''' </summary>
    Private Sub ClearSelectionDragEvent01(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gpa.DragDrop
        ' The test uses Or rather than OrElse, so all three comparisons always run. That costs
        ' nothing here because they are plain value checks. Only None, History and Suggest lead to
        ' a clear; any other active list keeps its selection through the drop.
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            ' The view cleared is the one on the selected main tab, not the control that received
            ' the drop. This relies on PlaylistViews holding one entry per tab, in the same order
            ' as MainTabs.
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        ' Clearing runs before this call, so HandleDrop sees the affected view with nothing
        ' selected. Sender is passed along so that one HandleDrop can serve every drop target and
        ' still tell them apart.
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Windows Forms raises DragDrop only when the effect last set during DragEnter or DragOver is
    ''' not None. UpdateDragEffect therefore decides whether the drop handlers below run at all.
    ''' </summary>
    Private Sub ForwardDragEvent02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gpa.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gpa.DragOver
        UpdateDragEffect(e)
    End Sub

    ''' <summary>
    ''' Same clear-then-drop order as the handler for gpa. Moving HandleDrop above the clear would
    ''' let it see the old selection.
    ''' </summary>
    Private Sub ClearSelectionDragEvent02(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gov.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)

    End Sub

    Private Sub ForwardDragEvent04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gov.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gov.DragOver
        UpdateDragEffect(e)
    End Sub


    ''' <summary>
    ''' Same rule as above. The view on the selected tab is cleared, whichever control takes the
    ''' drop.
    ''' </summary>
    Private Sub ClearSelectionDragEvent03(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goy.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goy.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goy.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gos.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gos.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles got.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles got.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent04(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠰᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠰᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠰᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Same rule as above. Drops on this control also clear the selected tab's view when the active
    ''' list is None, History or Suggest.
    ''' </summary>
    Private Sub ClearSelectionDragEvent05(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goz.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goz.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goz.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent06(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠤᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent16(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠤᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent17(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠤᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent18(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ដᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent19(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ដᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent20(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᝰᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent21(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᝰᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent22(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ងᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent23(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ងᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    ''' <summary>
    ''' Same rule as above. HandleDrop receives this control as sender.
    ''' </summary>
    Private Sub ClearSelectionDragEvent07(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goq.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent24(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goq.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent25(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles goq.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent08(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gor.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent26(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gor.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent27(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gor.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent09(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡊᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent28(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡊᙄ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent29(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡊᙄ.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent10(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡰᙘ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ForwardDragEvent30(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡰᙘ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent31(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᡰᙘ.DragOver
        UpdateDragEffect(e)
    End Sub
    Private Sub ClearSelectionDragEvent11(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles gos.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ClearSelectionDragEvent12(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles got.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ClearSelectionDragEvent13(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ងᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ClearSelectionDragEvent14(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᝰᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    Private Sub ClearSelectionDragEvent15(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ដᙄ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' This control's drop handler follows the same clear-then-drop order as the others. Its
    ''' DragEnter and DragOver are not handled in this region, so whether a drop reaches it depends
    ''' on the effect set elsewhere.
    ''' </summary>
    Private Sub ClearSelectionDragEvent16(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᠬᙘ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub
    ''' <summary>
    ''' Same clear-then-drop order. The DragEnter and DragOver forwarders for this control follow
    ''' below.
    ''' </summary>
    Private Sub ClearSelectionDragEvent17(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣠᙆ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub ForwardDragEvent32(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣠᙆ.DragEnter
        UpdateDragEffect(e)
    End Sub
    Private Sub ForwardDragEvent33(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣠᙆ.DragOver
        UpdateDragEffect(e)
    End Sub

    ''' <summary>
    ''' Same clear-then-drop order for the last drop target in this region.
    ''' </summary>
    Private Sub ClearSelectionDragEvent18(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣦᙆ.DragDrop
        If Globals.ActiveList = Globals.PlaylistKind.None Or Globals.ActiveList = Globals.PlaylistKind.History Or Globals.ActiveList = Globals.PlaylistKind.Suggest Then
            Globals.ListViewHelper.SelectNone(Globals.PlaylistViews(Globals.MainTabs.SelectedIndex))
        End If
        HandleDrop(sender, e)
    End Sub

    Private Sub ForwardDragEvent34(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣦᙆ.DragEnter
        UpdateDragEffect(e)
    End Sub

    Private Sub ForwardDragEvent35(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ᣦᙆ.DragOver
        UpdateDragEffect(e)
    End Sub
#End Region
End Class
