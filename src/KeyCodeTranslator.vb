' Key shortcuts: a key (0-255) with Ctrl/Shift/Alt as one stored number, its text, and the
' bindings string the key viewer searches.
Public Class KeyCodeTranslator

    ' The factors of the stored default bindings (MainForm3.DefaultSettings.vb: 379 = Ctrl+O, 1012 = Ctrl+Shift+F1).
    Private Const CtrlFlag As Integer = 300, ShiftFlag As Integer = 600, AltFlag As Integer = 1200

    ' At most 2355, so each code fits the four digits of UiText.KeyCodeFormat.
    Friend Function ComposeKeyCode(ByVal key As Integer, ByVal ctrl As Boolean, ByVal shift As Boolean, ByVal alt As Boolean) As Integer
        Return (key And 255) + If(ctrl, CtrlFlag, 0) + If(shift, ShiftFlag, 0) + If(alt, AltFlag, 0)
    End Function

    ' "Ctrl+Shift+F5"; "" for 0 (no key).
    Friend Function GetKeyDisplayText(ByVal code As Integer) As String
        If code <= 0 Then Return ""
        Dim alt As Boolean = code >= AltFlag
        If alt Then code -= AltFlag
        Dim shift As Boolean = code >= ShiftFlag
        If shift Then code -= ShiftFlag
        Dim ctrl As Boolean = code >= CtrlFlag
        If ctrl Then code -= CtrlFlag
        Return If(ctrl, "Ctrl+", "") & If(shift, "Shift+", "") & If(alt, "Alt+", "") & Globals.KeyNames(code And 255)
    End Function

    ' The stored code of every binding in KeyBindings order, each as Format(code, KeyCodeFormat) & "|".
    Friend Function GetKeyBindingsString() As String
        Return String.Concat(Enumerable.Range(0, Globals.KeyBindings.Length).Select(Function(i) Format(CInt(Globals.SettingsStore.ReadSetting(UiText.KeyShortcutList, i, -1, -1)), UiText.KeyCodeFormat) & "|"))
    End Function

    ' Display names of the Keys codes 0-255; "" where the code is no key.
    Friend Shared Function BuildKeyNames() As String()
        Dim names(255) As String
        For code As Integer = 0 To 255
            Dim name As String = [Enum].GetName(GetType(Keys), code)
            If code = 0 OrElse name Is Nothing Then name = ""
            If name Like "D#" Then name = name.Substring(1)
            names(code) = name
        Next
        names(Keys.Enter) = "Enter" : names(Keys.CapsLock) = "CapsLock" : names(Keys.PageUp) = "PageUp" : names(Keys.PageDown) = "PageDown"
        names(Keys.Menu) = "Alt" : names(Keys.ControlKey) = "Ctrl" : names(Keys.ShiftKey) = "Shift"
        Return names
    End Function

End Class
