' Manages the shared connection fields in Module1 by database name. ConnectionText creates a new
' connection in the matching field, and ConnectionClose closes and disposes it. Both calls must
' use names that map to the same field, and a closed field must be recreated before it is used
' again.
Imports System.Data.OleDb

Public Class SetOleDbconnection
    ''' <summary>
    ''' Creates the connection but does not open it. Names other than Genzai and Atena, including
    ''' Jalribex, set objOleDbconnection.
    ''' </summary>
    Public Shared Function ConnectionText(ByVal MDBName As String)
        Select Case MDBName
            Case "Genzai"
                GOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("GenzaiFileName") & ";")
            Case "Atena"
                AtenaOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source = " & InitialValues.IniJalribex_InitialValues("AtenaFileName") & ";")
            Case Else
                objOleDbconnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & InitialValues.IniJalribex_InitialValues("JalribexFileName") & ";")
        End Select
    End Function

    ''' <summary>
    ''' Neither method assigns a return value, so each always returns Nothing. A name whose field
    ''' was never set throws a NullReferenceException here.
    ''' </summary>
    Public Shared Function ConnectionClose(ByVal MDBName As String)
        Select Case MDBName
            Case "Genzai"
                GOleDbconnection.Close()
                GOleDbconnection.Dispose()
            Case "Atena"
                AtenaOleDbconnection.Close()
                AtenaOleDbconnection.Dispose()
            Case Else
                objOleDbconnection.Close()
                objOleDbconnection.Dispose()
        End Select
    End Function
End Class
