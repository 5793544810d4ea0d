' Defines the main window of a Windows Forms program as a Form subclass whose fields hold its
' controls: a group box, buttons, labels, two track bars, three check boxes, a picture box, file
' and edit menu items with sub-items and separators, four context menus, an open-file dialog, and
' two integer fields. The constructor calls InitializeComponent before anything else, and Dispose
' later releases the shared components container before handing control to the base Form's own
' cleanup. Because the class is Partial, other declarations can add members to this same type and
' share these fields.
Imports AudioDjStudio
Imports Microsoft.VisualBasic.CompilerServices

<DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-control components that belong to the form. It may be Nothing, which is
    ''' why Dispose tests it before disposing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring a control field creates no control. Each field stays Nothing until it is assigned,
    ''' so any code that touches these fields must run after the assignment, not before the
    ''' constructor finishes.
    ''' </summary>
    Private groupBox As System.Windows.Forms.GroupBox
    Private FirstButton2 As System.Windows.Forms.Button
    Private SecondButton2 As System.Windows.Forms.Button
    Private ThirdButton As System.Windows.Forms.Button
    Private FourthButton2 As System.Windows.Forms.Button
    Private FifthButton2 As System.Windows.Forms.Button
    Private FirstLabel As System.Windows.Forms.Label
    Private artworkPictureBox As System.Windows.Forms.PictureBox
    Private FirstTrackBar As System.Windows.Forms.TrackBar
    Private FirstCheckBox As System.Windows.Forms.CheckBox
    Private SecondCheckBox As System.Windows.Forms.CheckBox
    Private ThirdCheckBox As System.Windows.Forms.CheckBox
    Private SecondTrackBar As System.Windows.Forms.TrackBar
    Private SecondLabel As System.Windows.Forms.Label
    Private SixthButton2 As System.Windows.Forms.Button
    Private ThirdLabel2 As System.Windows.Forms.Label
    Private FourthLabel As System.Windows.Forms.Label
    Private FifthLabel As System.Windows.Forms.Label
    Private SeventhButton As System.Windows.Forms.Button
    Private EighthButton As System.Windows.Forms.Button
    Private NinthButton As System.Windows.Forms.Button
    Private TenthButton As System.Windows.Forms.Button
    Private SixthLabel As System.Windows.Forms.Label
    Private SeventhLabel As System.Windows.Forms.Label
    Private EleventhButton2 As System.Windows.Forms.Button
    Private TwelfthButton As System.Windows.Forms.Button
    Private ThirteenthButton As System.Windows.Forms.Button
    Private FourteenthButton As System.Windows.Forms.Button
    Private EighthLabel As System.Windows.Forms.Label
    Private NinthLabel As System.Windows.Forms.Label
    Private TenthLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' These two are the top-level menu items. The sub-items and separators declared after them are
    ''' ordinary ToolStrip items, so declaring them does not set where they appear or what order
    ''' they take in a menu.
    ''' </summary>
    Private fileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private editMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private FirstSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SecondSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ThirdSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private _openFileDialog As System.Windows.Forms.OpenFileDialog
    Private FourthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private FifthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SixthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private SeventhSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private EighthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private NinthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private TenthSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Four ContextMenuStrip fields are declared. A ContextMenuStrip appears only when a control's
    ''' ContextMenuStrip property refers to it or when code opens it with Show.
    ''' </summary>
    Private _firstContextMenu As System.Windows.Forms.ContextMenuStrip
    Private FirstContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SecondContextItem As System.Windows.Forms.ToolStripMenuItem
    Private ThirdMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private ThirdContextItem As System.Windows.Forms.ToolStripMenuItem
    Private FourthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private _secondContextMenu As System.Windows.Forms.ContextMenuStrip
    Private FifthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private FourthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private SixthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SeventhContextItem As System.Windows.Forms.ToolStripMenuItem
    Private FifthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private EighthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private thirdContextMenu As System.Windows.Forms.ContextMenuStrip
    Private NinthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SixthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private TenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private fourthContextMenu As System.Windows.Forms.ContextMenuStrip
    Private EleventhContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SeventhMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private TwelfthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private ThirteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private EighthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private FourteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private FifteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SixteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private SeventeenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private NinthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private EighteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private NineteenthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TenthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private TwentiethContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentyFirstContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentySecondContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentyThirdContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentyFourthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private EleventhMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private TwentyFifthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentySixthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentySeventhContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentyEighthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwentyNinthContextItem As System.Windows.Forms.ToolStripMenuItem
    Private ThirtiethContextItem As System.Windows.Forms.ToolStripMenuItem
    Private ThirtyFirstContextItem As System.Windows.Forms.ToolStripMenuItem
    Private TwelfthMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Private ThirtySecondContextItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Integer fields start at 0 when the form is constructed, so code that reads deckNumber or
    ''' deckIndex before assigning them sees 0.
    ''' </summary>
    Private deckNumber As Integer
    Private deckIndex As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger treat the constructor as non-user code and step over
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form releases its window handle and child controls
        ' even if disposing the components container throws an exception.
        Try
            ' Managed components are released only when disposing is True, which is the explicit
            ' Dispose path. During finalization, other managed objects may already have been
            ' finalized, so they are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets Form apply the same distinction between explicit
            ' disposal and finalization to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
