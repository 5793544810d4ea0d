'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module ImageResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend ReadOnly Property Manager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DJ.Resources", GetType(ImageResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DjBadge() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("2710dj", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SoftwareVertical() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("2710software-vertical", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property [Date]() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("date", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property [Exit]() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("exit", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property [Next]() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("next", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property [Select]() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("select", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property About() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("about", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Activate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("activate", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AddAllDrives() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("addalldrives", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AddMediaFolder() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("addmediafolder", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AddTo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("addto", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ApplicationImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("application", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Application16I() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("application16i", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Application256Gif() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("application256gif", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ArrowUp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("arrow_up", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AutoAdvanceList() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("autoadvancelist", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AutoFill() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("autofill", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AutoPlay() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("autoplay", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Back() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("back", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property BankHeight() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("bankheight", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property BankWidth() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("bankwidth", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Bottom() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("bottom", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Buy() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("buy", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Cdg() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("cdg", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CdgCompressor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("cdgcompressor", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Change() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("change", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CheckForUpdates() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("checkforupdates", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Clear() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("clear", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Config() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("config", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Crossfade() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("crossfade", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Decrease() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("decrease", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DefaultSize() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("defaultsize", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Delete() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("delete", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DoubleWindowSize() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("doublewindowsize", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Down() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("down", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DuplicateFinder() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duplicatefinder", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DuplicateGroupContents() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duplicategroupcontents", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DuplicateGroups() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duplicategroups", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DuplicateMode() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duplicatemode", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DuplicateRemove() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duplicateremove", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Duration() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("duration", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property EjectStop() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("ejectstop", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Emergency() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("emergency", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property EndCue() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("endcue", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property EraseConfig() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("eraseconfig", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ErrorCorrection() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("errorcorrection", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ExportList() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("exportlist", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property FileType() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("filetype", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property FindMissingFiles() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("findmissingfiles", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property FirstPlayed() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("firstplayed", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Folders() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("folders", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Font() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("font", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property FormatImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("format", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Forward() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("forward", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Help() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("help", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property History() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("history", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Home() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("home", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Import() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("import", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Increase() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("increase", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Instant() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("instant", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Intro() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("intro", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key0() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-0", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key0B() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-0b", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-2", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-4", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key5() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-5", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key6() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-6", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key7() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-7", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key8() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-8", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Key9() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-9", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyA() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-A", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyAlt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-alt", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyAltGreen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-alt-green", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyApostrophe() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-apostrophe", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyAt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-at", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyB() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-B", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyBack() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-back", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyBackslash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-backslash", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyC() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-C", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyCaps() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-caps", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyColon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-colon", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyCtrl() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-ctrl", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyCtrlGreen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-ctrl-green", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyD() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-D", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyDecimal() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-decimal", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyDel() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-del", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyDown() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-down", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyE() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-E", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyEnd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-end", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyEnter() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-enter", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyEquals() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-equals", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyEsc() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-esc", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-F", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF10() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f10", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF11() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f11", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF12() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f12", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF13() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f13", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF14() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f14", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF15() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f15", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF16() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f16", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF17() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f17", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF18() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f18", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF19() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f19", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f2", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF20() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f20", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF21() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f21", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF22() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f22", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF23() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f23", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF24() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f24", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f4", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF5() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f5", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF6() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f6", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF7() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f7", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF8() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f8", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyF9() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-f9", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyForwardSlash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-forwardslash", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyG() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-G", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyH() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-H", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyHash() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-hash", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyHome() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-home", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyHyphen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-hyphen", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyI() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-I", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyInsert() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-insert", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyJ() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-J", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyK() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-K", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyL() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-L", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyLeft() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-left", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyLeftAngle() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-leftangle", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyLeftSquare() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-leftsquare", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyM() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-M", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyMultiply() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-multiply", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyN() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-N", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyNumEnter() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-num-enter", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyNumNumlock() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-num-numlock", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyNumNumlock1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-num-numlock1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyNumPrint() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-num-print", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyNumScrollLock() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-num-scrolllock", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyO() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-O", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyP() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-P", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyPageDown() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-pagedown", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyPageUp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-pageup", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyPause() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-pause", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyPlus() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-plus", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyQ() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-Q", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyR() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-R", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyRight() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-right", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyRightAngle() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-rightangle", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyRightSquare() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-rightsquare", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeySImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-S", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeySemicolon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-semicolon", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyShift() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-shift", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyShiftGreen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-shift-green", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyT() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-T", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyTab() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-tab", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyU() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-U", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyUp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-up", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyV() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-V", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyW() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-W", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyX() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-X", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyY() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-Y", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyZ() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("key-Z", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KeyViewer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("keyviewer", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property LastPlayed() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("lastplayed", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Levels() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("levels", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property LimitListSize() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("limitlistsize", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property List() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("list", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Lists() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("lists", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Load() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("load", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Lock() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("lock", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property LookIn() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("lookin", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ManualLoad() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("manualload", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Master() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("master", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MaximiseWindow() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("maximisewindow", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Maximum() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("maximum", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Message() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("message", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Minimise() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("minimise", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MinimiseWindow() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("minimisewindow", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Minimum() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("minimum", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property MiniPlayer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("miniplayer", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Mode() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("mode", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Mp3() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("mp3", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NextTrack() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("nexttrack", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NextTrack32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("nexttrack32", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property OggVorbis() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("oggvorbis", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property OutputDevice() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("outputdevice", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PageSetup() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("pagesetup", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Password() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("password", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Pause() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("pause", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Pause32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("pause32", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Pitch() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("pitch", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Play() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("play", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Play32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("play32", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PlayNext() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("playnext", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Prefade() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("prefade", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PreferredList() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("preferredlist", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Previous() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("previous", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Print() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("print", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PrintPreview() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("printpreview", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Quality() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("quality", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Range() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("range", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RangeTpr() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("rangetpr", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Record() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("record", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Redetect() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("redetect", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Refresh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("refresh", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Remove() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("remove", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Rename() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("rename", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RenameFile() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("renamefile", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Reset() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("reset", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property RestoreWindow() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("restorewindow", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ReturnToList() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("returntolist", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Rotate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("rotate", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Sample() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("sample", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Save() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("save", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SaveImage() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("saveimage", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SaveListAs() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("savelistas", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SearchIn() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("searchin", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SeekToEnd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("seektoend", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SeekToZero() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("seektozero", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SelectAll() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("selectall", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SelectFind() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("selectfind", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SelectInvert() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("selectinvert", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SelectNone() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("selectnone", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SelectRandom() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("selectrandom", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ShowBank() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("showbank", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Shuffle() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("shuffle", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property StartCue() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("startcue", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property StartCue1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("startcue1", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property StopAllSamples() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("stopallsamples", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Suggesting() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("suggesting", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TalkOver() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("talkover", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Tempo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("tempo", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Time() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("time", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Tools() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("tools", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Top() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("top", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TrackDetail() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("trackdetail", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TrackListCreator() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("tracklistcreator", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TrackOrganiser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("trackorganiser", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Up() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("up", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Wave() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("wave", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Website() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("website", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property WindowsMixer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("windowsmixer", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Wma() As System.Drawing.Bitmap
        Get
            Dim obj As Object = Manager.GetObject("wma", resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
