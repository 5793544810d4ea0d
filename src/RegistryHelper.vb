' Wraps common registry operations behind helpers that mostly return a Boolean or a sentinel, so
' callers check a result instead of catching exceptions. The read-only properties expose the root
' hives, which callers pass as ParentKey together with a relative SubKey path. Each method opens
' that subkey itself, performs one read, write, enumeration or delete, and several of them dispose
' the opened subkey with Using. No state is kept between calls, so the methods can be called in
' any order.
Imports Microsoft.Win32

Public Class RegistryHelper

    ''' <summary>
    ''' The root hives returned here are shared static keys, and no method below ever disposes
    ''' ParentKey.
    ''' </summary>
    Public ReadOnly Property LocalMachineKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.LocalMachine
        End Get
    End Property

    Public ReadOnly Property ClassesRootKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.ClassesRoot
        End Get
    End Property

    Public ReadOnly Property CurrentUserKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.CurrentUser
        End Get
    End Property

    Public ReadOnly Property UsersKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.Users
        End Get
    End Property

    Public ReadOnly Property CurrentConfigKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.CurrentConfig
        End Get
    End Property

    Public ReadOnly Property DynDataKey() As RegistryKey
        Get
            Return Microsoft.Win32.Registry.DynData
        End Get
    End Property

    Public Function SetRegistryValue(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String, _
                      ByVal ValueName As String, _
                      ByVal Value As Object) As Boolean

        Try
            ' The key is opened writable first. If the subkey is missing, CreateSubKey creates it
            ' writable, so SetValue always gets a key it can write to.
            Dim key = ParentKey.OpenSubKey(SubKey, True)
            If key Is Nothing Then key = ParentKey.CreateSubKey(SubKey)
            ' SetValue picks the value kind from the runtime type of Value: an Integer is stored
            ' as DWord, for example, and a String as String.
            key.SetValue(ValueName, Value)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function GetRegistryValueKind(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String, _
                      ByVal ValueName As String, _
                      ByRef Value As Object) As RegistryValueKind

        ' Exceptions are not caught here and reach the caller.
        Dim key As RegistryKey

       

        If ValueName = "TalkOver" Then
            key = ParentKey.OpenSubKey(SubKey)
        Else
            key = ParentKey.OpenSubKey(SubKey)
        End If


        ' If the subkey is missing, the method returns Unknown and leaves the caller's Value
        ' unchanged.
        If key Is Nothing Then
            Return RegistryValueKind.Unknown
        End If
        If ValueName = "TalkOver" Then
            Value = key.GetValue(ValueName)
        Else
            Value = key.GetValue(ValueName)
        End If

        ' If the value name is absent, GetValue yields Nothing, so Value is set to Nothing and the
        ' result is Unknown rather than an exception from GetValueKind.
        If Not (Value Is Nothing) Then
            Return key.GetValueKind(ValueName)
        Else
            Return RegistryValueKind.Unknown
        End If
    End Function

    Public Function DeleteRegistryValue(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String, _
                      ByVal ValueName As String) As Boolean
        Try
            ' Сначала открываем подключ.
            Dim key = ParentKey.OpenSubKey(SubKey, True)
            ' Если подключ найден, удаляем значение.
            If Not (key Is Nothing) Then
                Using key
                    ' DeleteValue throws when the name is absent, so a missing value ends up as
                    ' False through the Catch.
                    key.DeleteValue(ValueName)
                End Using
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DeleteRegistryKey(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String) As Boolean
        Try
            ' Удаляем необходимый раздел (со всем его содержимым).
            ParentKey.DeleteSubKeyTree(SubKey)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function CreateRegistryKey(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String) As Boolean
        Try
            ' Создаём необходимый раздел.
            ParentKey.CreateSubKey(SubKey).Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetValueCount(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String) As Integer
        Try
            ' Открываем ключ и запрашиваем число значений, находящихся в нем.
            Dim key = ParentKey.OpenSubKey(SubKey)
            If key Is Nothing Then
                ' The result is 0 both for a missing subkey and for any exception, because the
                ' empty Catch falls through to the Integer default of 0.
                Return 0
            Else
                Using key
                    Return key.ValueCount
                End Using
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Function GetSubKeyNames(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String, _
                      ByRef strSubKeys() As String) As Boolean
        Try
            Dim key = ParentKey.OpenSubKey(SubKey)
            If Not (key Is Nothing) Then
                Using key
                    ' The ByRef array is assigned only on success. When the method returns False,
                    ' the caller's array keeps its previous contents.
                    strSubKeys = key.GetSubKeyNames()
                End Using
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetValueNames(ByVal ParentKey As RegistryKey, _
                      ByVal SubKey As String, _
                      ByRef strKeys() As String) As Boolean
        Try
            Dim key = ParentKey.OpenSubKey(SubKey)
            If Not (key Is Nothing) Then
                Using key
                    ' As in GetSubKeyNames, the caller's array is left untouched whenever the
                    ' result is False.
                    strKeys = key.GetValueNames()
                End Using
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
