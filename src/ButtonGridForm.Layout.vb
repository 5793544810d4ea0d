Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class ButtonGridForm
	Inherits System.Windows.Forms.Form
	
	
	
	''' <summary>
	''' Lays out every control from fixed design numbers scaled by the current Me.Size. The inputs
	''' to each call are the same literals on every run and only Me.Size changes, so running this on
	''' each resize gives the same result for the same window size.
	''' </summary>
	Private Sub ArrangeKeys()
		
		'Skip if minimized
		If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			' A minimized form's Size does not reflect its visible area, so scaling is skipped and
			' the controls keep the positions from the last normal-size pass.
			Exit Sub
		End If
		'The adjustment factor for wide screen
		Dim adjustscale As Double
		' CInt rounds 6.75 to 7, so every key button below receives 7 as its last argument and the
		' fraction never reaches ScaleControl. CInt uses banker's rounding, so 6.5 would give 6
		' while 7.5 would give 8.
		adjustscale = 6.75
		' The group boxes pass 0 as the last argument, their option boxes and the tab control pass
		' 8, and the key buttons pass 7 from adjustscale. Keep each kind of control on its own
		' value when adding controls.
		Globals.Utility.ScaleControl(SectionGroupBox1, 16, 24, 209, 72, Me.Size, Globals.WindowKind.KeyViewer_DJ, 0)
		' The three option boxes sit on one row at Y 32, at X 19, 79 and 146. Widening one means
		' checking it does not run into the next (19 + 48 = 67, before 79).
		Globals.Utility.ScaleControl(OptionCheckBox9, 19, 32, 48, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox7, 79, 32, 61, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox8, 146, 32, 39, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		' Starts at 231 = 16 + 209 + 6, a 6 unit gap after SectionGroupBox1. It ends at 231 + 676
		' = 907, the same right edge as PageTabControl, so a width change here should be matched
		' there.
		Globals.Utility.ScaleControl(SectionGroupBox2, 231, 24, 676, 72, Me.Size, Globals.WindowKind.KeyViewer_DJ, 0)
		' The six option boxes form a 3 by 2 grid: columns at X 20, 156 and 295, rows at Y 22 and
		' 43. Moving one box out of its column breaks the alignment with the box in the other row.
		Globals.Utility.ScaleControl(OptionCheckBox13, 20, 22, 95, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox12, 156, 22, 112, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox11, 295, 22, 102, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox14, 20, 43, 115, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(ShowTitleCheckBox, 156, 43, 119, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		Globals.Utility.ScaleControl(OptionCheckBox10, 295, 43, 123, 17, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		' Placed at Y 102, 6 below the group boxes' bottom edge (24 + 72 = 96), and spans 12 + 895
		' = 907 to line up with SectionGroupBox2. In the key grid that follows, keys are 50 wide
		' on a 56 pitch (50 plus a 6 gap), and wider keys cover whole slots including the gaps:
		' 106 = 2 × 50 + 6 (Backspace, CapsLock), 162 = 3 × 50 + 2 × 6 (Return across the rows at
		' 184, 240 and 296). Row steps are not all 56 (70 to 128 is 58, 98 to 157 is 59), so a new
		' row must use its own Y rather than a computed pitch.
		Globals.Utility.ScaleControl(PageTabControl, 12, 102, 895, 444, Me.Size, Globals.WindowKind.KeyViewer_DJ, 8)
		' *************************************************************************** this is wide screen adjustment code
		' CD Pad
		' Back Key (F1)
		Globals.Utility.ScaleControl(ActionButton01, 87, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Backwards Key (F2)
		Globals.Utility.ScaleControl(ActionButton02, 143, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Forwards Key (F3)
		Globals.Utility.ScaleControl(ActionButton03, 199, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Next Key (F4)
		Globals.Utility.ScaleControl(ActionButton04, 255, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Back Key (F5)
		Globals.Utility.ScaleControl(ActionButton05, 367, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Backwards Key (F6)
		Globals.Utility.ScaleControl(ActionButton06, 423, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Forwards Key (F7)
		Globals.Utility.ScaleControl(ActionButton07, 479, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Next Key (F8)
		Globals.Utility.ScaleControl(ActionButton08, 535, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Goto Start Key (F9)
		Globals.Utility.ScaleControl(ActionButton09, 647, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Pause (F10)
		Globals.Utility.ScaleControl(ActionButton10, 703, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Stop (F11)
		Globals.Utility.ScaleControl(ActionButton11, 759, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Play (F12)
		Globals.Utility.ScaleControl(ActionButton12, 815, 14, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Scroll Lock
		Globals.Utility.ScaleControl(ActionButton30, 31, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Exclaim
		Globals.Utility.ScaleControl(ActionButton31, 87, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Put half
		Globals.Utility.ScaleControl(ActionButton32, 143, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Hat
		Globals.Utility.ScaleControl(ActionButton33, 199, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Dollar
		Globals.Utility.ScaleControl(ActionButton34, 255, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Ampersand
		Globals.Utility.ScaleControl(ActionButton35, 367, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Multiply
		Globals.Utility.ScaleControl(ActionButton36, 423, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Opening brackets
		Globals.Utility.ScaleControl(ActionButton37, 479, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' close brackets
		Globals.Utility.ScaleControl(ActionButton38, 535, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Home
		Globals.Utility.ScaleControl(ActionButton39, 647, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Window
		Globals.Utility.ScaleControl(ActionButton40, 703, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' End
		Globals.Utility.ScaleControl(ActionButton41, 759, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Line Feed
		Globals.Utility.ScaleControl(ActionButton42, 815, 70, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Tilda (`)
		Globals.Utility.ScaleControl(ActionButton70, 31, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 1
		Globals.Utility.ScaleControl(ActionButton69, 87, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 2
		Globals.Utility.ScaleControl(ActionButton68, 143, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 3
		Globals.Utility.ScaleControl(ActionButton67, 199, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 4
		Globals.Utility.ScaleControl(ActionButton66, 255, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 5
		Globals.Utility.ScaleControl(ActionButton65, 311, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 6
		Globals.Utility.ScaleControl(ActionButton64, 367, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 7
		Globals.Utility.ScaleControl(ActionButton63, 423, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 8
		Globals.Utility.ScaleControl(ActionButton62, 479, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 9
		Globals.Utility.ScaleControl(ActionButton61, 535, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 0
		Globals.Utility.ScaleControl(ActionButton60, 591, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Minus (-)
		Globals.Utility.ScaleControl(ActionButton59, 647, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Equals (=)
		Globals.Utility.ScaleControl(ActionButton58, 703, 128, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Backspace
		Globals.Utility.ScaleControl(ActionButton57, 759, 128, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Tab
		Globals.Utility.ScaleControl(ActionButton71, 31, 184, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Q
		Globals.Utility.ScaleControl(ActionButton5, 114, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' W
		Globals.Utility.ScaleControl(ActionButton4, 170, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' E
		Globals.Utility.ScaleControl(ActionButton3, 226, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' R
		Globals.Utility.ScaleControl(ActionButton2, 282, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' T
		Globals.Utility.ScaleControl(ActionButton1, 338, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Y
		Globals.Utility.ScaleControl(ActionButton78, 394, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' U
		Globals.Utility.ScaleControl(ActionButton77, 450, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' I
		Globals.Utility.ScaleControl(ActionButton76, 506, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' O
		Globals.Utility.ScaleControl(ActionButton75, 562, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' P
		Globals.Utility.ScaleControl(ActionButton74, 618, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' {
		Globals.Utility.ScaleControl(ActionButton73, 674, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' }
		Globals.Utility.ScaleControl(ActionButton72, 730, 184, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Return
		Globals.Utility.ScaleControl(ActionButton56, 815, 184, 50, 162, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' CapsLock
		Globals.Utility.ScaleControl(OptionCheckBox1, 31, 240, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' A
		Globals.Utility.ScaleControl(ActionButton162, 143, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' S
		Globals.Utility.ScaleControl(ActionButton152, 199, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' D
		Globals.Utility.ScaleControl(ActionButton142, 255, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' F
		Globals.Utility.ScaleControl(ActionButton13, 311, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' G
		Globals.Utility.ScaleControl(ActionButton29, 367, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' H
		Globals.Utility.ScaleControl(ActionButton112, 423, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' J
		Globals.Utility.ScaleControl(ActionButton122, 479, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' K
		Globals.Utility.ScaleControl(ActionButton102, 535, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' L
		Globals.Utility.ScaleControl(ActionButton9, 591, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' ;
		Globals.Utility.ScaleControl(ActionButton8, 647, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Hash (Possibly) (')
		Globals.Utility.ScaleControl(ActionButton7, 703, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Tilda (~) (Definitely)
		Globals.Utility.ScaleControl(ActionButton6, 759, 240, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Shift
		Globals.Utility.ScaleControl(OptionCheckBox6, 31, 296, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Z
		Globals.Utility.ScaleControl(ActionButton172, 114, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' X
		Globals.Utility.ScaleControl(ActionButton272, 170, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' C
		Globals.Utility.ScaleControl(ActionButton262, 226, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' V
		Globals.Utility.ScaleControl(ActionButton252, 282, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' B
		Globals.Utility.ScaleControl(ActionButton242, 338, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' N
		Globals.Utility.ScaleControl(ActionButton232, 394, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' M
		Globals.Utility.ScaleControl(ActionButton22, 450, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' <
		Globals.Utility.ScaleControl(ActionButton21, 506, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' >
		Globals.Utility.ScaleControl(ActionButton202, 562, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' /
		Globals.Utility.ScaleControl(ActionButton19, 618, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Vertical Line
		Globals.Utility.ScaleControl(ActionButton182, 674, 296, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Shift
		Globals.Utility.ScaleControl(OptionCheckBox3, 729, 296, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Ctrl (Left)
		Globals.Utility.ScaleControl(OptionCheckBox5, 31, 352, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Alt (Left)
		Globals.Utility.ScaleControl(OptionCheckBox4, 143, 352, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Space
		Globals.Utility.ScaleControl(ActionButton282, 226, 352, 527, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Alt (Right)
		Globals.Utility.ScaleControl(OptionCheckBox2, 759, 352, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' *************************************************************************** this is wide screen adjustment code
		' Numeric Keypad
		' Num Lock
		Globals.Utility.ScaleControl(ShowPageNumberCheckBox, 309, 30, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' /
		Globals.Utility.ScaleControl(ShowDateCheckBox, 392, 30, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' *
		Globals.Utility.ScaleControl(ShowFooterCheckBox, 504, 30, 77, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 7
		Globals.Utility.ScaleControl(ActionButton45, 219, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		'8
		Globals.Utility.ScaleControl(ActionButton44, 275, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 9
		Globals.Utility.ScaleControl(ActionButton43, 331, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 4
		Globals.Utility.ScaleControl(ActionButton20, 448, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 5
		Globals.Utility.ScaleControl(ActionButton192, 504, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 6
		Globals.Utility.ScaleControl(ActionButton18, 560, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' -
		Globals.Utility.ScaleControl(ActionButton17, 616, 98, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 1
		Globals.Utility.ScaleControl(ActionButton47, 219, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 2
		Globals.Utility.ScaleControl(ActionButton48, 275, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 3
		Globals.Utility.ScaleControl(ActionButton50, 331, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 4
		Globals.Utility.ScaleControl(ActionButton23, 448, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 5
		Globals.Utility.ScaleControl(ActionButton222, 504, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 6
		Globals.Utility.ScaleControl(ActionButton212, 560, 157, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' +
		Globals.Utility.ScaleControl(ActionButton14, 616, 157, 50, 106, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 0
		Globals.Utility.ScaleControl(ActionButton51, 219, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' .
		Globals.Utility.ScaleControl(ActionButton49, 275, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Enter
		Globals.Utility.ScaleControl(ActionButton46, 331, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Del
		Globals.Utility.ScaleControl(ActionButton26, 448, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Ins
		Globals.Utility.ScaleControl(ActionButton25, 504, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' PgDn
		Globals.Utility.ScaleControl(ActionButton24, 560, 213, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' 1
		Globals.Utility.ScaleControl(ActionButton52, 275, 269, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Up
		Globals.Utility.ScaleControl(ActionButton292, 448, 269, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Home
		Globals.Utility.ScaleControl(ActionButton28, 504, 269, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' PgUp
		Globals.Utility.ScaleControl(ActionButton27, 560, 269, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' plus
		Globals.Utility.ScaleControl(ActionButton132, 616, 269, 50, 106, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Ctrl
		Globals.Utility.ScaleControl(ActionButton55, 219, 325, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Windows
		Globals.Utility.ScaleControl(ActionButton54, 275, 325, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Alt
		Globals.Utility.ScaleControl(ActionButton53, 331, 325, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Left
		Globals.Utility.ScaleControl(ActionButton15, 448, 325, 106, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
		' Down
		Globals.Utility.ScaleControl(ActionButton16, 560, 325, 50, 50, Me.Size, Globals.WindowKind.KeyViewer_DJ, CInt(adjustscale)) 'Adjust for scale
	End Sub
	
	''' <summary>
	''' Sets only the option boxes of the two section groups. The check boxes used as key buttons
	''' (CapsLock, Shift, Ctrl, Alt and the keypad ones) are not touched by this method. Assigning
	''' Checked raises CheckedChanged whenever the value changes, so any handler on these boxes runs
	''' here once for each box that changes.
	''' </summary>
	Private Sub LoadKeyStates()
		'Set the checkbox states from the stored settings
		OptionCheckBox7.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey7, -1, -1, -1))
		' CBool turns a nonzero number into True and zero or Nothing into False, and a string
		' converts only if it reads as a Boolean. Any other stored text throws
		' InvalidCastException and stops the remaining boxes from loading.
		OptionCheckBox9.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey9, -1, -1, -1))
		OptionCheckBox8.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey8, -1, -1, -1))
		OptionCheckBox13.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey13, -1, -1, -1))
		OptionCheckBox12.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey12, -1, -1, -1))
		OptionCheckBox11.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey11, -1, -1, -1))
		' This box follows the same pattern with its own key. Each box must read the key that
		' matches it, because a swapped key silently shows another option's state.
		ShowTitleCheckBox.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.ShowTitleKey, -1, -1, -1))
		OptionCheckBox14.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey14, -1, -1, -1))
		OptionCheckBox10.Checked = CBool(Globals.SettingsStore.ReadSetting(UiText.OptionKey10, -1, -1, -1))
	End Sub
End Class
