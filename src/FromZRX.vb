' Wraps three exports of a native library for .NET callers: localized resource strings, colors
' read from a UI style file, and integer configuration values. LoadRes puts a shared cache keyed
' by ID in front of the resource call. m_DetectRes can switch the native lookup off, in which case
' callers just get their default text.
Imports System.Runtime.InteropServices

Public Class FromZRX
    <DllImport("dotNetAppUtils.dll", CharSet:=CharSet.Auto, setlasterror:=True)>
    Public Shared Function LoadResourceString(ByVal ID As UInteger,
                                              <MarshalAs(UnmanagedType.LPWStr)> ByVal strDefault As String,
                                              <MarshalAs(UnmanagedType.LPWStr)> ByVal strResModule As String) As String
    End Function
    <DllImport("dotNetAppUtils.dll", CharSet:=CharSet.Auto, setlasterror:=True)>
    Public Shared Function GetColorFromUIStyleFile(<MarshalAs(UnmanagedType.LPWStr)> ByVal strClassName As String, ByVal colorType As UInt16, ByRef colorRtn As UInteger) As Boolean
    End Function
    <DllImport("dotNetAppUtils.dll", CharSet:=CharSet.Auto, setlasterror:=True)>
    Public Shared Function GetConfigIntValue(<MarshalAs(UnmanagedType.LPWStr)> ByVal strVarName As String, ByRef nRtnVar As Integer) As Boolean
    End Function
    ''' <summary>
    ''' When False, LoadRes neither calls the native library nor adds anything to the cache.
    ''' </summary>
    Public Shared m_DetectRes As Boolean = True

    Private Shared m_ResTable As New Hashtable

    ''' <summary>
    ''' Each ID is looked up once and cached, so a later call with the same ID returns the first
    ''' stored string even if its strDefault differs.
    ''' </summary>
    Public Shared Function LoadRes(ByVal ID As UInteger, ByVal strDefault As String) As String
        If m_DetectRes = True Then
            If m_ResTable.Contains(ID) Then
                Return CType(m_ResTable(ID), String)
            Else
                Dim strRtn As String = LoadResourceString(ID, strDefault, "dotNetSmartSelectRes.dll")
                m_ResTable.Add(ID, strRtn)
                Return strRtn
            End If
        Else
            Return strDefault
        End If
    End Function

    Public Shared Function ReadColorFromUIStyleFile(ByVal strClassName As String, ByVal colorType As UInt16, ByRef colorRtn As UInt32) As Boolean
        Return GetColorFromUIStyleFile(strClassName, colorType, colorRtn)
    End Function
    Public Shared Function GetRegConfigIntValue(ByVal strVarName As String, ByRef nRtnVal As Integer) As Boolean
        Return GetConfigIntValue(strVarName, nRtnVal)
    End Function
End Class
