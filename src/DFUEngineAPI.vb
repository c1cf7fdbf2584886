' Declares entry points in the native DFUEngine.dll, letting VB code initialise the engine, fetch
' USB device names and create a USB connection by name.
Option Strict Off


Module DFUEngineAPI
    Public Declare Sub InitDLL Lib "DFUEngine.dll" ()
    Public Declare Sub DFUEngine Lib "DFUEngine.dll" ()
    ''' <summary>
    ''' The names come back through the ByRef string, marshalled as an ANSI BSTR; CreateUSB takes a
    ''' device string the same way.
    ''' </summary>
    Public Declare Function GetUSBDeviceNames Lib "DFUEngine.dll" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AnsiBStr)> ByRef USBDevices As String) As Short
    Public Declare Function CreateUSB Lib "DFUEngine.dll" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.AnsiBStr)> ByRef USBDevice As String) As Boolean
End Module
