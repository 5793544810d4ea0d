' Routes mouse presses on many form controls to ShowTrackMenu, each handler supplying a fixed
' integer and passing the MouseEventArgs through unchanged. The sender argument is dropped, so the
' literal is the only thing that tells ShowTrackMenu which control was pressed. Every EmptySlot
' handler sends -1, and several numbers are sent by more than one handler. Handlers with a Handles
' clause are bound to a MouseDown event by the compiler, which requires the named field to be
' declared WithEvents. Handlers without one run only when attached with AddHandler or called
' directly.
Partial Public Class MainForm3
    Inherits Form

    ''' <summary>
    ''' Nothing here tests e.Button or e.Clicks, so a left, right or middle press reaches
    ''' ShowTrackMenu. Both presses of a double click reach it too, and e.Clicks is what tells them
    ''' apart. MouseDown is raised before MouseUp and Click, so ShowTrackMenu runs before any Click
    ''' handler on ឤᙉ.
    ''' </summary>
    Private Sub EmptySlot1_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ឤᙉ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' All EmptySlot handlers send -1, so ShowTrackMenu cannot learn from the number which of them
    ''' fired. To give ឪᙉ behaviour of its own, change this literal; the other -1 controls are
    ''' unaffected.
    ''' </summary>
    Private Sub EmptySlot2_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ឪᙉ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot3_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ឰᙉ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot4_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles ghf.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot5_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles gih.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' A press on gij, gik or gil all reach ShowTrackMenu(-1, e). From ShowTrackMenu's side these
    ''' presses differ only in the button, click count and coordinates carried by e.
    ''' </summary>
    Private Sub EmptySlot6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gij.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot7_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gik.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gil.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' ᥘᙈ and ᥘᙋ are separate fields that differ only in their last character. This one sends -1,
    ''' while ᥘᙋ further down sends 126. The same holds for ᥰᙈ, ᥞᙈ and ᥤᙈ against ᥰᙋ, ᥞᙋ and ᥤᙋ,
    ''' which send 131, 129 and 130. Check that last character when moving a control between the -1
    ''' group and a numbered entry.
    ''' </summary>
    Private Sub EmptySlot9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥘᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gim.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gin.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥰᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥞᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥤᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥪᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if attached with AddHandler or called
    ''' directly. It passes 9, the same integer as Slot9_MouseDown further down. Either route
    ''' therefore gives ShowTrackMenu the same number, differing only in e.
    ''' </summary>
    Private Sub AltSlot9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(9, e)
    End Sub

    ''' <summary>
    ''' AltSlot11 to AltSlot16 repeat the numbers of Slot11 to Slot16 below. Editing the literal in
    ''' one handler of a pair leaves its twin still sending the old number.
    ''' </summary>
    Private Sub AltSlot11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(11, e)
    End Sub

    Private Sub AltSlot12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(12, e)
    End Sub

    Private Sub AltSlot13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(13, e)
    End Sub

    Private Sub AltSlot14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(14, e)
    End Sub

    Private Sub AltSlot15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(15, e)
    End Sub

    ''' <summary>
    ''' Neither AltSlot16 nor Slot16 carries a Handles clause, and the same is true for every pair
    ''' from 9 to 16. For those numbers, no control in this file is bound to ShowTrackMenu by
    ''' declaration.
    ''' </summary>
    Private Sub AltSlot16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(16, e)
    End Sub

    ''' <summary>
    ''' A press on ghn calls ShowTrackMenu(183, e). 183 is the largest number in the file and lies
    ''' above the 178 reached by the last Slot handler.
    ''' </summary>
    Private Sub AltSlot183_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ghn.MouseDown
        ShowTrackMenu(183, e)
    End Sub

    ''' <summary>
    ''' 17, 18 and 19 are also sent by Slot17, Slot18 and Slot19, which are bound to ᥚᙇ, ᥔᙇ and ᥠᙇ.
    ''' A press on ᤊᙄ and a press on ᥚᙇ therefore both produce ShowTrackMenu(17, e). Because sender
    ''' is discarded, that call cannot tell the two controls apart.
    ''' </summary>
    Private Sub AltSlot17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤊᙄ.MouseDown
        ShowTrackMenu(17, e)
    End Sub

    Private Sub AltSlot18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤄᙄ.MouseDown
        ShowTrackMenu(18, e)
    End Sub

    Private Sub AltSlot19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣰᙄ.MouseDown
        ShowTrackMenu(19, e)
    End Sub

    ''' <summary>
    ''' Slot45_MouseDown also sends 45 but has no Handles clause. For that number, this handler is
    ''' the one bound to a control, ghk.
    ''' </summary>
    Private Sub AltSlot45_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ghk.MouseDown
        ShowTrackMenu(45, e)
    End Sub

    ''' <summary>
    ''' AltSlot23 to AltSlot28 repeat the numbers of Slot23 to Slot28. Here each one is bound
    ''' through Handles, while the Slot versions are not.
    ''' </summary>
    Private Sub AltSlot23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣒᙄ.MouseDown
        ShowTrackMenu(23, e)
    End Sub

    Private Sub AltSlot24_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢂᙃ.MouseDown
        ShowTrackMenu(24, e)
    End Sub

    Private Sub AltSlot25_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢾᙂ.MouseDown
        ShowTrackMenu(25, e)
    End Sub

    ''' <summary>
    ''' ᤖᙄ sends 26 and ghj, just below, sends 27. The field names give no hint of the number, so
    ''' the literal is the only place to read or change the mapping.
    ''' </summary>
    Private Sub AltSlot26_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤖᙄ.MouseDown
        ShowTrackMenu(26, e)
    End Sub

    Private Sub AltSlot27_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ghj.MouseDown
        ShowTrackMenu(27, e)
    End Sub

    Private Sub AltSlot28_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣤᙄ.MouseDown
        ShowTrackMenu(28, e)
    End Sub

    ''' <summary>
    ''' EmptySlot16 has no Handles clause. If it is attached to a control's MouseDown with
    ''' AddHandler, that control joins the -1 group.
    ''' </summary>
    Private Sub EmptySlot16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' EmptySlot17 to EmptySlot25 are bound again, in order, to gcz, gda, gdb, ឈᙈ, គᙈ, ណᙈ, បᙈ, ghq
    ''' and ghr.
    ''' </summary>
    Private Sub EmptySlot17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcz.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gda.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdb.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ឈᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles គᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ណᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' បᙈ sends -1 here, while the similar-looking បᙋ near the end sends 177.
    ''' </summary>
    Private Sub EmptySlot23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles បᙈ.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot24_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ghq.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    Private Sub EmptySlot25_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ghr.MouseDown
        ShowTrackMenu(-1, e)
    End Sub

    ''' <summary>
    ''' Sending 0 rather than -1 keeps AboutMenuItem6 separate from the EmptySlot group inside
    ''' ShowTrackMenu. Whatever type AboutMenuItem6 holds, it must raise a MouseDown event for this
    ''' Handles clause to compile.
    ''' </summary>
    Private Sub Slot0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutMenuItem6.MouseDown
        ShowTrackMenu(0, e)
    End Sub

    ''' <summary>
    ''' The Handles clause refers to HelpShortcutsMenuItem by field name. Renaming that field
    ''' without updating this clause stops the project compiling.
    ''' </summary>
    Private Sub Slot1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HelpShortcutsMenuItem.MouseDown
        ShowTrackMenu(1, e)
    End Sub

    ''' <summary>
    ''' Slot3 and Slot4 are bound to ឬᙈ and ឲᙈ. Their look-alikes ឬᙋ and ឲᙋ further down send 174
    ''' and 176.
    ''' </summary>
    Private Sub Slot3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ឬᙈ.MouseDown
        ShowTrackMenu(3, e)
    End Sub

    Private Sub Slot4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ឲᙈ.MouseDown
        ShowTrackMenu(4, e)
    End Sub

    ''' <summary>
    ''' Slot5 has no Handles clause.
    ''' </summary>
    Private Sub Slot5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(5, e)
    End Sub

    ''' <summary>
    ''' A press on HistoryMenuItem3 calls ShowTrackMenu(6, e).
    ''' </summary>
    Private Sub Slot6_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HistoryMenuItem3.MouseDown
        ShowTrackMenu(6, e)
    End Sub

    ''' <summary>
    ''' Slot8 through Slot16 have no Handles clause. To reach one, hook it to a control with
    ''' AddHandler control.MouseDown, AddressOf Slot8_MouseDown; RemoveHandler with the same
    ''' arguments detaches it.
    ''' </summary>
    Private Sub Slot8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(8, e)
    End Sub

    Private Sub Slot9_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(9, e)
    End Sub

    Private Sub Slot10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(10, e)
    End Sub

    Private Sub Slot11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(11, e)
    End Sub

    Private Sub Slot12_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(12, e)
    End Sub

    Private Sub Slot13_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(13, e)
    End Sub

    Private Sub Slot14_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(14, e)
    End Sub

    Private Sub Slot15_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(15, e)
    End Sub

    Private Sub Slot16_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(16, e)
    End Sub

    ''' <summary>
    ''' Slot17 to Slot19 are bound by Handles, so each of these numbers has two controls behind it:
    ''' one here and one among the AltSlot handlers.
    ''' </summary>
    Private Sub Slot17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥚᙇ.MouseDown
        ShowTrackMenu(17, e)
    End Sub

    Private Sub Slot18_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥔᙇ.MouseDown
        ShowTrackMenu(18, e)
    End Sub

    Private Sub Slot19_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥠᙇ.MouseDown
        ShowTrackMenu(19, e)
    End Sub

    ''' <summary>
    ''' Slot20 through Slot48 have no Handles clause, so none of them fires from a mouse press
    ''' unless it is attached at run time. Where an AltSlot handler shares the number (23 to 28 and
    ''' 45), that AltSlot handler is the bound one.
    ''' </summary>
    Private Sub Slot20_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(20, e)
    End Sub

    Private Sub Slot21_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(21, e)
    End Sub

    Private Sub Slot22_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(22, e)
    End Sub

    Private Sub Slot23_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(23, e)
    End Sub

    Private Sub Slot24_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(24, e)
    End Sub

    Private Sub Slot25_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(25, e)
    End Sub

    Private Sub Slot26_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(26, e)
    End Sub

    Private Sub Slot27_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(27, e)
    End Sub

    ''' <summary>
    ''' AltSlot28 passes the same 28 through ᣤᙄ. Calling this handler directly therefore has the
    ''' same effect on ShowTrackMenu as a press on ᣤᙄ, apart from e.
    ''' </summary>
    Private Sub Slot28_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(28, e)
    End Sub

    Private Sub Slot29_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(29, e)
    End Sub

    Private Sub Slot30_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(30, e)
    End Sub

    Private Sub Slot31_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(31, e)
    End Sub

    Private Sub Slot32_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(32, e)
    End Sub

    Private Sub Slot33_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(33, e)
    End Sub

    Private Sub Slot34_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(34, e)
    End Sub

    Private Sub Slot35_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(35, e)
    End Sub

    Private Sub Slot36_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(36, e)
    End Sub

    Private Sub Slot37_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(37, e)
    End Sub

    Private Sub Slot38_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(38, e)
    End Sub

    Private Sub Slot39_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(39, e)
    End Sub

    Private Sub Slot40_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(40, e)
    End Sub

    Private Sub Slot41_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(41, e)
    End Sub

    Private Sub Slot42_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(42, e)
    End Sub

    Private Sub Slot43_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(43, e)
    End Sub

    Private Sub Slot44_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(44, e)
    End Sub

    ''' <summary>
    ''' Slot45 shares 45 with AltSlot45, which is the one bound, to ghk.
    ''' </summary>
    Private Sub Slot45_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(45, e)
    End Sub

    Private Sub Slot46_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(46, e)
    End Sub

    Private Sub Slot47_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(47, e)
    End Sub

    Private Sub Slot48_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(48, e)
    End Sub

    ''' <summary>
    ''' From Slot49 through Slot178, every handler except Slot88 is bound by Handles.
    ''' </summary>
    Private Sub Slot49_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥖᙉ.MouseDown
        ShowTrackMenu(49, e)
    End Sub

    Private Sub Slot50_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥨᙉ.MouseDown
        ShowTrackMenu(50, e)
    End Sub

    Private Sub Slot51_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥙᙉ.MouseDown
        ShowTrackMenu(51, e)
    End Sub

    ''' <summary>
    ''' gdd, gde and gdf send 52, 53 and 54; the three-letter fields are wired the same way as the
    ''' two-character ones.
    ''' </summary>
    Private Sub Slot52_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdd.MouseDown
        ShowTrackMenu(52, e)
    End Sub

    Private Sub Slot53_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gde.MouseDown
        ShowTrackMenu(53, e)
    End Sub

    Private Sub Slot54_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdf.MouseDown
        ShowTrackMenu(54, e)
    End Sub

    Private Sub Slot55_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdk.MouseDown
        ShowTrackMenu(55, e)
    End Sub

    Private Sub Slot56_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤒᙉ.MouseDown
        ShowTrackMenu(56, e)
    End Sub

    Private Sub Slot57_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣠᙉ.MouseDown
        ShowTrackMenu(57, e)
    End Sub

    Private Sub Slot58_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤞᙉ.MouseDown
        ShowTrackMenu(58, e)
    End Sub

    Private Sub Slot59_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdl.MouseDown
        ShowTrackMenu(59, e)
    End Sub

    ''' <summary>
    ''' A press on ᡢᙊ calls ShowTrackMenu(60, e), and a press on ᡖᙊ just below calls it with 61.
    ''' </summary>
    Private Sub Slot60_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡢᙊ.MouseDown
        ShowTrackMenu(60, e)
    End Sub

    Private Sub Slot61_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡖᙊ.MouseDown
        ShowTrackMenu(61, e)
    End Sub

    Private Sub Slot62_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdm.MouseDown
        ShowTrackMenu(62, e)
    End Sub

    Private Sub Slot63_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡊᙊ.MouseDown
        ShowTrackMenu(63, e)
    End Sub

    Private Sub Slot64_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡄᙊ.MouseDown
        ShowTrackMenu(64, e)
    End Sub

    Private Sub Slot65_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠪᙊ.MouseDown
        ShowTrackMenu(65, e)
    End Sub

    Private Sub Slot66_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdn.MouseDown
        ShowTrackMenu(66, e)
    End Sub

    Private Sub Slot67_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdq.MouseDown
        ShowTrackMenu(67, e)
    End Sub

    Private Sub Slot68_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdp.MouseDown
        ShowTrackMenu(68, e)
    End Sub

    Private Sub Slot69_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gej.MouseDown
        ShowTrackMenu(69, e)
    End Sub

    Private Sub Slot70_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gek.MouseDown
        ShowTrackMenu(70, e)
    End Sub

    Private Sub Slot71_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gel.MouseDown
        ShowTrackMenu(71, e)
    End Sub

    Private Sub Slot72_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gem.MouseDown
        ShowTrackMenu(72, e)
    End Sub

    Private Sub Slot73_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gen.MouseDown
        ShowTrackMenu(73, e)
    End Sub

    Private Sub Slot74_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠾᙋ.MouseDown
        ShowTrackMenu(74, e)
    End Sub

    Private Sub Slot75_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles geo.MouseDown
        ShowTrackMenu(75, e)
    End Sub

    Private Sub Slot76_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gep.MouseDown
        ShowTrackMenu(76, e)
    End Sub

    Private Sub Slot77_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠢᙋ.MouseDown
        ShowTrackMenu(77, e)
    End Sub

    Private Sub Slot78_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠨᙋ.MouseDown
        ShowTrackMenu(78, e)
    End Sub

    Private Sub Slot79_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥬᙇ.MouseDown
        ShowTrackMenu(79, e)
    End Sub

    ''' <summary>
    ''' Slot80 through Slot84 are bound to ᙘᙈ, ᙆᙈ, ᙰᙈ, ᝄᙈ and ᙪᙈ. For example, a press on ᝄᙈ
    ''' produces ShowTrackMenu(83, e).
    ''' </summary>
    Private Sub Slot80_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙘᙈ.MouseDown
        ShowTrackMenu(80, e)
    End Sub

    Private Sub Slot81_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙆᙈ.MouseDown
        ShowTrackMenu(81, e)
    End Sub

    Private Sub Slot82_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙰᙈ.MouseDown
        ShowTrackMenu(82, e)
    End Sub

    Private Sub Slot83_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝄᙈ.MouseDown
        ShowTrackMenu(83, e)
    End Sub

    Private Sub Slot84_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙪᙈ.MouseDown
        ShowTrackMenu(84, e)
    End Sub

    Private Sub Slot85_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠮᙋ.MouseDown
        ShowTrackMenu(85, e)
    End Sub

    Private Sub Slot86_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡂᙋ.MouseDown
        ShowTrackMenu(86, e)
    End Sub

    ''' <summary>
    ''' ᝦᙘ sends 87.
    ''' </summary>
    Private Sub Slot87_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝦᙘ.MouseDown
        ShowTrackMenu(87, e)
    End Sub

    ''' <summary>
    ''' Slot88 has no Handles clause; it is the one gap in the bound run that starts at Slot49.
    ''' </summary>
    Private Sub Slot88_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ShowTrackMenu(88, e)
    End Sub

    ''' <summary>
    ''' gea and gfh, in the next handler, both send 89. ShowTrackMenu receives the same number for
    ''' either control and can separate them only through e.
    ''' </summary>
    Private Sub Slot89_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gea.MouseDown
        ShowTrackMenu(89, e)
    End Sub

    ''' <summary>
    ''' This is a second handler for 89, bound to gfh. Changing one of the two literals splits the
    ''' pair into separate entries.
    ''' </summary>
    Private Sub Slot89B_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfh.MouseDown
        ShowTrackMenu(89, e)
    End Sub

    ''' <summary>
    ''' ᤀᙉ sends 90.
    ''' </summary>
    Private Sub Slot90_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤀᙉ.MouseDown
        ShowTrackMenu(90, e)
    End Sub

    Private Sub Slot91_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gec.MouseDown
        ShowTrackMenu(91, e)
    End Sub

    Private Sub Slot92_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdy.MouseDown
        ShowTrackMenu(92, e)
    End Sub

    Private Sub Slot93_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdz.MouseDown
        ShowTrackMenu(93, e)
    End Sub

    Private Sub Slot94_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gdx.MouseDown
        ShowTrackMenu(94, e)
    End Sub

    Private Sub Slot95_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡎᙋ.MouseDown
        ShowTrackMenu(95, e)
    End Sub

    Private Sub Slot96_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡔᙋ.MouseDown
        ShowTrackMenu(96, e)
    End Sub

    Private Sub Slot97_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡚᙋ.MouseDown
        ShowTrackMenu(97, e)
    End Sub

    Private Sub Slot98_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡠᙋ.MouseDown
        ShowTrackMenu(98, e)
    End Sub

    Private Sub Slot99_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡦᙋ.MouseDown
        ShowTrackMenu(99, e)
    End Sub

    Private Sub Slot100_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡬᙋ.MouseDown
        ShowTrackMenu(100, e)
    End Sub

    Private Sub Slot101_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡲᙋ.MouseDown
        ShowTrackMenu(101, e)
    End Sub

    ''' <summary>
    ''' geq sends 102. The surrounding handlers mix three-letter and two-character field names with
    ''' no effect on routing.
    ''' </summary>
    Private Sub Slot102_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles geq.MouseDown
        ShowTrackMenu(102, e)
    End Sub

    Private Sub Slot103_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢘᙋ.MouseDown
        ShowTrackMenu(103, e)
    End Sub

    Private Sub Slot104_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢒᙋ.MouseDown
        ShowTrackMenu(104, e)
    End Sub

    Private Sub Slot105_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢀᙋ.MouseDown
        ShowTrackMenu(105, e)
    End Sub

    Private Sub Slot106_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢞᙋ.MouseDown
        ShowTrackMenu(106, e)
    End Sub

    Private Sub Slot107_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢪᙋ.MouseDown
        ShowTrackMenu(107, e)
    End Sub

    Private Sub Slot108_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢰᙋ.MouseDown
        ShowTrackMenu(108, e)
    End Sub

    Private Sub Slot109_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣄᙋ.MouseDown
        ShowTrackMenu(109, e)
    End Sub

    Private Sub Slot110_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣊᙋ.MouseDown
        ShowTrackMenu(110, e)
    End Sub

    Private Sub Slot111_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gew.MouseDown
        ShowTrackMenu(111, e)
    End Sub

    Private Sub Slot112_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣖᙋ.MouseDown
        ShowTrackMenu(112, e)
    End Sub

    Private Sub Slot113_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣙᙋ.MouseDown
        ShowTrackMenu(113, e)
    End Sub

    Private Sub Slot114_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣢᙋ.MouseDown
        ShowTrackMenu(114, e)
    End Sub

    Private Sub Slot115_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣨᙋ.MouseDown
        ShowTrackMenu(115, e)
    End Sub

    Private Sub Slot116_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣮᙋ.MouseDown
        ShowTrackMenu(116, e)
    End Sub

    Private Sub Slot117_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤂᙋ.MouseDown
        ShowTrackMenu(117, e)
    End Sub

    Private Sub Slot118_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤈᙋ.MouseDown
        ShowTrackMenu(118, e)
    End Sub

    Private Sub Slot119_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤔᙋ.MouseDown
        ShowTrackMenu(119, e)
    End Sub

    ''' <summary>
    ''' The number in a handler's name matches its literal here, as it does for most Slot handlers.
    ''' The compiler checks neither, and only the literal reaches ShowTrackMenu. AltSlot183 shows a
    ''' name and field that carry no sign of their number.
    ''' </summary>
    Private Sub Slot120_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤚᙋ.MouseDown
        ShowTrackMenu(120, e)
    End Sub

    Private Sub Slot121_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gex.MouseDown
        ShowTrackMenu(121, e)
    End Sub

    Private Sub Slot122_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gey.MouseDown
        ShowTrackMenu(122, e)
    End Sub

    Private Sub Slot123_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gez.MouseDown
        ShowTrackMenu(123, e)
    End Sub

    Private Sub Slot124_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfa.MouseDown
        ShowTrackMenu(124, e)
    End Sub

    Private Sub Slot125_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfb.MouseDown
        ShowTrackMenu(125, e)
    End Sub

    ''' <summary>
    ''' ᥘᙋ sends 126, the numbered counterpart of the -1 control ᥘᙈ.
    ''' </summary>
    Private Sub Slot126_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥘᙋ.MouseDown
        ShowTrackMenu(126, e)
    End Sub

    Private Sub Slot127_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥒᙋ.MouseDown
        ShowTrackMenu(127, e)
    End Sub

    Private Sub Slot128_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfc.MouseDown
        ShowTrackMenu(128, e)
    End Sub

    Private Sub Slot129_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥞᙋ.MouseDown
        ShowTrackMenu(129, e)
    End Sub

    Private Sub Slot130_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥤᙋ.MouseDown
        ShowTrackMenu(130, e)
    End Sub

    Private Sub Slot131_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥰᙋ.MouseDown
        ShowTrackMenu(131, e)
    End Sub

    ''' <summary>
    ''' Slot132 to Slot138 are bound to fields that share a final character, as ᝦᙘ does for 87. Only
    ''' the literal decides the routing.
    ''' </summary>
    Private Sub Slot132_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙄᙘ.MouseDown
        ShowTrackMenu(132, e)
    End Sub

    Private Sub Slot133_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙊᙘ.MouseDown
        ShowTrackMenu(133, e)
    End Sub

    Private Sub Slot134_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙾᙘ.MouseDown
        ShowTrackMenu(134, e)
    End Sub

    Private Sub Slot135_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙖᙘ.MouseDown
        ShowTrackMenu(135, e)
    End Sub

    Private Sub Slot136_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙙᙘ.MouseDown
        ShowTrackMenu(136, e)
    End Sub

    Private Sub Slot137_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙢᙘ.MouseDown
        ShowTrackMenu(137, e)
    End Sub

    Private Sub Slot138_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙨᙘ.MouseDown
        ShowTrackMenu(138, e)
    End Sub

    Private Sub Slot139_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfd.MouseDown
        ShowTrackMenu(139, e)
    End Sub

    Private Sub Slot140_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝂᙘ.MouseDown
        ShowTrackMenu(140, e)
    End Sub

    Private Sub Slot141_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝈᙘ.MouseDown
        ShowTrackMenu(141, e)
    End Sub

    Private Sub Slot142_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝎᙘ.MouseDown
        ShowTrackMenu(142, e)
    End Sub

    ''' <summary>
    ''' A press on geh calls ShowTrackMenu(143, e).
    ''' </summary>
    Private Sub Slot143_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles geh.MouseDown
        ShowTrackMenu(143, e)
    End Sub

    Private Sub Slot144_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᝠᙘ.MouseDown
        ShowTrackMenu(144, e)
    End Sub

    ''' <summary>
    ''' ᥢᙉ sends 145.
    ''' </summary>
    Private Sub Slot145_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᥢᙉ.MouseDown
        ShowTrackMenu(145, e)
    End Sub

    Private Sub Slot146_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfy.MouseDown
        ShowTrackMenu(146, e)
    End Sub

    Private Sub Slot147_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙔᙊ.MouseDown
        ShowTrackMenu(147, e)
    End Sub

    Private Sub Slot148_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙠᙊ.MouseDown
        ShowTrackMenu(148, e)
    End Sub

    Private Sub Slot149_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙦᙊ.MouseDown
        ShowTrackMenu(149, e)
    End Sub

    Private Sub Slot150_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙚᙊ.MouseDown
        ShowTrackMenu(150, e)
    End Sub

    Private Sub Slot151_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙈᙊ.MouseDown
        ShowTrackMenu(151, e)
    End Sub

    Private Sub Slot152_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙂᙊ.MouseDown
        ShowTrackMenu(152, e)
    End Sub

    Private Sub Slot153_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣬᙉ.MouseDown
        ShowTrackMenu(153, e)
    End Sub

    Private Sub Slot154_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤆᙉ.MouseDown
        ShowTrackMenu(154, e)
    End Sub

    Private Sub Slot155_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᤘᙉ.MouseDown
        ShowTrackMenu(155, e)
    End Sub

    Private Sub Slot156_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᣲᙉ.MouseDown
        ShowTrackMenu(156, e)
    End Sub

    ''' <summary>
    ''' gfv sends 157.
    ''' </summary>
    Private Sub Slot157_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfv.MouseDown
        ShowTrackMenu(157, e)
    End Sub

    Private Sub Slot158_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᙬᙊ.MouseDown
        ShowTrackMenu(158, e)
    End Sub

    Private Sub Slot159_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡙᙊ.MouseDown
        ShowTrackMenu(159, e)
    End Sub

    Private Sub Slot160_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠰᙊ.MouseDown
        ShowTrackMenu(160, e)
    End Sub

    Private Sub Slot161_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢎᙊ.MouseDown
        ShowTrackMenu(161, e)
    End Sub

    Private Sub Slot162_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢚᙊ.MouseDown
        ShowTrackMenu(162, e)
    End Sub

    Private Sub Slot163_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢠᙊ.MouseDown
        ShowTrackMenu(163, e)
    End Sub

    Private Sub Slot164_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢔᙊ.MouseDown
        ShowTrackMenu(164, e)
    End Sub

    Private Sub Slot165_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢂᙊ.MouseDown
        ShowTrackMenu(165, e)
    End Sub

    Private Sub Slot166_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᡮᙊ.MouseDown
        ShowTrackMenu(166, e)
    End Sub

    Private Sub Slot167_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gff.MouseDown
        ShowTrackMenu(167, e)
    End Sub

    Private Sub Slot168_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfg.MouseDown
        ShowTrackMenu(168, e)
    End Sub

    Private Sub Slot169_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfi.MouseDown
        ShowTrackMenu(169, e)
    End Sub

    ''' <summary>
    ''' gfu sends 170.
    ''' </summary>
    Private Sub Slot170_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gfu.MouseDown
        ShowTrackMenu(170, e)
    End Sub

    Private Sub Slot171_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᠤᙊ.MouseDown
        ShowTrackMenu(171, e)
    End Sub

    Private Sub Slot172_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ᢦᙊ.MouseDown
        ShowTrackMenu(172, e)
    End Sub

    Private Sub Slot173_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gef.MouseDown
        ShowTrackMenu(173, e)
    End Sub

    Private Sub Slot174_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ឬᙋ.MouseDown
        ShowTrackMenu(174, e)
    End Sub

    Private Sub Slot175_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ger.MouseDown
        ShowTrackMenu(175, e)
    End Sub

    ''' <summary>
    ''' ឲᙋ sends 176, unlike ឲᙈ near the top, which sends 4.
    ''' </summary>
    Private Sub Slot176_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ឲᙋ.MouseDown
        ShowTrackMenu(176, e)
    End Sub

    Private Sub Slot177_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles បᙋ.MouseDown
        ShowTrackMenu(177, e)
    End Sub

    ''' <summary>
    ''' 178 is the highest Slot number. A new numbered control needs its own handler, with a Handles
    ''' clause and a literal not already in use, unless it is meant to share an entry the way gea
    ''' and gfh share 89.
    ''' </summary>
    Private Sub Slot178_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ហᙋ.MouseDown
        ShowTrackMenu(178, e)
    End Sub

End Class
