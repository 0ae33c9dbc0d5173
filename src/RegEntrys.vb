Imports Microsoft.Win32


Module RegEntrys
    Public Class clsNGSRegistry

        ''' <summary>
        ''' Members take the values 0 to 6 in this order, and GetRegKey maps them by those numbers.
        ''' Inserting or reordering members changes which root is returned.
        ''' </summary>
        Enum ERegistryPossibleRoots

            HKEY_CLASSES_ROOT
            HKEY_CURRENT_CONFIG
            HKEY_CURRENT_USER
            HKEY_DYNDATA
            HKEY_LOCALE_MACHINE
            HKEY_PERFORMANCE_DATA
            HKEY_USERS
        End Enum

        ''' <summary>
        ''' Returns one of the shared root keys from Registry. Any value outside 0 to 6 falls back
        ''' to Registry.Users.
        ''' </summary>
        Function GetRegKey(ByVal lngRoot As ERegistryPossibleRoots) As Microsoft.Win32.RegistryKey
            On Error GoTo Err_Handler

            'Return the registry root key which we will work with
            GetRegKey = Registry.Users

            Select Case lngRoot

                Case 0

                    GetRegKey = Registry.ClassesRoot

                Case 1

                    GetRegKey = Registry.CurrentConfig

                Case 2

                    GetRegKey = Registry.CurrentUser

                Case 3

                    GetRegKey = Registry.DynData

                Case 4

                    GetRegKey = Registry.LocalMachine

                Case 5

                    GetRegKey = Registry.PerformanceData

                Case 6

                    GetRegKey = Registry.Users


            End Select

' Normal completion also falls through to this label. Err.Number is 0 then, so only a real error
' enters the block.
Err_Handler:

            If Err.Number <> 0 Then
                ' The error details are copied first so the same error can be raised again to the
                ' caller after the cleanup, which runs with errors ignored.
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description

                On Error Resume Next
                GetRegKey = Nothing
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' Opens the key read-only, so read access is enough. A missing key gives False rather than
        ''' an error, but a failure while opening it is raised.
        ''' </summary>
        Function DoesKeyExist(ByVal lngRootKey As ERegistryPossibleRoots, ByVal strKey As String) As Boolean

            On Error GoTo Err_Handler

            'This functions checks whether or not a given key exists in the registry

            'lngRootKey = value from the enumerations
            'strKey = the key we are checking


            Dim test As Microsoft.Win32.RegistryKey

            test = GetRegKey(lngRootKey)

            Dim bReturn As Boolean

            test = test.OpenSubKey(strKey, False)

            If test Is Nothing Then
                bReturn = False
            Else
                bReturn = True
            End If

            If Not test Is Nothing Then
                test.Close()
                test = Nothing
            End If

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description

                On Error Resume Next

                ' test may be Nothing if the failure came before any key was obtained. Resume Next
                ' ignores the failing Close.
                test.Close()
                test = Nothing

                DoesKeyExist = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If



        End Function


        ''' <summary>
        ''' CreateSubKey also opens a key that already exists, so True does not mean the key is new.
        ''' Missing levels in the path are created too, and write access under the root is needed.
        ''' </summary>
        Function CreateKey(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String) As Boolean

            ' Purpose:   Create new Key


            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim kc As RegistryKey


            mkey = GetRegKey(lngrootkey)

            kc = mkey.CreateSubKey(strKey)

            If kc Is Nothing Then
                CreateKey = False
            Else
                CreateKey = True
            End If

            kc.Close()
            kc = Nothing

' On success the return value is already set, and the code falls through here with Err.Number 0.
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description

                On Error Resume Next
                kc.Close()
                kc = Nothing
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' With bRecursive False, DeleteSubKey raises when the key still has subkeys.
        ''' DeleteSubKeyTree removes the key with everything below it. A missing key raises in both
        ''' cases. The result is always True, and failures come back as raised errors, not False.
        ''' </summary>
        Function DeleteKey(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, Optional ByVal bRecursive As Boolean = False) As Boolean
            ' Purpose:   Delete Key

            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim bReturn As Boolean = True

            mkey = GetRegKey(lngrootkey)

            If bRecursive Then

                mkey.DeleteSubKeyTree(strKey)

            Else

                mkey.DeleteSubKey(strKey)

            End If

            mkey.Close()
            mkey = Nothing

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description

                On Error Resume Next
                mkey.Close()
                mkey = Nothing
                DeleteKey = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function


        ''' <summary>
        ''' Opens the key read-only. GetValue returns objDefault when the value name is missing. A
        ''' missing key leaves mkey Nothing, so the GetValue call raises instead.
        ''' </summary>
        Function QueryValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objDefault As String) As String
            On Error GoTo Err_Handler
            'Purpose:   Query string value from the registry

            Dim mkey As RegistryKey
            Dim strtemp As String

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey)

            ' The stored object is converted implicitly to String, so a number value comes back as
            ' its text.
            strtemp = mkey.GetValue(strValName, objDefault)

            ' Purpose:   Query Single String Value
            QueryValue = strtemp

            strtemp = ""

            mkey.Close()
            mkey = Nothing

Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                strtemp = Nothing

                mkey.Close()
                mkey = Nothing
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' Same rules as the String overload. The stored value must be binary data, otherwise the
        ''' conversion to Byte() raises.
        ''' </summary>
        Function QueryValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objDefault As Byte()) As Byte()
            On Error GoTo Err_Handler

            'Purpose:   Query String Binary Value From Registry

            Dim mkey As RegistryKey

            Dim mval() As Byte

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey)

            mval = mkey.GetValue(strValName, objDefault)

            QueryValue = mval

            mval = Nothing

            mkey.Close()
            mkey = Nothing

Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                mval = Nothing
                mkey.Close()
                mkey = Nothing
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' Same rules as the String overload. A DWORD value converts directly. A text value
        ''' converts only if it holds a number, otherwise the conversion raises.
        ''' </summary>
        Function QueryValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objDefault As Integer) As Integer

            ' Purpose:   Query LongValue
            On Error GoTo Err_Handler
            Dim mkey As RegistryKey

            Dim mval As Integer

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey)

            mval = mkey.GetValue(strValName, objDefault)

            QueryValue = mval

            mkey.Close()
            mkey = Nothing

Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                mval = 0
                mkey.Close()
                mkey = Nothing
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' Writes only into an existing key. When strKey is missing the result is False and nothing
        ''' is created, so CreateKey has to run first. An existing value of the same name is
        ''' overwritten, and a String is stored as REG_SZ.
        ''' </summary>
        Function CreateValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objVal As String) As Boolean

            ' Purpose:   Add single string value into the registry
            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim bReturn As Boolean
            bReturn = False

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey, True)

            If Not mkey Is Nothing Then
                mkey.SetValue(strValName, objVal)
                ' Flush writes the change to disk now rather than when the system chooses.
                mkey.Flush()
                bReturn = True
                mkey.Close()
                mkey = Nothing
            Else
                bReturn = False
            End If

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description

                On Error Resume Next
                mkey.Close()
                mkey = Nothing
                CreateValue = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If
        End Function

        ''' <summary>
        ''' Same rules as the String overload. A Byte array is stored as REG_BINARY.
        ''' </summary>
        Function CreateValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objVal As Byte()) As Boolean

            ' Purpose:   Add single binary value into the registry
            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim bReturn As Boolean
            bReturn = False

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey, True)

            If Not mkey Is Nothing Then
                mkey.SetValue(strValName, objVal)
                mkey.Flush()
                bReturn = True
                mkey.Close()
                mkey = Nothing
            Else
                bReturn = False
            End If

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                mkey.Close()
                mkey = Nothing
                CreateValue = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function

        ''' <summary>
        ''' Same rules as the String overload. An Integer is stored as REG_DWORD.
        ''' </summary>
        Function CreateValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String, ByVal objVal As Integer) As Boolean

            ' Purpose:   Add single long value into the registry
            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim bReturn As Boolean
            bReturn = False

            mkey = GetRegKey(lngrootkey)
            'We cannot open this sub key for write since others may already be using
            'Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey, True)

            If Not mkey Is Nothing Then
                mkey.SetValue(strValName, objVal)
                mkey.Flush()
                bReturn = True
                mkey.Close()
                mkey = Nothing
            Else
                bReturn = False
            End If

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                mkey.Close()
                mkey = Nothing
                CreateValue = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If

        End Function


        ''' <summary>
        ''' False means only that the key is missing. A missing value name inside an existing key
        ''' makes RegistryKey.DeleteValue raise instead.
        ''' </summary>
        Function DeleteValue(ByVal lngrootkey As ERegistryPossibleRoots, ByVal strKey As String, ByVal strValName As String) As Boolean
            'Purpose:   Delete value from the registry
            On Error GoTo Err_Handler
            Dim mkey As RegistryKey
            Dim bReturn As Boolean
            bReturn = False

            mkey = GetRegKey(lngrootkey)
            ' We cannot open this sub key for write since others may already be using
            ' Caller should be responsible to care for opening the parent key for write access.
            mkey = mkey.OpenSubKey(strKey, True)

            If Not mkey Is Nothing Then
                mkey.DeleteValue(strValName)
                mkey.Flush()
                bReturn = True
                mkey.Close()
                mkey = Nothing
            Else
                bReturn = False
            End If

            Return bReturn
Err_Handler:

            If Err.Number <> 0 Then
                Dim errnum, errsource, errdesc As String
                errnum = Err.Number
                errsource = Err.Source
                errdesc = Err.Description
                On Error Resume Next
                mkey.Close()
                mkey = Nothing
                DeleteValue = bReturn
                Err.Clear()
                Err.Raise(errnum, errsource, errdesc)
            End If
        End Function


    End Class
End Module
