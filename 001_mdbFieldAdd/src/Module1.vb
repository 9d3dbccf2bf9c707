' Declares the Windows GetPrivateProfileString function for reading values from INI-style files.
Imports System.Text

Module Module1
    Declare Auto Function GetPrivateProfileString Lib "kernel32" _
(ByVal lpApplicationName As String, _
ByVal lpKeyName As String, _
ByVal lpDefault As String, _
ByVal lpReturnedString As StringBuilder, _
ByVal nSize As UInteger, _
ByVal lpFileName As String) As UInteger

End Module
