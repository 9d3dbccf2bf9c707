' Starts the application on the frmSearchGenzai form and provides Win32 helpers for reading INI
' files and for finding text in list and combo controls. LookupItem picks one of the four find
' messages by control type and flag. It sends that message to the control's window handle and
' returns the item index the control reports. The title and version strings are public module
' state for other code to fill and read.
Imports System.Runtime.InteropServices

Module modSystem

    Public strAppTitle As String
    Public strAppVer As String

    ''' <summary>
    ''' Reads a key from an INI section into the supplied StringBuilder, whose capacity must be
    ''' passed as nSize. The return value is the number of characters copied.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileString" (<MarshalAs(UnmanagedType.LPTStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpDefault As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As UInteger, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpFileName As String) As UInteger

    Public Declare Ansi Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileIntA" (ByRef lpApplicationName As String, ByRef lpKeyName As String, ByVal lpDefault As Integer, ByRef lpFileName As String) As Integer

    Public Declare Ansi Function SendMessagebyString Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As String) As Integer

    Public Const LB_FINDSTRING As Short = &H18FS ' 399
    Public Const LB_FINDSTRINGEXACT As Short = &H1A2S ' 418
    Public Const CB_FINDSTRING As Short = &H14CS ' 332
    Public Const CB_FINDSTRINGEXACT As Short = &H158S ' 344

    ' *************************************************************
    '  Main
    ' *************************************************************
    Sub Main()
        Dim vFrm As System.Windows.Forms.Form
        vFrm = New frmSearchGenzai
        ' Application.Run pumps messages until this form closes, so Main returns only when the
        ' program ends.
        Application.Run(vFrm)
    End Sub

    ' *************************************************************
    '  ShutDown
    ' *************************************************************
    Sub ShutDown()
    End Sub
    Function LookupItem(ByRef ctl As Object, ByRef sItem As String, Optional ByRef lFlag As Boolean = False) As Integer
        'Input:  O  The control, it can be ComboBox or ListBox
        '        O  The lookup string
        'Output: O  Return the occurance in integer where in the control
        '        X  When it fails
        Dim lRc As Integer
        Dim bContains As Boolean

        If IsNothing(lFlag) Then
            bContains = False
        Else
            bContains = lFlag
        End If

        ' Stays -1 for any control that is neither a ComboBox nor a ListBox, matching the
        ' not-found result the find messages give.
        lRc = -1
        Select Case TypeName(ctl)
            Case "ComboBox"
                If bContains = True Then
                    ' A wParam of -1 starts the search at the first item and covers the whole
                    ' list, comparing case-insensitively.
                    lRc = SendMessagebyString(ctl.Handle.ToInt32, CB_FINDSTRINGEXACT, -1, sItem)
                Else
                    lRc = SendMessagebyString(ctl.Handle.ToInt32, CB_FINDSTRING, -1, sItem)
                End If
            Case "ListBox"
                If bContains = True Then
                    lRc = SendMessagebyString(ctl.Handle.ToInt32, LB_FINDSTRINGEXACT, -1, sItem)
                Else
                    lRc = SendMessagebyString(ctl.Handle.ToInt32, LB_FINDSTRING, -1, sItem)
                End If
        End Select
        LookupItem = lRc
    End Function

End Module
