<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ButtonGridForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components added to this container are disposed together with the form in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each Button field is Private, so only code in this partial class, in any of its files, can
    ''' reach it. There are 107 ToolButton fields against 256 slots in cellButtons below, because a
    ''' Visual Basic array bound of 255 is the highest index and not the length.
    ''' </summary>
    Private ToolButton01 As System.Windows.Forms.Button
    Private ToolButton02 As System.Windows.Forms.Button
    Private ToolButton03 As System.Windows.Forms.Button
    Private ToolButton04 As System.Windows.Forms.Button
    Private ToolButton05 As System.Windows.Forms.Button
    Private ToolButton06 As System.Windows.Forms.Button
    Private ToolButton07 As System.Windows.Forms.Button
    Private ToolButton08 As System.Windows.Forms.Button
    Private ToolButton09 As System.Windows.Forms.Button
    Private ToolButton10 As System.Windows.Forms.Button
    Private ToolButton11 As System.Windows.Forms.Button
    Private ToolButton12 As System.Windows.Forms.Button
    Private ToolButton13 As System.Windows.Forms.Button
    Private ToolButton14 As System.Windows.Forms.Button
    Private ToolButton15 As System.Windows.Forms.Button
    Private ToolButton16 As System.Windows.Forms.Button
    Private ToolButton17 As System.Windows.Forms.Button
    Private ToolButton18 As System.Windows.Forms.Button
    Private ToolButton19 As System.Windows.Forms.Button
    Private ToolButton20 As System.Windows.Forms.Button
    Private ToolButton21 As System.Windows.Forms.Button
    Private ToolButton22 As System.Windows.Forms.Button
    Private ToolButton23 As System.Windows.Forms.Button
    Private ToolButton24 As System.Windows.Forms.Button
    Private ToolButton25 As System.Windows.Forms.Button
    Private ToolButton26 As System.Windows.Forms.Button
    Private ToolButton27 As System.Windows.Forms.Button
    Private ToolButton28 As System.Windows.Forms.Button
    Private ToolButton29 As System.Windows.Forms.Button
    Private ToolButton30 As System.Windows.Forms.Button
    Private ToolButton31 As System.Windows.Forms.Button
    Private ToolButton32 As System.Windows.Forms.Button
    Private ToolButton33 As System.Windows.Forms.Button
    Private ToolButton34 As System.Windows.Forms.Button
    Private ToolButton35 As System.Windows.Forms.Button
    Private ToolButton36 As System.Windows.Forms.Button
    Private ToolButton37 As System.Windows.Forms.Button
    Private ToolButton38 As System.Windows.Forms.Button
    Private ToolButton39 As System.Windows.Forms.Button
    Private ToolButton40 As System.Windows.Forms.Button
    Private ToolButton41 As System.Windows.Forms.Button
    Private ToolButton42 As System.Windows.Forms.Button
    Private ToolButton43 As System.Windows.Forms.Button
    Private ToolButton44 As System.Windows.Forms.Button
    Private ToolButton45 As System.Windows.Forms.Button
    Private ToolButton46 As System.Windows.Forms.Button
    Private ToolButton47 As System.Windows.Forms.Button
    Private ToolButton48 As System.Windows.Forms.Button
    Private ToolButton49 As System.Windows.Forms.Button
    Private ToolButton50 As System.Windows.Forms.Button
    Private ToolButton51 As System.Windows.Forms.Button
    Private ToolButton52 As System.Windows.Forms.Button
    Private ToolButton53 As System.Windows.Forms.Button
    Private ToolButton54 As System.Windows.Forms.Button
    Private ToolButton55 As System.Windows.Forms.Button
    Private ToolButton56 As System.Windows.Forms.Button
    Private ToolButton57 As System.Windows.Forms.Button
    Private ToolButton58 As System.Windows.Forms.Button
    Private ToolButton59 As System.Windows.Forms.Button
    Private ToolButton60 As System.Windows.Forms.Button
    Private ToolButton61 As System.Windows.Forms.Button
    Private ToolButton62 As System.Windows.Forms.Button
    Private ToolButton63 As System.Windows.Forms.Button
    Private ToolButton64 As System.Windows.Forms.Button
    Private ToolButton65 As System.Windows.Forms.Button
    Private ToolButton66 As System.Windows.Forms.Button
    Private ToolButton67 As System.Windows.Forms.Button
    Private ToolButton68 As System.Windows.Forms.Button
    Private ToolButton69 As System.Windows.Forms.Button
    Private ToolButton70 As System.Windows.Forms.Button
    Private ToolButton71 As System.Windows.Forms.Button
    Private ToolButton72 As System.Windows.Forms.Button
    Private ToolButton73 As System.Windows.Forms.Button
    Private ToolButton74 As System.Windows.Forms.Button
    Private ToolButton75 As System.Windows.Forms.Button
    Private ToolButton76 As System.Windows.Forms.Button
    Private ToolButton77 As System.Windows.Forms.Button
    Private ToolButton78 As System.Windows.Forms.Button
    Private ToolButton79 As System.Windows.Forms.Button
    Private ToolButton80 As System.Windows.Forms.Button
    Private ToolButton81 As System.Windows.Forms.Button
    Private ToolButton82 As System.Windows.Forms.Button
    Private ToolButton83 As System.Windows.Forms.Button
    Private ToolButton84 As System.Windows.Forms.Button
    Private ToolButton85 As System.Windows.Forms.Button
    Private ToolButton86 As System.Windows.Forms.Button
    Private ToolButton87 As System.Windows.Forms.Button
    Private ToolButton88 As System.Windows.Forms.Button
    Private ToolButton89 As System.Windows.Forms.Button
    Private ToolButton90 As System.Windows.Forms.Button
    Private ToolButton91 As System.Windows.Forms.Button
    Private ToolButton92 As System.Windows.Forms.Button
    Private ToolButton93 As System.Windows.Forms.Button
    Private ToolButton94 As System.Windows.Forms.Button
    ''' <summary>
    ''' In Visual Basic, the order in which fields are declared has no effect on layout, tab order
    ''' or z-order. Those follow the order in which controls are added to a Controls collection, so
    ''' this checkbox sitting among the buttons changes nothing on screen.
    ''' </summary>
    Private CheckBox01 As System.Windows.Forms.CheckBox
    Private ToolButton95 As System.Windows.Forms.Button
    Private ToolButton96 As System.Windows.Forms.Button
    Private ToolButton97 As System.Windows.Forms.Button
    Private ToolButton98 As System.Windows.Forms.Button
    Private ToolButton99 As System.Windows.Forms.Button
    Private ToolButton100 As System.Windows.Forms.Button
    Private ToolButton101 As System.Windows.Forms.Button
    Private ToolButton102 As System.Windows.Forms.Button
    Private ToolButton103 As System.Windows.Forms.Button
    Private ToolButton104 As System.Windows.Forms.Button
    Private ToolButton105 As System.Windows.Forms.Button
    Private ToolButton106 As System.Windows.Forms.Button
    ''' <summary>
    ''' A CheckBox flips its Checked state on each click unless AutoCheck is turned off. With
    ''' ThreeState set, it also passes through Indeterminate, so code that reads only Checked treats
    ''' that third state as checked.
    ''' </summary>
    Private CheckBox02 As System.Windows.Forms.CheckBox
    Private CheckBox03 As System.Windows.Forms.CheckBox
    Private CheckBox04 As System.Windows.Forms.CheckBox
    Private CheckBox05 As System.Windows.Forms.CheckBox
    Private CheckBox06 As System.Windows.Forms.CheckBox
    Private ToolButton107 As System.Windows.Forms.Button
    ''' <summary>
    ''' A MenuStrip shows only ToolStrip items added to its Items collection, or to the
    ''' DropDownItems of an item already in it. A MenuItem or Separator field that is never added
    ''' stays invisible even though it exists.
    ''' </summary>
    Private _mainMenu As System.Windows.Forms.MenuStrip
    Private MenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem03 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDocument produces output through its PrintPage event, which runs once per page until
    ''' the handler sets HasMorePages to False. The same handler serves printing and previewing
    ''' whenever a dialog is pointed at this document.
    ''' </summary>
    Private _printDocument As System.Drawing.Printing.PrintDocument
    Private MenuItem04 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDialog works on the PrinterSettings of the PrintDocument assigned to its Document
    ''' property. The printer choice made here only takes effect if that property refers to the
    ''' document that is later printed.
    ''' </summary>
    Private _printDialog As System.Windows.Forms.PrintDialog
    Private MenuItem05 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring items and cannot be chosen,
    ''' so it raises no Click that needs a handler.
    ''' </summary>
    Private Separator01 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A PageSetupDialog edits the DefaultPageSettings of the document assigned to it. Margins and
    ''' paper size chosen here reach the PrintPage event through its PageSettings, so page layout
    ''' should be computed from those values rather than from fixed sizes.
    ''' </summary>
    Private _pageSetupDialog As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' A PrintPreviewDialog renders pages by running the assigned document's print events against a
    ''' preview controller. Any state the PrintPage handler keeps between pages has to be reset in
    ''' BeginPrint, or a print after a preview starts from where the preview ended.
    ''' </summary>
    Private _printPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' Controls shown in a TabControl must be placed on one of its TabPages, not added to the
    ''' TabControl itself. Controls on a page that is not selected still exist and keep their
    ''' values.
    ''' </summary>
    Private _optionsTabs As System.Windows.Forms.TabControl
    Private MenuItem06 As System.Windows.Forms.ToolStripMenuItem
    Private Separator02 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A GroupBox only frames and positions the checkboxes placed in it. Unlike radio buttons,
    ''' checkboxes in the same group are not made mutually exclusive, so each keeps its own Checked
    ''' state.
    ''' </summary>
    Private _firstGroupBox As System.Windows.Forms.GroupBox
    Private CheckBox07 As System.Windows.Forms.CheckBox
    Private CheckBox08 As System.Windows.Forms.CheckBox
    Private CheckBox09 As System.Windows.Forms.CheckBox
    Private _secondGroupBox As System.Windows.Forms.GroupBox
    Private CheckBox10 As System.Windows.Forms.CheckBox
    Private CheckBox11 As System.Windows.Forms.CheckBox
    Private CheckBox12 As System.Windows.Forms.CheckBox
    Private CheckBox13 As System.Windows.Forms.CheckBox
    Private CheckBox14 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ToolStripMenuItem raises Click when chosen. If its CheckOnClick is set, it flips Checked
    ''' before the handler runs, so the handler sees the new state.
    ''' </summary>
    Private MenuItem07 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem08 As System.Windows.Forms.ToolStripMenuItem
    Private Separator03 As System.Windows.Forms.ToolStripSeparator
    Private MenuItem09 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Private Separator04 As System.Windows.Forms.ToolStripSeparator
    Private MenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Private Separator05 As System.Windows.Forms.ToolStripSeparator
    Private MenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Private MenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Private Separator06 As System.Windows.Forms.ToolStripSeparator
    Private MenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Private CheckBox15 As System.Windows.Forms.CheckBox
    Private CheckBox16 As System.Windows.Forms.CheckBox
    Private CheckBox17 As System.Windows.Forms.CheckBox
    Private CheckBox18 As System.Windows.Forms.CheckBox
    Private MenuItem17 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' This is a plain field, not an entry in components, so the container disposal below does not
    ''' reach it. A Bitmap holds an unmanaged GDI+ image that is released only through its own
    ''' Dispose.
    ''' </summary>
    Private capturedImage As Bitmap

    'Define array that contains the buttons to be enabled/disabled
    Private cellButtons(255) As Button

    ''' <summary>
    ''' This starts as True, so the button check is active from the moment the form is created.
    ''' </summary>
    Private isCaptureEnabled As Boolean = True 'State for button check.


    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent runs, so any code in this
    ''' constructor that reads or wires up a control has to come after that call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean Resources
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle and child
        ' controls even if disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already be finalized, so the container is only touched on an explicit Dispose.
            ' It stays Nothing while no component has been added to it.
            If disposing AndAlso components IsNot Nothing Then
                ' Container.Dispose disposes each component sited in this container and removes it
                ' from the container. A component object that was created but never added to the
                ' container is not reached by this call.
                components.Dispose()
            End If
        Finally
            ' This runs on both the explicit and the finalizer path, and must come last so the
            ' base class cleans up after this form's own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
