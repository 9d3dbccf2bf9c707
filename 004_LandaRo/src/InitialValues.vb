''' <summary>
''' Reads named start-up settings from two INI files through GetPrivateProfileString. Each value is
''' handed back as a String, Integer or Boolean, depending on the setting name.
''' </summary>
Public Class InitialValues

    ''' <summary>
    ''' Looks up Moji1, Moji2 or EchoFileName in the Startup section of JalribexEcho.ini and returns the text. Any
    ''' other name returns Nothing. The result is typed Object, so callers must cast it to String
    ''' themselves.
    ''' </summary>
    Public Shared Function Ini_InitialValues(ByVal IniName As String) As Object


        ' Receives GetPrivateProfileString's return value, which is the number of characters
        ' copied into sb, not counting the terminating null. With this 256-character buffer, a
        ' result of 255 means the value may have been cut off. A result of 0 means an empty value
        ' or an empty default.
        Dim lngStatus As UInteger
        ' The API takes this as the file path. A bare file name with no folder is looked for in
        ' the Windows directory, so the path built below only reaches the intended file when
        ' GetAppPath yields an absolute folder.
        Dim strIniPath As Object
        ' Every matched case of this method returns this String, boxed in the Object result, so
        ' callers can cast with CStr or DirectCast to String.
        Dim strResult As String = "" '取得結果
        Dim intResult As Integer = 0 '取得結果
        Dim blnResult As Boolean = False '取得結果

        ' strIniPath is a fresh local that is never assigned before this test. It is therefore
        ' Nothing on every call, and the path is rebuilt from GetAppPath each time.
        If strIniPath Is Nothing Then

            ' The separator is added here and GetAppPath's result is joined as it stands. The path
            ' is rebuilt and the file read afresh on every call, so an edit to the INI is seen by
            ' the next lookup.
            strIniPath = GetAppPath() + "\JalribexEcho.ini"
        End If

        ' The 256-character capacity is also passed to the API as the buffer size. That size
        ' counts the terminating null, so at most 255 characters come back and longer values are
        ' cut off without any error.
        Dim sb As System.Text.StringBuilder
        ' A new builder on each call means no text from an earlier lookup can survive into this
        ' one. Nothing is ever appended to it, so its Capacity is still 256 when it is passed as
        ' the buffer size.
        sb = New System.Text.StringBuilder(256)

        '---------------
        'Iniファイルの内容の分岐
        '---------------
        Select Case IniName
            ' Under the default Option Compare Binary, this match is case-sensitive, so "moji1"
            ' goes to Case Else. The API, by contrast, matches section and key names in the file
            ' without regard to case, so the file may write MOJI1 or moji1.
            Case "Moji1"
                ' When the key or the whole file is missing, the API copies the default into the
                ' buffer. The caller therefore gets a label even when no JalribexEcho.ini exists. A
                ' key that is present but has no value returns an empty string, not the default.
                lngStatus = GetPrivateProfileString("Startup", "Moji1", "整理番号", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                ' ToString gives only the characters up to the terminating null the API writes, so
                ' no padding has to be trimmed.
                strResult = sb.ToString
                ' Example: with no INI file this returns the label default. With "Moji1=ABC" under
                ' [Startup] it returns "ABC". A value wrapped in single or double quotes comes
                ' back without them, because the API strips enclosing quotes.
                Return strResult
            ' Same shape as Moji1, reading the Moji2 key with its own label default. The two keys
            ' are independent, so setting one leaves the other on its default.
            Case "Moji2"
                lngStatus = GetPrivateProfileString("Startup", "Moji2", "地区名", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' With no INI file, or no EchoFileName entry, this returns the default path shown.
            ' DatabaseCheckTests relies on this by deleting the INI and building its database at
            ' that place, and it overrides the path by writing an EchoFileName entry.
            Case "EchoFileName"
                lngStatus = GetPrivateProfileString("Startup", "EchoFileName", "C:\JalribexEcho\JalribexEcho.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            ' Unmatched names reach End Function without a Return, so the function yields Nothing
            ' rather than raising. A misspelt name therefore shows up only as a missing value.
            Case Else
                ' Assigning Nothing to the UInteger stores 0. The result is unaffected, because
                ' the function still falls through to End Function and returns Nothing.
                sb = Nothing
                lngStatus = Nothing

        End Select

    End Function

    ''' <summary>
    ''' Returns one setting from the Startup section of C:\JALRIBEX2004\jalribex2004.ini. The returned type
    ''' depends on the name. The Day…int, DayHGFG and ReportID… keys give Integer. The …boolean
    ''' keys, RChiku and PrintfromKana give Boolean. Everything else gives String, and an unknown
    ''' name gives Nothing.
    ''' </summary>
    Public Shared Function IniJalribex_InitialValues(ByVal IniName As String) As Object


        ' Holds the character count that each API call returns. Every case that calls the API
        ' overwrites it, and the cases with fixed paths further down leave it at 0.
        Dim lngStatus As UInteger
        ' The text cases return this String, so for those keys the Object result holds a String.
        Dim strResult As String = "" '取得結果
        ' Returning this Integer boxes it. A caller can unbox it with CInt or DirectCast(...,
        ' Integer), while DirectCast to String on the same result throws InvalidCastException.
        Dim intResult As Integer = 0 '取得結果
        ' The Boolean cases box this value in the same way. A caller that wants text must call
        ' ToString on the result, which gives "True" or "False".
        Dim blnResult As Boolean = False '取得結果
        ' strIniPath is the INI file that is handed to the API as the file argument; each key's
        ' fallback is the third argument of its own call.
        Dim strIniPath As Object

        ' strIniPath is never assigned before this test, so the fixed path below is used on every
        ' call. Because the path is absolute, only this one file is read. If the file is absent,
        ' every key returns its built-in default.
        If strIniPath Is Nothing Then
            ' VB string literals have no escape sequences, so each backslash here is a single path
            ' separator. The file is read afresh on every call and nothing is kept between calls.
            strIniPath = "C:\JALRIBEX2004\jalribex2004.ini"
        End If

        Dim sb As System.Text.StringBuilder
        ' The same 256-character buffer rule applies here: values of 255 characters or more are
        ' truncated. This matters for the path and sort-order keys if they are lengthened in the
        ' file.
        sb = New System.Text.StringBuilder(256)

        '---------------
        'Iniファイルの内容の分岐
        '---------------
        Select Case IniName

            ' vbNullString passes a null default. A missing AppName, CultName, CultType, TeraName
            ' or Yobina therefore comes back as an empty string rather than as a label.
            Case "AppName"
                ' AppName through Yobina all follow this shape. Because the API receives a null
                ' default, an absent key and a present but blank key both give "", so the result
                ' cannot tell them apart.
                lngStatus = GetPrivateProfileString("Startup", "AppName", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            Case "CultName"
                ' CultName is read on its own. Setting it in the INI does not affect AppName or
                ' CultType, which have their own lookups below.
                lngStatus = GetPrivateProfileString("Startup", "CultName", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "CultType"
                lngStatus = GetPrivateProfileString("Startup", "CultType", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "TeraName"
                lngStatus = GetPrivateProfileString("Startup", "TeraName", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Yobina"
                lngStatus = GetPrivateProfileString("Startup", "Yobina", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Database path keys default to files under c:\jalribex2004. An INI value replaces the
            ' whole path and is returned exactly as written, relative or not.
            Case "JalribexFileName"
                ' Example: "JalribexFileName=D:\data\x.mdb" returns exactly that text, while no
                ' entry returns the built-in default. Nothing here checks that the file exists, so
                ' a wrong path surfaces only when a caller opens it.
                lngStatus = GetPrivateProfileString("Startup", "JalribexFileName", "c:\jalribex2004\jalribex2004.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "HoudicFileName"
                ' HoudicFileName is independent of JalribexFileName, so moving one database in the
                ' INI does not move the other.
                lngStatus = GetPrivateProfileString("Startup", "HoudicFileName", "c:\jalribex2004\houdic2004.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Numeric defaults are passed as Integer and reach the API as text, so a missing key
            ' yields "6" and CInt turns it back into 6. The default offsets are 6, 13, 20, 27, 34
            ' and 41 for Day7 through Day67, each 7 apart. After that, Day77int defaults to 46 and
            ' Day100int to 100.
            Case "Day7int"
                ' Example: no entry gives the text "6" and the Integer 6, and "Day7int=10" gives
                ' 10. "Day7int=99999999999" exceeds the Integer range, so CInt throws
                ' OverflowException instead of returning a value.
                lngStatus = GetPrivateProfileString("Startup", "Day7int", 6, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                ' CInt accepts any numeric text and rounds a fraction to the nearest whole number,
                ' with halves going to even, so "6.5" gives 6 and "7.5" gives 8. Blank or
                ' non-numeric text throws InvalidCastException. A key that is present with an
                ' empty value gives blank text, because the default is not used in that case.
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day27int"
                ' Day27int defaults to 13, which is Day7int's 6 plus 7. The two keys are read
                ' separately, so changing Day7int in the INI does not shift this default.
                lngStatus = GetPrivateProfileString("Startup", "Day27int", 13, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day37int"
                ' Each of these defaults rises by 7 from the one before: 20 here, then 27, 34 and
                ' 41 in the cases that follow.
                lngStatus = GetPrivateProfileString("Startup", "Day37int", 20, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day47int"
                lngStatus = GetPrivateProfileString("Startup", "Day47int", 27, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day57int"
                lngStatus = GetPrivateProfileString("Startup", "Day57int", 34, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day67int"
                lngStatus = GetPrivateProfileString("Startup", "Day67int", 41, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day77int"
                ' This default of 46 is 5 above Day67int's 41, not 7, so the step of the earlier
                ' defaults does not hold for this key.
                lngStatus = GetPrivateProfileString("Startup", "Day77int", 46, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "Day100int"
                ' Day100int's default is the number 100 itself rather than a further step in the
                ' series above. The conversion rules are the same as for Day7int.
                lngStatus = GetPrivateProfileString("Startup", "Day100int", 100, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            ' DayHGFG defaults to 1. Nothing here limits its range, so any integer the file holds
            ' is passed straight through.
            Case "DayHGFG"
                ' Example: no entry gives 1, "DayHGFG=0" gives 0 and "DayHGFG=-3" gives -3. Only
                ' CInt's own limits apply, so text outside the Integer range throws
                ' OverflowException.
                lngStatus = GetPrivateProfileString("Startup", "DayHGFG", 1, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult

            ' Boolean defaults are passed as True or False and reach the API as the text "True" or
            ' "False", which CBool reads back. In the file, CBool also accepts those two words in
            ' any letter case, as well as numeric text, where 0 is False and any other number is
            ' True. Words such as Yes or On throw InvalidCastException, and so does an empty
            ' value.
            Case "Year1boolean"
                ' Example: with no entry, the API copies "True" into the buffer and CBool gives
                ' True. "Year1boolean=0" gives False and "Year1boolean=2" gives True.
                lngStatus = GetPrivateProfileString("Startup", "Year1boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                ' The Year…boolean cases all follow this pattern. Only the key name and the True
                ' or False default differ from case to case.
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year3boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year3boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year7boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year7boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year13boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year13boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year17boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year17boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            ' Year23boolean, like the cases before it, is read and defaulted on its own, so
            ' turning off one Year key in the INI leaves the rest on their defaults.
            Case "Year23boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year23boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            ' Year25boolean defaults to off. Year60, Year70, Year80, Year90, Year600, Year650 and
            ' Year700 also default to False, and every other Year…boolean defaults to True.
            Case "Year25boolean"
                ' Example: with no entry the API copies "False" and the result is False. Writing
                ' "Year25boolean=True" or "Year25boolean=1" turns it on.
                lngStatus = GetPrivateProfileString("Startup", "Year25boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year27boolean"
                ' From here through Year550boolean, every case repeats Year1boolean's shape with a
                ' True default, so each one must be written out as False or 0 to switch it off.
                lngStatus = GetPrivateProfileString("Startup", "Year27boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year33boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year33boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year37boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year37boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year43boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year43boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year47boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year47boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year50boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year50boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year100boolean"
                ' Year100boolean is a separate key from Day100boolean and Day100int, and each is
                ' looked up and defaulted independently of the others.
                lngStatus = GetPrivateProfileString("Startup", "Year100boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year150boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year150boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year200boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year200boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year250boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year250boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year300boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year300boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year350boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year350boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year400boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year400boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year450boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year450boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year500boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year500boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year550boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year550boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            ' Year600boolean through Year700boolean are the top of the Year… range and all default
            ' to False. A missing key therefore leaves them switched off.
            Case "Year600boolean"
                ' Example: with no entry Year600boolean is False. "Year600boolean=-1" gives True,
                ' because CBool turns any non-zero number into True.
                lngStatus = GetPrivateProfileString("Startup", "Year600boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year650boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year650boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year700boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year700boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            ' Koumoku1 to 6 fall back to numbered labels, so a form always has a caption for them
            ' even without an INI entry.
            Case "Koumoku1"
                ' Example: no entry gives the numbered label. A "Koumoku1=" line that is present
                ' but blank returns "" rather than the label, so a caption can be emptied from the
                ' INI.
                lngStatus = GetPrivateProfileString("Startup", "Koumoku1", "区分1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku2"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku2", "区分2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku3"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku3", "区分3", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku4"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku4", "区分4", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku5"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku5", "区分5", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku6"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku6", "区分6", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Keys with an empty-string default behave the same as keys passed vbNullString: a
            ' missing key returns "".
            Case "HGName"
                ' Because the default is already "", an absent HGName key and a blank "HGName="
                ' line return the same text.
                lngStatus = GetPrivateProfileString("Startup", "HGName", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Bikou1"
                ' Bikou1 to 3 fall back to labels numbered 1 to 3, in the same way as Koumoku1 to
                ' 6.
                lngStatus = GetPrivateProfileString("Startup", "Bikou1", "備考1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Bikou2"
                lngStatus = GetPrivateProfileString("Startup", "Bikou2", "備考2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Bikou3"
                lngStatus = GetPrivateProfileString("Startup", "Bikou3", "備考3", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            Case "ChuuinTitle"
                ' ChuuinTitle, MailAddress and URL all give "" when missing. Whatever the file
                ' holds is returned as written, with no check on its format.
                lngStatus = GetPrivateProfileString("Startup", "ChuuinTitle", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "MailAddress"
                lngStatus = GetPrivateProfileString("Startup", "MailAddress", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "URL"
                lngStatus = GetPrivateProfileString("Startup", "URL", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            Case "GenzaiFileName"
                ' GenzaiFileName is a path key read like the other database paths, although it
                ' sits among the G… label keys that follow it.
                lngStatus = GetPrivateProfileString("Startup", "GenzaiFileName", "c:\jalribex2004\Genzai2004.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku1"
                ' GKoumoku1 to 9 all carry numbered label defaults. Koumoku runs only to 6 with
                ' labels, while Koumoku7 to 11 have no label default at all.
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku1", "区分1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku2"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku2", "区分2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku3"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku3", "区分3", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku4"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku4", "区分4", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku5"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku5", "区分5", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku6"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku6", "区分6", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku7"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku7", "区分7", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku8"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku8", "区分8", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GKoumoku9"
                lngStatus = GetPrivateProfileString("Startup", "GKoumoku9", "区分9", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GBikou1"
                ' GBikou1 and GBikou2 use the same default labels as Bikou1 and Bikou2, so both
                ' sets show the same captions until the INI overrides one of them.
                lngStatus = GetPrivateProfileString("Startup", "GBikou1", "備考1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "GBikou2"
                lngStatus = GetPrivateProfileString("Startup", "GBikou2", "備考2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            ' The Day…Name keys supply the display name for each day setting. The defaults are
            ' fixed labels, so renaming a day needs only an INI entry and no code change.
            Case "Day7Name"
                ' Day7Name matches Day7int and Day7boolean by its number only. This method does
                ' not link them, so each of the three is read and defaulted on its own.
                lngStatus = GetPrivateProfileString("Startup", "Day7Name", "初七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day27Name"
                lngStatus = GetPrivateProfileString("Startup", "Day27Name", "二七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day37Name"
                lngStatus = GetPrivateProfileString("Startup", "Day37Name", "三七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day47Name"
                lngStatus = GetPrivateProfileString("Startup", "Day47Name", "四七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day57Name"
                lngStatus = GetPrivateProfileString("Startup", "Day57Name", "五七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day67Name"
                lngStatus = GetPrivateProfileString("Startup", "Day67Name", "六七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day77Name"
                lngStatus = GetPrivateProfileString("Startup", "Day77Name", "七七日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Day100Name"
                lngStatus = GetPrivateProfileString("Startup", "Day100Name", "百ケ日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            ' The Day…boolean switches all default to True. HGboolean below is the one day-style
            ' switch that defaults to False.
            Case "Day7boolean"
                ' Example: no entry gives True, "Day7boolean=False" gives False and
                ' "Day7boolean=0" also gives False.
                lngStatus = GetPrivateProfileString("Startup", "Day7boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day27boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day27boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day37boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day37boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day47boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day47boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day57boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day57boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day67boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day67boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day77boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day77boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Day100boolean"
                lngStatus = GetPrivateProfileString("Startup", "Day100boolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult

            Case "HGboolean"
                ' Example: no entry gives False. "HGboolean=1" or "HGboolean=True" turns it on.
                lngStatus = GetPrivateProfileString("Startup", "HGboolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult

            ' Mou falls back to a single fixed character when the key is missing.
            Case "Mou"
                ' When the key is absent the result is the one-character default. A present but
                ' blank "Mou=" line returns "" instead.
                lngStatus = GetPrivateProfileString("Startup", "Mou", "寂", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "PrintImgboolean"
                ' PrintImgboolean defaults to True, unlike PrintfromKana further down, which
                ' defaults to False.
                lngStatus = GetPrivateProfileString("Startup", "PrintImgboolean", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "RDate"
                ' RDate through RYakushoku, apart from RChiku, are text keys with an empty
                ' default, so the result is "" for each one the file leaves out.
                lngStatus = GetPrivateProfileString("Startup", "RDate", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RKingaku1"
                ' RKingaku1 and RKingaku2 come back as text even when the file holds a number. Any
                ' numeric conversion is left to the caller.
                lngStatus = GetPrivateProfileString("Startup", "RKingaku1", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RKingaku2"
                lngStatus = GetPrivateProfileString("Startup", "RKingaku2", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RName"
                lngStatus = GetPrivateProfileString("Startup", "RName", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake1"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake1", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake2"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake2", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake3"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake3", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake4"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake4", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake5"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake5", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RUchiwake6"
                lngStatus = GetPrivateProfileString("Startup", "RUchiwake6", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "RYakushoku"
                lngStatus = GetPrivateProfileString("Startup", "RYakushoku", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' RChiku sits among the R… text keys but is read as a Boolean. Its INI value must
            ' therefore be True, False or numeric text, or the call throws.
            Case "RChiku"
                ' Example: no entry gives True, and "RChiku=0" gives False.
                lngStatus = GetPrivateProfileString("Startup", "RChiku", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "KeiriAFileName"
                ' KeiriAFileName, KeiriBFileName and KeiriFileName are separate keys with separate
                ' default files, so setting one of them leaves the other two on their defaults.
                lngStatus = GetPrivateProfileString("Startup", "KeiriAFileName", "c:\jalribex2004\JalribexKeiriA.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KeiriBFileName"
                lngStatus = GetPrivateProfileString("Startup", "KeiriBFileName", "c:\jalribex2004\JalribexKeiriB.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KeiriFileName"
                lngStatus = GetPrivateProfileString("Startup", "KeiriFileName", "c:\jalribex2004\JalribexKeiri.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' KaikeiName1 to 3 pass a null default and return "" when missing. TanzakuAtena and
            ' Koumoku7 to 11 below do the same, unlike Koumoku1 to 6, which carry numbered labels.
            Case "KaikeiName1"
                ' Example: with no KaikeiName1 entry the result is "", not Nothing. A caller's Is
                ' Nothing test therefore catches only an unknown setting name, never a missing INI
                ' entry.
                lngStatus = GetPrivateProfileString("Startup", "KaikeiName1", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KaikeiName2"
                lngStatus = GetPrivateProfileString("Startup", "KaikeiName2", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KaikeiName3"
                lngStatus = GetPrivateProfileString("Startup", "KaikeiName3", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "IEFileName"
                ' IEFileName, ZaisanFileName, ChizuFileName and KaihiFileName follow the path
                ' pattern. Each has a fixed default file, and an INI entry replaces only its own
                ' path.
                lngStatus = GetPrivateProfileString("Startup", "IEFileName", "c:\jalribex2004\IE.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "ZaisanFileName"
                lngStatus = GetPrivateProfileString("Startup", "ZaisanFileName", "c:\jalribex2004\Zaisan.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "TanzakuAtena"
                lngStatus = GetPrivateProfileString("Startup", "TanzakuAtena", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Year70boolean is read here rather than beside the other Year… keys. It defaults to
            ' False.
            Case "Year70boolean"
                ' Example: no entry gives False, and "Year70boolean=True" gives True.
                lngStatus = GetPrivateProfileString("Startup", "Year70boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "ChizuFileName"
                lngStatus = GetPrivateProfileString("Startup", "ChizuFileName", "c:\jalribex2004\chizu.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku7"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku7", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku8"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku8", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku9"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku9", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Select Case compares the whole string, so "Koumoku1" never selects Koumoku10 or
            ' Koumoku11, even though those names begin with it.
            Case "Koumoku10"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku10", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "Koumoku11"
                lngStatus = GetPrivateProfileString("Startup", "Koumoku11", vbNullString, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KyounenName"
                ' KyounenName, ChuuinNenkiTitle and MeinichiName supply caption text. Each falls
                ' back to its own fixed label, and a blank entry returns "".
                lngStatus = GetPrivateProfileString("Startup", "KyounenName", "享年", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KaihiFileName"
                lngStatus = GetPrivateProfileString("Startup", "KaihiFileName", "c:\jalribex2004\Kaihi.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "ChuuinNenkiTitle"
                lngStatus = GetPrivateProfileString("Startup", "ChuuinNenkiTitle", "年忌表", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Each DName… key pairs with a DNameKana… key and a DNameKanaboolean… key for the same
            ' day number. The HG member of each group defaults to "" or False, while the others
            ' carry a fixed name or True.
            Case "DName7"
                ' Example: with no entry DName7 returns its fixed name. DNameKana7 and
                ' DNameKanaboolean7 are separate lookups, so overriding DName7 does not change the
                ' kana reading returned for day 7.
                lngStatus = GetPrivateProfileString("Startup", "DName7", "所願忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName27"
                lngStatus = GetPrivateProfileString("Startup", "DName27", "以芳忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName37"
                lngStatus = GetPrivateProfileString("Startup", "DName37", "洒水忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName47"
                lngStatus = GetPrivateProfileString("Startup", "DName47", "阿経忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameHG"
                lngStatus = GetPrivateProfileString("Startup", "DNameHG", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName57"
                lngStatus = GetPrivateProfileString("Startup", "DName57", "小練忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName67"
                lngStatus = GetPrivateProfileString("Startup", "DName67", "檀弘忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName77"
                lngStatus = GetPrivateProfileString("Startup", "DName77", "大練忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DName100"
                lngStatus = GetPrivateProfileString("Startup", "DName100", "卒哭忌", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' The DNameKana… defaults are fixed kana readings. DNameKanaHG is the exception and
            ' returns "" when missing.
            Case "DNameKana7"
                ' The kana defaults are plain text, like the names. Nothing here checks that a
                ' kana entry matches its DName entry.
                lngStatus = GetPrivateProfileString("Startup", "DNameKana7", "すげんき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana27"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana27", "いほうき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana37"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana37", "しゃすいき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana47"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana47", "あぎょうき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKanaHG"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaHG", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana57"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana57", "しょうれんき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana67"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana67", "だんこうき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana77"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana77", "だいれんき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "DNameKana100"
                lngStatus = GetPrivateProfileString("Startup", "DNameKana100", "そつこうき", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            ' The DNameKanaboolean… switches default to True, except the HG entry, which defaults
            ' to False.
            Case "DNameKanaboolean7"
                ' Example: no entry gives True and "DNameKanaboolean7=0" gives False. The switch
                ' is read without regard to whether DNameKana7 holds any text.
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean7", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean27"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean27", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean37"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean37", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean47"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean47", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanabooleanHG"
                ' Example: with no entry the HG switch gives False, which goes with DNameKanaHG's
                ' empty default.
                lngStatus = GetPrivateProfileString("Startup", "DNameKanabooleanHG", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean57"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean57", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean67"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean67", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean77"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean77", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "DNameKanaboolean100"
                lngStatus = GetPrivateProfileString("Startup", "DNameKanaboolean100", True, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult

            ' ReportIDChuuin passes 0 as a number and ReportIDTacBeliever passes "0" as text. Both
            ' reach the API as "0" and return the Integer 0 when the key is missing.
            Case "ReportIDChuuin"
                ' Example: no entry gives 0 and "ReportIDChuuin=12" gives 12. Blank text after the
                ' equals sign makes CInt throw InvalidCastException rather than return 0.
                lngStatus = GetPrivateProfileString("Startup", "ReportIDChuuin", 0, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            Case "ReportIDTacBeliever"
                lngStatus = GetPrivateProfileString("Startup", "ReportIDTacBeliever", "0", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                intResult = CInt(sb.ToString)
                Return intResult
            ' Year60boolean, Year80boolean and Year90boolean default to False, like Year70boolean.
            Case "Year60boolean"
                ' Example: no entry gives False. "Year60boolean=1" gives True, as does
                ' "Year60boolean=true".
                lngStatus = GetPrivateProfileString("Startup", "Year60boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year80boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year80boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "Year90boolean"
                lngStatus = GetPrivateProfileString("Startup", "Year90boolean", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult
            Case "MeinichiName"
                lngStatus = GetPrivateProfileString("Startup", "MeinichiName", "命日", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoBochi"
                ' KakoBochi and BelBochi share the same default label, so both show identical text
                ' until one of them is set in the INI.
                lngStatus = GetPrivateProfileString("Startup", "KakoBochi", "墓地名", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoNoukotu"
                lngStatus = GetPrivateProfileString("Startup", "KakoNoukotu", "納骨場所", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "BelBochi"
                lngStatus = GetPrivateProfileString("Startup", "BelBochi", "墓地名", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "BelBochikanri"
                lngStatus = GetPrivateProfileString("Startup", "BelBochikanri", "墓地管理費", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoEidai"
                lngStatus = GetPrivateProfileString("Startup", "KakoEidai", "永代供養", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' PrintfromKana is a Boolean switch that defaults to False.
            Case "PrintfromKana"
                ' Example: no entry gives False, and "PrintfromKana=True" gives True.
                lngStatus = GetPrivateProfileString("Startup", "PrintfromKana", False, sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                blnResult = CBool(sb.ToString)
                Return blnResult

            Case "BelChiku"
                ' BelChiku's default is the same label as Moji2's in Ini_InitialValues, even
                ' though the two are read from different INI files.
                lngStatus = GetPrivateProfileString("Startup", "BelChiku", "地区名", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "BelSuu1"
                ' BelSuu1 is returned as a String with a label default. No numeric conversion is
                ' applied.
                lngStatus = GetPrivateProfileString("Startup", "BelSuu1", "回る順番", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult


            ' The sort keys return text in SQL ORDER BY form, such as "Meisaidate, Hyouzijun" or
            ' "OldPrint.Seireki DESC, OldPrint.Tuki, OldPrint.Hi". The value is returned exactly
            ' as written, with no check on the column names.
            Case "SortSaveBel"
                ' Example: no entry gives "HouseNo", and "SortSaveBel=HouseNo DESC" returns that
                ' text unchanged.
                lngStatus = GetPrivateProfileString("Startup", "SortSaveBel", "HouseNo", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "SortSaveOld"
                ' This default carries a table prefix, OLD.ID, unlike SortSaveGenzai's bare ID
                ' below.
                lngStatus = GetPrivateProfileString("Startup", "SortSaveOld", "OLD.ID", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "SortSaveGenzai"
                lngStatus = GetPrivateProfileString("Startup", "SortSaveGenzai", "ID", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' SortSaveNenki's default is the longest fallback in this method. Any replacement in
            ' the INI file still has to stay under 255 characters to avoid truncation.
            Case "SortSaveNenki"
                lngStatus = GetPrivateProfileString("Startup", "SortSaveNenki", "OldPrint.Seireki DESC, OldPrint.Tuki, OldPrint.Hi", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "SortSaveKeiri"
                ' SortSaveKeiri, SortSaveKeiriA and SortSaveKeiriB share one default but are
                ' separate keys, so each must be set on its own in the INI.
                lngStatus = GetPrivateProfileString("Startup", "SortSaveKeiri", "Meisaidate, Hyouzijun", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "SortSaveKeiriA"
                lngStatus = GetPrivateProfileString("Startup", "SortSaveKeiriA", "Meisaidate, Hyouzijun", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "SortSaveKeiriB"
                lngStatus = GetPrivateProfileString("Startup", "SortSaveKeiriB", "Meisaidate, Hyouzijun", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "PrintBonji"
                ' PrintBonji gives "" when missing, and any value it holds is returned as text.
                lngStatus = GetPrivateProfileString("Startup", "PrintBonji", "", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' BochiMainFileName is an image path, not a database. It defaults to a jpg under
            ' C:\JALRIBEX2004\images.
            Case "BochiMainFileName"
                ' The default is written in upper case under an images folder. Windows file paths
                ' ignore case, so its folder is the same one the lower-case defaults above name.
                lngStatus = GetPrivateProfileString("Startup", "BochiMainFileName", "C:\JALRIBEX2004\images\BochiZentaiFit.jpg", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult


            Case "BochiFileName"
                ' BochiFileName is still read from the INI, unlike the fixed paths after it. Its
                ' upper-case folder spelling names the same folder as the lower-case defaults.
                lngStatus = GetPrivateProfileString("Startup", "BochiFileName", "C:\JALRIBEX2004\JalribexBochi.mdb", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult

            ' The next five names are not read from the INI file at all; their paths are fixed
            ' here. An INI entry with the same key therefore has no effect.
            Case "AtenaFileName"
                ' Example: AtenaFileName returns this literal even when the INI holds an
                ' AtenaFileName entry. sb is never passed to the API in this case.
                strResult = "c:\jalribex2004\Atena.mdb"
                Return strResult
            Case "MiraiFileName"
                strResult = "c:\jalribex2004\Mirai.mdb"
                Return strResult
            Case "SqldataFileName"
                strResult = "c:\jalribex2004\Sqldata.mdb"
                Return strResult
            ' The two otoba entries point under C:\Program Files rather than c:\jalribex2004, so they
            ' do not follow the other database paths if that folder changes.
            Case "otobaFileName"
                ' Each of these cases returns its literal directly. No file is read and lngStatus
                ' stays 0.
                strResult = "C:\Program Files\otoba3\otoba.mdb"
                Return strResult
            Case "otobaReName"
                strResult = "C:\Program Files\otoba3\otoba3.exe"
                Return strResult
            ' The Kako… and BKingaku… labels fall back to numbered captions in the same way as
            ' Koumoku1 to 6.
            Case "KakoKubun1"
                ' Example: no entry gives the label numbered 1. KakoKubun2 and KakoKubun3 follow
                ' with 2 and 3.
                lngStatus = GetPrivateProfileString("Startup", "KakoKubun1", "区分1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoKubun2"
                lngStatus = GetPrivateProfileString("Startup", "KakoKubun2", "区分2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoKubun3"
                lngStatus = GetPrivateProfileString("Startup", "KakoKubun3", "区分3", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoSuu1"
                ' KakoSuu1 to 3 return label text, not numbers, and nothing here converts them.
                lngStatus = GetPrivateProfileString("Startup", "KakoSuu1", "数値1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoSuu2"
                lngStatus = GetPrivateProfileString("Startup", "KakoSuu2", "数値2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoSuu3"
                lngStatus = GetPrivateProfileString("Startup", "KakoSuu3", "数値3", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoMoji1"
                ' The KakoMoji defaults are numbered 4 to 6 while the keys run 1 to 3, so
                ' KakoMoji1 with no entry returns the label numbered 4.
                lngStatus = GetPrivateProfileString("Startup", "KakoMoji1", "文字4", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoMoji2"
                lngStatus = GetPrivateProfileString("Startup", "KakoMoji2", "文字5", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "KakoMoji3"
                lngStatus = GetPrivateProfileString("Startup", "KakoMoji3", "文字6", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "BKingaku1"
                ' BKingaku1 and BKingaku2 are text keys with numbered label defaults, and both are
                ' returned as Strings.
                lngStatus = GetPrivateProfileString("Startup", "BKingaku1", "金額1", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            Case "BKingaku2"
                lngStatus = GetPrivateProfileString("Startup", "BKingaku2", "金額2", sb, _
                                                    System.Convert.ToUInt32(sb.Capacity), strIniPath)
                strResult = sb.ToString
                Return strResult
            ' Unmatched names reach End Function without a Return and yield Nothing, as in
            ' Ini_InitialValues.
            Case Else
                ' These assignments leave the result unset, so an unknown name returns Nothing;
                ' under Option Compare Binary that includes a case variant such as "day7int". A
                ' caller that converts the result with CInt gets 0, and with CBool gets False, so
                ' a wrong name can look like a real setting.
                sb = Nothing
                lngStatus = Nothing

        End Select

    End Function

End Class
