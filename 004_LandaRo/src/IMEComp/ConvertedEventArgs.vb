' Carries two strings from a conversion event to its handlers: FuriganaString and ResultString.
' Both are set once in the constructor and are read-only afterwards.
Imports System
Imports System.Windows.Forms
Namespace IMEComp
Public Class ConvertedEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' Arguments are stored unchanged, so Nothing passes through to the properties.
    ''' </summary>
    Public Sub New(ByVal f As String, ByVal r As String)
        m_Furigana = f
        m_Result = r
    End Sub

#Region "Property"

    Public ReadOnly Property FuriganaString() As String
        Get
            Return m_Furigana
        End Get
    End Property

    Public ReadOnly Property ResultString() As String
        Get
            Return m_Result
        End Get
    End Property

#End Region

#Region "Private members"
    Private m_Furigana As String
    Private m_Result As String
#End Region

End Class
End Namespace
