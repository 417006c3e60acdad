' Exposes a native device library to managed code through shared wrappers that choose, on every
' call, between a 32-bit and a 64-bit build of the same library. Each public method asks IsX86 for
' the process bitness and forwards its arguments unchanged to the matching Declare entry. It
' returns the native integer result as is, while ByRef arguments carry the library's outputs back
' to the caller. No state is kept between calls, and per-device methods pass the caller's device
' index straight through.
Imports System


Public Class dll_comm

    ''' <summary>
    ''' These are the 32-bit entries. A Declare without a CharSet uses Ansi marshaling, so each Char
    ''' crosses as a single byte. P/Invoke resolves a library on its first call, so only the DLL
    ''' matching the running process has to be loadable.
    ''' </summary>
    Private Declare Function SetUsbDevice_x86 Lib "slma.dll" Alias "SetUsbDevice" () As Integer
    Private Declare Function GetDeviceSerial_x86 Lib "slma.dll" Alias "GetDeviceSerial" (ByVal DevIdx As Integer, ByRef TypeCode As Integer, ByRef BatchCode As Integer, ByRef SerialCode As Integer) As Integer
    Private Declare Function GetDeviceLocation_x86 Lib "slma.dll" Alias "GetDeviceLocation" (ByVal DevIdx As Integer, ByRef Loc As Integer) As Integer
    Private Declare Function GetFirmwareVersion_x86 Lib "slma.dll" Alias "GetFirmwareVersion" (ByVal DevIdx As Integer, ByRef Major As Integer, ByRef Minor As Integer, ByRef Build As Integer) As Integer
    Private Declare Function GetLibVersion_x86 Lib "slma.dll" Alias "GetLibVersion" (ByRef Major As Integer, ByRef Minor As Integer) As Integer
    Private Declare Function SetDeviceStatus_x86 Lib "slma.dll" Alias "SetDeviceStatus" (ByVal DevIdx As Integer, ByVal Tier1 As Char, ByVal Tier2 As Char, ByVal Tier3 As Char, ByVal Tier4 As Char, ByVal Tier5 As Char) As Integer
    Private Declare Function GetDeviceStatus_x86 Lib "slma.dll" Alias "GetDeviceStatus" (ByVal DevIdx As Integer, ByRef Tier1 As Char, ByRef Tier2 As Char, ByRef Tier3 As Char, ByRef Tier4 As Char, ByRef Tier5 As Char) As Integer

    ''' <summary>
    ''' The 64-bit entries reach the same native names through Alias and differ from the 32-bit set
    ''' only in the library file they load.
    ''' </summary>
    Private Declare Function SetUsbDevice_x64 Lib "slma_x64.dll" Alias "SetUsbDevice" () As Integer
    Private Declare Function GetDeviceSerial_x64 Lib "slma_x64.dll" Alias "GetDeviceSerial" (ByVal DevIdx As Integer, ByRef TypeCode As Integer, ByRef BatchCode As Integer, ByRef SerialCode As Integer) As Integer
    Private Declare Function GetDeviceLocation_x64 Lib "slma_x64.dll" Alias "GetDeviceLocation" (ByVal DevIdx As Integer, ByRef Loc As Integer) As Integer
    Private Declare Function GetFirmwareVersion_x64 Lib "slma_x64.dll" Alias "GetFirmwareVersion" (ByVal DevIdx As Integer, ByRef Major As Integer, ByRef Minor As Integer, ByRef Build As Integer) As Integer
    Private Declare Function GetLibVersion_x64 Lib "slma_x64.dll" Alias "GetLibVersion" (ByRef Major As Integer, ByRef Minor As Integer) As Integer
    Private Declare Function SetDeviceStatus_x64 Lib "slma_x64.dll" Alias "SetDeviceStatus" (ByVal DevIdx As Integer, ByVal Tier1 As Char, ByVal Tier2 As Char, ByVal Tier3 As Char, ByVal Tier4 As Char, ByVal Tier5 As Char) As Integer
    Private Declare Function GetDeviceStatus_x64 Lib "slma_x64.dll" Alias "GetDeviceStatus" (ByVal DevIdx As Integer, ByRef Tier1 As Char, ByRef Tier2 As Char, ByRef Tier3 As Char, ByRef Tier4 As Char, ByRef Tier5 As Char) As Integer


    ''' <summary>
    ''' IntPtr.Size reflects the running process, not the operating system, so a 32-bit process on
    ''' 64-bit Windows gets 4 and uses slma.dll.
    ''' </summary>
    Private Shared Function IsX86() As Boolean
        If IntPtr.Size = 4 Then
            Return True
        End If
        Return False
    End Function

    'Lib
    Public Shared Function SetUsbDevice() As Integer
        ' Every wrapper below repeats this pattern: the bitness test runs on each call, and the
        ' native return code is handed back without interpretation.
        If IsX86() = True Then
            Return SetUsbDevice_x86()
        Else
            Return SetUsbDevice_x64()
        End If
    End Function
    ''' <summary>
    ''' The native call fills the five Tier arguments through ByRef, so their values on entry are
    ''' overwritten.
    ''' </summary>
    Public Shared Function GetDeviceStatus(ByVal DevIdx As Integer, ByRef Tier1 As Char, ByRef Tier2 As Char, ByRef Tier3 As Char, ByRef Tier4 As Char, ByRef Tier5 As Char) As Integer
        If IsX86() = True Then
            Return GetDeviceStatus_x86(DevIdx, Tier1, Tier2, Tier3, Tier4, Tier5)
        Else
            Return GetDeviceStatus_x64(DevIdx, Tier1, Tier2, Tier3, Tier4, Tier5)
        End If
    End Function

    ''' <summary>
    ''' This wrapper takes the tiers ByRef, but the native entry receives them ByVal, so the
    ''' caller's variables are not written back.
    ''' </summary>
    Public Shared Function SetDeviceStatus(ByVal DevIdx As Integer, ByRef Tier1 As Char, ByRef Tier2 As Char, ByRef Tier3 As Char, ByRef Tier4 As Char, ByRef Tier5 As Char) As Integer
        If IsX86() = True Then
            Return SetDeviceStatus_x86(DevIdx, Tier1, Tier2, Tier3, Tier4, Tier5)
        Else
            Return SetDeviceStatus_x64(DevIdx, Tier1, Tier2, Tier3, Tier4, Tier5)
        End If
    End Function
    ''' <summary>
    ''' The library writes TypeCode, BatchCode and SerialCode back as three separate integers for
    ''' the device at DevIdx.
    ''' </summary>
    Public Shared Function GetDeviceSerial(ByVal DevIdx As Integer, ByRef TypeCode As Integer, ByRef BatchCode As Integer, ByRef SerialCode As Integer) As Integer
        If IsX86() = True Then
            Return GetDeviceSerial_x86(DevIdx, TypeCode, BatchCode, SerialCode)
        Else
            Return GetDeviceSerial_x64(DevIdx, TypeCode, BatchCode, SerialCode)
        End If
    End Function
    Public Shared Function GetDeviceLocation(ByVal DevIdx As Integer, ByRef Loc As Integer) As Integer
        If IsX86() = True Then
            Return GetDeviceLocation_x86(DevIdx, Loc)
        Else
            Return GetDeviceLocation_x64(DevIdx, Loc)
        End If
    End Function
    ''' <summary>
    ''' Like SetUsbDevice, this call takes no device index, and the library writes Major and Minor
    ''' back through ByRef.
    ''' </summary>
    Public Shared Function GetLibVersion(ByRef Major As Integer, ByRef Minor As Integer) As Integer
        If IsX86() = True Then
            Return GetLibVersion_x86(Major, Minor)
        Else
            Return GetLibVersion_x64(Major, Minor)
        End If
    End Function
    ''' <summary>
    ''' Major, Minor and Build are output slots that the native call fills for the device at DevIdx.
    ''' </summary>
    Public Shared Function GetFirmwareVersion(ByVal DevIdx As Integer, ByRef Major As Integer, ByRef Minor As Integer, ByRef Build As Integer) As Integer
        If IsX86() = True Then
            Return GetFirmwareVersion_x86(DevIdx, Major, Minor, Build)
        Else
            Return GetFirmwareVersion_x64(DevIdx, Major, Minor, Build)
        End If
    End Function

End Class
