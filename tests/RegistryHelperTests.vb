Imports Microsoft.Win32

' Every setting of every job rests on RegistryHelper's round trip.
Public Class RegistryHelperTests

    <Fact>
    Public Sub WriteReadKindAndDeleteRoundTrip()
        Dim helper As New RegistryHelper
        Dim root = helper.CurrentUserKey
        Dim path = "Software\TestRun\" & Guid.NewGuid().ToString("N")
        Dim value As Object = Nothing

        Assert.Equal(RegistryValueKind.Unknown, helper.GetRegistryValueKind(root, path, "Count", value))
        Assert.Null(value)

        Assert.True(helper.SetRegistryValue(root, path, "Count", 42))
        Assert.True(helper.SetRegistryValue(root, path, "Name", "deck"))
        Assert.Equal(RegistryValueKind.DWord, helper.GetRegistryValueKind(root, path, "Count", value))
        Assert.Equal(42, CInt(value))
        Assert.Equal(RegistryValueKind.String, helper.GetRegistryValueKind(root, path, "Name", value))
        Assert.Equal("deck", CStr(value))
        Assert.Equal(RegistryValueKind.Unknown, helper.GetRegistryValueKind(root, path, "Absent", value))
        Assert.Equal(2, helper.GetValueCount(root, path))

        Dim names() As String = Nothing
        Assert.True(helper.GetValueNames(root, path, names))
        Assert.Equal({"Count", "Name"}, names.OrderBy(Function(n) n).ToArray())

        Assert.True(helper.DeleteRegistryValue(root, path, "Count"))
        Assert.False(helper.DeleteRegistryValue(root, path, "Count"))
        Assert.Equal(RegistryValueKind.Unknown, helper.GetRegistryValueKind(root, path, "Count", value))

        Assert.True(helper.CreateRegistryKey(root, path & "\Child"))
        Dim keys() As String = Nothing
        Assert.True(helper.GetSubKeyNames(root, path, keys))
        Assert.Equal({"child"}, keys.Select(Function(k) k.ToLowerInvariant()).ToArray())

        Assert.True(helper.DeleteRegistryKey(root, path))
        Assert.False(helper.DeleteRegistryKey(root, path))
        Assert.Equal(0, helper.GetValueCount(root, path))
        Assert.False(helper.GetSubKeyNames(root, path, keys))
    End Sub

    <Fact>
    Public Sub PlaceholderBitmapsLoadFromTheEmbeddedResources()
        Assert.NotNull(ImageResources.Exit)
        Assert.Equal(16, ImageResources.KeySImage.Width)
    End Sub

End Class
