' Implements a licensing class that stores license keys, product codes, trial limits and registry
' access options, and moves registry keys between HKEY_LOCAL_MACHINE and HKEY_CURRENT_USER. The
' Key1 to Key4 setters reject values shorter than a minimum length taken from ConstantDecoder,
' showing a message box and blanking the field. The Product and StartLetterVirtualProductCode
' setters store a transformed form of their input, which their getters then return. The two Ensure
' functions copy a key's default value to the other hive and then try to delete the source key,
' returning False on any failure.
Imports System.Text
Imports Microsoft.Win32
Imports System.Web.HttpUtility

Partial Public Class clsSMS_Pro

#Region " Private Variables "
    ''' <summary>
    ''' Written only by Key1, which stores its accepted value here.
    ''' </summary>
    Private RootPath As String
    Private _licenseKeyTwo As String
    Private PathSeparator As String
    Private _licenseKeyFour As String
    Private SourceName As String
    Private TargetName As String
    Private OutputText As String
    Private ErrorText As String
    Private _reserveCodeFive As String
    ''' <summary>
    ''' BackupFile and _reserveCodeSixStartValue start as "" rather than Nothing, so they read as
    ''' empty until ReserveCodeSix or R6StartValue is set.
    ''' </summary>
    Private BackupFile As String = ""
    Private StatusText As String
    Private _reserveCodeSixStartValue As String = ""
    Private _trialMaxDays As Integer
    Private CombinedPath As String
    Private FormatSpec As String
    Private _flagOne As Boolean
    Private _flagTwo As Boolean
    Private _flagThree As Boolean
    Private _flagFour As Boolean
    Private SourceList As String = "" 'StartLetterVirtualProductCode
    Private _suppressRegistryWarningFlag As Boolean = False 'SuppressRegistryPermissionWarning
    ''' <summary>
    ''' The four nullable registry flags stay Nothing until their matching setters run, so "not set"
    ''' is kept apart from an explicit False.
    ''' </summary>
    Private _localMachineReadFlag As Boolean? = Nothing ' my machine -  read
    Private _localMachineWriteFlag As Boolean? = Nothing ' my machine - write
    Private _currentUserReadFlag As Boolean? = Nothing ' current user - read
    Private _currentUserWriteFlag As Boolean? = Nothing ' current user - write
    Private _bucList As List(Of String)

#End Region

#Region " Properties "

    Public WriteOnly Property Key1 As String
        Set(ByVal value As String)
            ' A value shorter than the minimum from ConstantDecoder.GetIntValue(19) raises a
            ' message box and leaves RootPath as "", not the rejected input. A Nothing value has
            ' Len 0, so it is rejected the same way.
            If Len(value) < ConstantDecoder.GetIntValue(19) Then
                MsgBox(StringDecoder.Decrypt("", 61908), CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 61312))
                RootPath = ""
                Exit Property
            End If
            RootPath = value
        End Set
    End Property

    Public WriteOnly Property Key2 As String
        Set(ByVal value As String)
            If Len(value) < ConstantDecoder.GetIntValue(19) Then
                MsgBox(StringDecoder.Decrypt("", 58071), CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 62479))
                _licenseKeyTwo = ""
                Exit Property
            End If
            _licenseKeyTwo = value
        End Set
    End Property

    Public WriteOnly Property Key3 As String
        Set(ByVal value As String)
            ' Key3 checks against a different minimum, GetIntValue(20), and clears PathSeparator
            ' before showing the message.
            If Len(value) < ConstantDecoder.GetIntValue(20) Then
                PathSeparator = ""
                MsgBox(StringDecoder.Decrypt("", 57356), CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 57638))
                Exit Property
            End If
            PathSeparator = value
        End Set
    End Property

    Public WriteOnly Property Key4 As String
        Set(ByVal value As String)
            ' Key4 takes its minimum length from GetIntValue(5), the same constant that Product
            ' passes to TextCodecB.
            If Len(value) < ConstantDecoder.GetIntValue(5) Then
                MsgBox(StringDecoder.Decrypt("", 58581), CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 60147))
                _licenseKeyFour = ""
                Exit Property
            End If
            _licenseKeyFour = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeOne As String
        Set(ByVal value As String)
            SourceName = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeTwo As String
        Set(ByVal value As String)
            TargetName = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeThree As String
        Set(ByVal value As String)
            OutputText = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeFour As String
        Set(ByVal value As String)
            ErrorText = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeFive As String
        Set(ByVal value As String)
            _reserveCodeFive = value
        End Set
    End Property

    Public WriteOnly Property ReserveCodeSix As String
        Set(ByVal value As String)
            BackupFile = value
        End Set
    End Property

    Public WriteOnly Property R6StartValue As String
        Set(ByVal value As String)
            _reserveCodeSixStartValue = value
        End Set
    End Property

    Public WriteOnly Property TMaxDays As Integer
        Set(ByVal value As Integer)
            _trialMaxDays = value
        End Set
    End Property

    Public Property Product As String
        Get
            Return FormatSpec
        End Get
        Set(ByVal value As String)
            ' The value passes through TextCodecA, then TextCodecB with the GetIntValue(5)
            ' argument, then TextCodecC, so Product's getter returns the transformed text, not
            ' what was assigned.
            FormatSpec = TextCodecC.Apply(TextCodecB.Apply(TextCodecA.Apply(value), ConstantDecoder.GetIntValue(5)))
        End Set
    End Property

    Public Property StartLetterVirtualProductCode As String
        Get
            Return SourceList
        End Get
        Set(ByVal value As String)
            ' StringConverter runs first and its result goes to PathBuilder; the getter returns
            ' PathBuilder's output.
            SourceList = PathBuilder.Apply(StringConverter.Apply(value))
        End Set
    End Property

    Public Property BUC As List(Of String)
        Get
            ' The list is returned and stored by reference, so a caller adding to it changes this
            ' object's list.
            Return _bucList
        End Get
        Set(ByVal value As List(Of String))
            _bucList = value
        End Set
    End Property

    Public WriteOnly Property SuppressRegistryPermissionWarning As Boolean
        Set(ByVal value As Boolean)
            _suppressRegistryWarningFlag = value
        End Set
    End Property

    Public WriteOnly Property LocalMachineRead As Boolean?
        Set(ByVal value As Boolean?)
            _localMachineReadFlag = value
        End Set
    End Property

    Public WriteOnly Property LocalMachineWrite As Boolean?
        Set(ByVal value As Boolean?)
            _localMachineWriteFlag = value
        End Set
    End Property

    Public WriteOnly Property CurrentUserRead As Boolean?
        Set(ByVal value As Boolean?)
            _currentUserReadFlag = value
        End Set
    End Property

    Public WriteOnly Property CurrentUserWrite As Boolean?
        Set(ByVal value As Boolean?)
            _currentUserWriteFlag = value
        End Set
    End Property

#End Region

#Region " Registry Settings "

#Region " Local Machine "

    ''' <summary>
    ''' Calls kernel32's ANSI GetVolumeInformationA. The volume serial number, maximum component
    ''' length and file system flags come back through the ByRef integers, and the two StringBuilder
    ''' buffers must hold at least the sizes passed after them.
    ''' </summary>
    Private Declare Function GetVolumeInformationA Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As StringBuilder, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As StringBuilder, ByVal nFileSystemNameSize As Integer) As Integer

    Friend Function EnsureLocalMachineKey(ByVal Key As String) As Boolean
        Try
            Dim regKey As Microsoft.Win32.RegistryKey

            ' This read-only open returns Nothing when the key is missing, which the next check
            ' turns into False.
            regKey = Registry.LocalMachine.OpenSubKey(Key)

            If IsNothing(regKey) Then
                Return False
            End If


            ' Passing Nothing as the name reads the key's default (unnamed) value; a missing value
            ' yields the "" fallback, which is then treated as failure.
            Dim strRegVal As String = regKey.GetValue(Nothing, "")
            regKey.Close()


            If strRegVal = "" Then
                Return False
            End If

            ' The key is opened writable under HKEY_CURRENT_USER and created only if it is absent,
            ' so an existing key keeps its other values.
            regKey = Registry.CurrentUser.OpenSubKey(Key, True)

            If IsNothing(regKey) Then
                regKey = Registry.CurrentUser.CreateSubKey(Key)
            End If

            ' Only the default value is carried over, while DeleteSubKeyTree below removes the
            ' whole HKEY_LOCAL_MACHINE key, including any subkeys.
            regKey.SetValue(Nothing, strRegVal)
            regKey.Close()

            ' A failed delete is swallowed, so True means the copy succeeded even if the source
            ' key still exists.
            Try
                Registry.LocalMachine.DeleteSubKeyTree(Key)
            Catch ex As Exception
                'reg access denied
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#Region " Current User "

    Friend Function EnsureCurrentUserKey(ByVal Key As String) As Boolean
        Try
            Dim regKey As Microsoft.Win32.RegistryKey

            regKey = Registry.CurrentUser.OpenSubKey(Key)

            If IsNothing(regKey) Then
                Return False
            End If


            Dim strRegVal As String = regKey.GetValue(Nothing, "")
            regKey.Close()


            If strRegVal = "" Then
                Return False
            End If

            ' Opening or creating under HKEY_LOCAL_MACHINE with write access can throw without
            ' sufficient rights; the outer Catch then returns False before any delete is tried.
            regKey = Registry.LocalMachine.OpenSubKey(Key, True)

            If IsNothing(regKey) Then
                regKey = Registry.LocalMachine.CreateSubKey(Key)
            End If

            regKey.SetValue(Nothing, strRegVal)
            regKey.Close()

            Try
                Registry.CurrentUser.DeleteSubKeyTree(Key)
            Catch ex As Exception
                'reg access denied
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#Region " Create Sub Key "

    Friend Function ResetLocalMachineKey(ByVal Key As String, ByVal ciWriteAccess As Boolean) As Boolean
        Try
            ' b is True only when write access is asked for and the key cannot be opened. With
            ' ciWriteAccess False the key is opened read-only and the function returns True
            ' without creating anything.
            Dim b As Boolean = Registry.LocalMachine.OpenSubKey(Key, ciWriteAccess) Is Nothing And ciWriteAccess

            If b = True Then
                ' CreateSubKey creates every missing key along the combined path, and
                ' DeleteSubKeyTree then removes only the tree at that same combined path.
                Registry.LocalMachine.CreateSubKey(Key & StringDecoder.Decrypt("", 57553))
                Registry.LocalMachine.DeleteSubKeyTree(Key & StringDecoder.Decrypt("", 57553))
            End If

            Return True
        Catch ex As Exception
            ' Any registry exception, including a refused write-access open, makes the function
            ' report False.
            Return False
        End Try
    End Function

#End Region

#End Region

End Class
