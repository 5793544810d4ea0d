' Declares the button fields for a Windows Forms form that shows a grid of action buttons. There
' are 78 fields, all typed Button and declared Friend WithEvents. Each field holds only a
' reference and stays Nothing until a button is assigned to it, so using a member before that
' throws a NullReferenceException. Because every field is WithEvents, a method whose Handles
' clause names one of them is attached to that button's events each time the field is assigned.
Partial Public Class ButtonGridForm
    Inherits Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Assigning a new Button to a WithEvents field moves every Handles-bound handler from the old
    ''' button to the new one. Assigning Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents ActionButton01 As Button
    Friend WithEvents ActionButton02 As Button
    Friend WithEvents ActionButton03 As Button
    Friend WithEvents ActionButton04 As Button
    Friend WithEvents ActionButton05 As Button
    Friend WithEvents ActionButton06 As Button
    Friend WithEvents ActionButton07 As Button
    Friend WithEvents ActionButton08 As Button
    Friend WithEvents ActionButton09 As Button
    Friend WithEvents ActionButton10 As Button
    Friend WithEvents ActionButton11 As Button
    Friend WithEvents ActionButton12 As Button
    ''' <summary>
    ''' The suffix here is 132, not 13. Handles clauses and other references must use the name
    ''' exactly as written, and these declarations contain no ActionButton13.
    ''' </summary>
    Friend WithEvents ActionButton132 As Button
    Friend WithEvents ActionButton14 As Button
    Friend WithEvents ActionButton15 As Button
    Friend WithEvents ActionButton16 As Button
    Friend WithEvents ActionButton17 As Button
    Friend WithEvents ActionButton18 As Button
    ''' <summary>
    ''' The suffixes 192, 212, 222 and 292 sit in the slots between 18 and 30, so a loop that builds
    ''' names such as "ActionButton" &amp; n.ToString("00") does not reach these five fields.
    ''' </summary>
    Friend WithEvents ActionButton192 As Button
    Friend WithEvents ActionButton20 As Button
    Friend WithEvents ActionButton212 As Button
    Friend WithEvents ActionButton222 As Button
    Friend WithEvents ActionButton23 As Button
    Friend WithEvents ActionButton24 As Button
    Friend WithEvents ActionButton25 As Button
    Friend WithEvents ActionButton26 As Button
    Friend WithEvents ActionButton27 As Button
    Friend WithEvents ActionButton28 As Button
    Friend WithEvents ActionButton292 As Button
    Friend WithEvents ActionButton30 As Button
    Friend WithEvents ActionButton31 As Button
    Friend WithEvents ActionButton32 As Button
    Friend WithEvents ActionButton33 As Button
    Friend WithEvents ActionButton34 As Button
    Friend WithEvents ActionButton35 As Button
    Friend WithEvents ActionButton36 As Button
    Friend WithEvents ActionButton37 As Button
    Friend WithEvents ActionButton38 As Button
    Friend WithEvents ActionButton39 As Button
    Friend WithEvents ActionButton40 As Button
    Friend WithEvents ActionButton41 As Button
    Friend WithEvents ActionButton42 As Button
    Friend WithEvents ActionButton43 As Button
    Friend WithEvents ActionButton44 As Button
    Friend WithEvents ActionButton45 As Button
    Friend WithEvents ActionButton46 As Button
    Friend WithEvents ActionButton47 As Button
    Friend WithEvents ActionButton48 As Button
    Friend WithEvents ActionButton49 As Button
    Friend WithEvents ActionButton50 As Button
    Friend WithEvents ActionButton51 As Button
    Friend WithEvents ActionButton52 As Button
    Friend WithEvents ActionButton53 As Button
    Friend WithEvents ActionButton54 As Button
    Friend WithEvents ActionButton55 As Button
    Friend WithEvents ActionButton56 As Button
    Friend WithEvents ActionButton57 As Button
    Friend WithEvents ActionButton58 As Button
    Friend WithEvents ActionButton59 As Button
    Friend WithEvents ActionButton60 As Button
    Friend WithEvents ActionButton61 As Button
    Friend WithEvents ActionButton62 As Button
    Friend WithEvents ActionButton63 As Button
    Friend WithEvents ActionButton64 As Button
    Friend WithEvents ActionButton65 As Button
    Friend WithEvents ActionButton66 As Button
    Friend WithEvents ActionButton67 As Button
    Friend WithEvents ActionButton68 As Button
    Friend WithEvents ActionButton69 As Button
    Friend WithEvents ActionButton70 As Button
    Friend WithEvents ActionButton71 As Button
    Friend WithEvents ActionButton72 As Button
    Friend WithEvents ActionButton73 As Button
    Friend WithEvents ActionButton74 As Button
    Friend WithEvents ActionButton75 As Button
    Friend WithEvents ActionButton76 As Button
    Friend WithEvents ActionButton77 As Button
    ''' <summary>
    ''' This is the last of the 78 fields. With Friend access, any code in the assembly can read or
    ''' replace a button, and replacing one also rewires its handlers.
    ''' </summary>
    Friend WithEvents ActionButton78 As Button

#End Region

End Class
