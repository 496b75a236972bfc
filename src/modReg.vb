' Reads and writes string values under backslash-separated registry paths in the current-user or
' local-machine hive through Microsoft.Win32.RegistryKey. fnGetRegKey walks the path read-only
' with fnGetSubKey and returns Nothing when a level or value is missing. fnSaveRegKey walks it
' with fnGetAddSubKey, which opens each level for writing or creates it, and then sets the value.
' Both close the final key they obtain, and enRegRoot only picks the hive in their Select Case.
Imports Microsoft.Win32

Module modReg
  Public Enum enRegRoot
    HKEY_CURRENT_USER = &H80000001
    HKEY_LOCAL_MACHINE = &H80000002
  End Enum

  ''' <summary>
  ''' Linear, case-insensitive search of regKey's immediate subkey names that stops at the first
  ''' match. With zero subkeys the loop never runs and the result is False. The names array is
  ''' fetched again on each step.
  ''' </summary>
  Private Function fnSubKeyExist(ByVal regKey As Microsoft.Win32.RegistryKey, _
                                  ByVal strSubKey As String) As Boolean
    Dim bolAns As Boolean = False
    Dim iKey As Integer = 0
    Dim iCount As Integer = regKey.SubKeyCount
    While Not (bolAns Or iKey = iCount)
      If regKey.GetSubKeyNames()(iKey).ToLower = strSubKey.ToLower Then bolAns = True
      iKey = iKey + 1
    End While
    Return bolAns
  End Function

  ''' <summary>
  ''' Same search over value names, so "Path" matches a value named "PATH".
  ''' </summary>
  Private Function fnValueExist(ByVal regKey As Microsoft.Win32.RegistryKey, _
                                  ByVal strValueName As String) As Boolean
    Dim bolAns As Boolean = False
    Dim iKey As Integer = 0
    Dim iCount As Integer = regKey.ValueCount
    While Not (bolAns Or iKey = iCount)
      If regKey.GetValueNames()(iKey).ToLower = strValueName.ToLower Then bolAns = True
      iKey = iKey + 1
    End While
    Return bolAns
  End Function

  ''' <summary>
  ''' Opens a backslash path one level at a time, read-only: "Software\A\B" opens Software, then
  ''' recurses on "A\B". A missing level returns Nothing. Each middle level is closed once the
  ''' level below it is open.
  ''' </summary>
  Private Function fnGetSubKey(ByVal regKey As Microsoft.Win32.RegistryKey, _
                                 ByVal strKey As String) As Microsoft.Win32.RegistryKey
    If InStr(strKey, "\") > 0 Then
      ' Left up to the first backslash gives the first level, such as "Software", and Mid after it
      ' gives the rest of the path.
      Dim regLevel As Microsoft.Win32.RegistryKey = regKey.OpenSubKey(Left(strKey, InStr(strKey, "\") - 1))
      If regLevel IsNot Nothing Then
        fnGetSubKey = fnGetSubKey(regLevel, Mid(strKey, InStr(strKey, "\") + 1))
        ' The middle key is closed after the recursion returns. The deeper key that was returned
        ' stays open for the caller to close.
        regLevel.Close()
      End If
    Else
      ' At the last level the key is opened read-only; if it is absent, Nothing becomes the
      ' function's result.
      fnGetSubKey = regKey.OpenSubKey(strKey)
    End If
  End Function

  ''' <summary>
  ''' Works like fnGetSubKey but returns a writable key. Each level that fnSubKeyExist finds, by
  ''' case-insensitive name, is opened with write access, and any missing level is created.
  ''' "Software\App\Settings" therefore yields a writable Settings key, with all three levels
  ''' present afterwards.
  ''' </summary>
  Private Function fnGetAddSubKey(ByVal regKey As Microsoft.Win32.RegistryKey, _
                                  ByVal strKey As String) As Microsoft.Win32.RegistryKey
    Dim bolAns As Boolean
    If InStr(strKey, "\") > 0 Then
      bolAns = fnSubKeyExist(regKey, Left(strKey, InStr(strKey, "\") - 1))
      If bolAns Then
        fnGetAddSubKey = regKey.OpenSubKey(Left(strKey, InStr(strKey, "\") - 1), True)
        fnGetAddSubKey = fnGetAddSubKey(fnGetAddSubKey, Mid(strKey, _
                                InStr(strKey, "\") + 1))
      Else
        fnGetAddSubKey = regKey.CreateSubKey(Left(strKey, InStr(strKey, "\") - 1))
        fnGetAddSubKey = fnGetAddSubKey(fnGetAddSubKey, Mid(strKey, _
                                InStr(strKey, "\") + 1))
      End If
    Else
      bolAns = fnSubKeyExist(regKey, strKey)
      If bolAns Then
        fnGetAddSubKey = regKey.OpenSubKey(strKey, True)
      Else
        fnGetAddSubKey = regKey.CreateSubKey(strKey)
      End If
    End If
  End Function

  Public Function fnGetRegKey(ByVal enRoot As enRegRoot, _
                                ByVal strKey As String, _
                                ByVal strItem As String) As String

    Dim regKey As Microsoft.Win32.RegistryKey

    Select Case enRoot
      Case enRegRoot.HKEY_CURRENT_USER
        regKey = fnGetSubKey(Registry.CurrentUser, strKey)
      Case enRegRoot.HKEY_LOCAL_MACHINE
        regKey = fnGetSubKey(Registry.LocalMachine, strKey)
    End Select

    ' A missing key or value name returns Nothing.
    If regKey IsNot Nothing Then
      ' The Object returned by GetValue is converted to the String result.
      fnGetRegKey = regKey.GetValue(strItem)
      regKey.Close()
    End If

  End Function

  Public Function fnSaveRegKey(ByVal enRoot As enRegRoot, _
                                ByVal strKey As String, _
                                ByVal strItem As String, _
                                ByVal strVal As String)

    Dim regKey As Microsoft.Win32.RegistryKey

    Select Case enRoot
      Case enRegRoot.HKEY_CURRENT_USER
        regKey = fnGetAddSubKey(Registry.CurrentUser, strKey)
      Case enRegRoot.HKEY_LOCAL_MACHINE
        regKey = fnGetAddSubKey(Registry.LocalMachine, strKey)
    End Select

    ' SetValue with a String stores it as a string value, replacing any value of the same name.
    regKey.SetValue(strItem, strVal)
    regKey.Close()

  End Function
End Module
