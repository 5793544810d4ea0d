' Declares the controls and components of the MainForm4 form: tab pages, group boxes, several list
' views with their column headers, two date pickers, a main menu strip with its items and
' separators, a file open dialog, an image list and a tooltip. Each member is a Friend WithEvents
' field, so event handlers in any part of this partial class can attach to it with Handles
' clauses, and other code in the same assembly can reach the control directly. Every field holds
' Nothing until an instance is assigned, and a Handles-bound handler does not run before that
' assignment.
Partial Class MainForm4
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Because the fields are WithEvents, assigning a new object to any of them detaches the
    ''' Handles-bound handlers from the old object and attaches them to the new one, so replacing a
    ''' control at run time keeps its handlers wired.
    ''' </summary>
    Friend WithEvents SourceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TargetGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DragSourceListView As System.Windows.Forms.ListView
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DragTargetListView As System.Windows.Forms.ListView
    Friend WithEvents ResultListView As System.Windows.Forms.ListView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents NameColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SizeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileListView As System.Windows.Forms.ListView
    Friend WithEvents TypeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PathColumnHeader As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The dialog is a component rather than a child control, so it takes no space in the layout
    ''' and only appears when shown.
    ''' </summary>
    Friend WithEvents FileOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ModifiedColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents AttributesColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents OwnerColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents CountColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents VersionColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ThirdTabPage As System.Windows.Forms.TabPage
    Friend WithEvents MainMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators only divide menu entries into visual groups; the numbered suffixes just keep
    ''' these field names distinct.
    ''' </summary>
    Friend WithEvents FirstSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A single ImageList can be shared by several ListViews through their image list properties,
    ''' with items selecting an image by index or key.
    ''' </summary>
    Friend WithEvents IconImageList As System.Windows.Forms.ImageList
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component can give hint text to many controls through SetToolTip, so the form
    ''' needs only this one field.
    ''' </summary>
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents FourthTabPage As System.Windows.Forms.TabPage
    Friend WithEvents OptionsGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PreviewGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PreviewListView As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SearchListView As System.Windows.Forms.ListView
    Friend WithEvents ExtensionColumnHeader As System.Windows.Forms.ColumnHeader

#End Region
End Class
