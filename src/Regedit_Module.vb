''' <summary>
''' Reads and writes string registry values through the ANSI advapi32 calls using 32-bit handles.
''' GetString opens the key, queries once for the value's type and size, and only for string types
''' reads into a buffer of that size, cutting at the first NUL; a missing key or value, or a
''' non-string type, returns Nothing. SetString creates or opens the key and writes the text as
''' REG_SZ.
''' </summary>
Module Regedit_Module
    Private Declare Function RegCreateKey Lib "advapi32.dll" Alias "RegCreateKeyA" (
        ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Private Declare Function RegOpenKey Lib "advapi32.dll" Alias "RegOpenKeyA" (
        ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Private Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Integer) As Integer
    Private Declare Function RegSetValueEx Lib "advapi32.dll" Alias "RegSetValueExA" (
        ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal lpData As String, ByVal cbData As Integer) As Integer
    Private Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (
        ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer

    Private Const REG_SZ As Short = 1
    Private Const REG_EXPAND_SZ As Short = 2
    Private Const ERROR_SUCCESS As Short = 0
    Public Const HKEY_CURRENT_USER As Integer = &H80000001

    Public Function GetString(ByRef hKey As Integer, ByRef strPath As String,
        ByRef strValue As String) As String
        Dim KeyHand As Integer
        RegOpenKey(hKey, strPath, KeyHand)
        Dim RetVal As Integer
        Dim strBuf As String
        Dim lDataBufSize As Integer
        Dim lValueType As Integer
        ' This first query is used only to fill lValueType and lDataBufSize.
        RetVal = RegQueryValueEx(KeyHand, strValue, 0, lValueType, 0, lDataBufSize)
        If lValueType = REG_SZ Or lValueType = REG_EXPAND_SZ Then '不检测的话，有时也会抛出字节数不够的错误
            ' The buffer is sized to the byte count the first query reported.
            strBuf = New String(" "c, lDataBufSize)
            RetVal = RegQueryValueEx(KeyHand, strValue, 0, lValueType, strBuf, lDataBufSize)
            If RetVal = ERROR_SUCCESS Then
                ' Example: "300" is stored with its terminator in 4 bytes, so the NUL sits at
                ' position 4 and the result is "300".
                Dim intZeroPos As Short = InStr(strBuf, Chr(0))
                If intZeroPos > 0 Then
                    GetString = Left(strBuf, intZeroPos - 1)
                Else
                    GetString = strBuf
                End If
            End If
        End If
        ' The handle is closed on every path, including failed reads.
        RegCloseKey(KeyHand)
    End Function

    Public Sub SetString(ByRef hKey As Integer, ByRef strPath As String,
        ByRef strValue As String, ByRef strdata As String)
        Dim KeyHand As Integer
        ' RegCreateKey opens the key if present or creates it, so the first save works on a new
        ' profile.
        RegCreateKey(hKey, strPath, KeyHand)
        ' The size is in bytes of the ANSI text the call receives, with its terminating NUL.
        RegSetValueEx(KeyHand, strValue, 0, REG_SZ, strdata, System.Text.Encoding.Default.GetByteCount(strdata) + 1)
        RegCloseKey(KeyHand)
    End Sub
End Module
