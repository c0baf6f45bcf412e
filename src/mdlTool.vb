Imports System.Math
Imports Microsoft.Office.Interop
Imports System.Web

''' <summary>
''' Collects stand-alone helpers: splitting and composing Hangul syllables by Unicode arithmetic,
''' geocoding and great-circle distance over a fixed 25-character coordinate text, HTTP fetching,
''' downloading and self-upgrade, Excel automation, and small string, date, number, image and
''' geometry routines. The only mutable shared state is the Excel group of fields. ExcelOpen must
''' run first to start Excel and select the first worksheet; the get, set, format, print and save
''' calls then act on that sheet until ExcelClose ends it. Geocoding runs from MapAddr2Coord520
''' through HttpGetResult and SimpleXmlGet, falls back to a place search, and stores its results
''' through MapCoordinate520, which MAPNormalizeCoordinates reverses before MapGetDistance.
''' HttpAutoUpgrade chains HttpDownloadFile, FileRead and a version text comparison, then swaps the
''' executable and restarts.
''' </summary>
Module mdlTool


    '-----------------------------------------------------------
    ' 6. EXCEL CONTROL
    '-----------------------------------------------------------

    Private pbExcelOpened As Boolean
    ''' <summary>
    ''' These fields hold one Excel application, its workbook and that workbook's first worksheet.
    ''' ExcelOpen fills them and sets pbExcelOpened, and ExcelClose clears the flag. Every Excel
    ''' routine works on this single instance, so opening a second file first closes the one already
    ''' open.
    ''' </summary>
    Private psExcelApp As Excel.Application
    Private psExcelWorkbook As Excel.Workbook
    Private psExcelWorksheet As Excel.Worksheet
    Private psExcelCell As Excel.Range

    ''' <summary>
    ''' Binds the ANSI entry of the urlmon download function. _HttpDownloadFile treats a zero return
    ''' as success.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("urlmon", EntryPoint:="URLDownloadToFileA")> _
    Private Function URLDownloadToFileA(ByVal pCaller As UInteger, ByVal szURL As String, ByVal szFileName As String, ByVal dwReserved As UInteger, ByVal dwDummy As UInteger) As UInteger
    End Function


#Region "한글 처리 루틴들"
    ''' <summary>
    ''' The positions in these three strings follow the Unicode composition order, so IndexOf gives
    ''' the index HangulCombine needs: 19 initials, 21 medials and 28 finals. The leading space in
    ''' the finals fills slot 0, which means "no final consonant".
    ''' </summary>
    Private _sHangulInitialIdx As String = "ㄱㄲㄴㄷㄸㄹㅁㅂㅃㅅㅆㅇㅈㅉㅊㅋㅌㅍㅎ"
    Private _sHangulMedialIdx As String = "ㅏㅐㅑㅒㅓㅔㅕㅖㅗㅘㅙㅚㅛㅜㅝㅞㅟㅠㅡㅢㅣ"
    Private _sHangulFinalIdx As String = " ㄱㄲㄳㄴㄵㄶㄷㄹㄺㄻㄼㄽㄾㄿㅀㅁㅂㅄㅅㅆㅇㅈㅊㅋㅌㅍㅎ"

    '한글 하나를 초성,중성,종성으로 분리한다
    '허나 오직 한문자열에 대해서만 잘 동작한다
    Public Sub HangulSeparate( _
        ByVal sChar As String, _
        ByRef sFirstRet As String, _
        ByRef sMiddleRet As String, _
        ByRef sLastRet As String)

        ' HangulSeparateArray returns three parts for a complete syllable or a lone vowel jamo,
        ' one part for a lone consonant jamo and none for other characters.
        Dim sA() As String = HangulSeparateArray(sChar)

        ' Fewer than three parts means the input is returned whole as the initial. "ㄱ" gives
        ' ("ㄱ","",""), "A" gives ("A","",""), while "ㅏ" takes the other branch and gives
        ' ("","ㅏ","").
        If (sA.Length < 3) Then
            sFirstRet = sChar
            sMiddleRet = ""
            sLastRet = ""
        Else
            sFirstRet = sA(0)
            sMiddleRet = sA(1)
            sLastRet = sA(2)
        End If
    End Sub


    'mdlTool.HangulStrGetFirst("한글")
    Public Function HangulStrGetFirst(ByVal sStr As String) As String
        Dim sTmp As String
        Dim sFirst As String = ""
        Dim sMid As String = ""
        Dim sLast As String = ""
        Dim sRet As String = ""
        Dim idx As Integer
        Dim nLen As Integer

        nLen = sStr.Length

        ' Each character is split on its own. Non-Hangul characters and lone consonant jamo pass
        ' through unchanged, and a lone vowel jamo adds nothing, so "한글" yields "ㅎㄱ".
        For idx = 0 To nLen - 1
            sTmp = sStr.Substring(idx, 1)
            Call HangulSeparate(sTmp, sFirst, sMid, sLast)
            sRet &= sFirst
        Next

        Return sRet
    End Function


    '=======<표준 예제 스타일>=====================================================
    ' 기능 : 글자를 초성,중성,종성으로 분리한다
    ' 입력 : Hangul Syllable ex)"국","한"
    ' 사용법 : 1. 완성형 한글이면 초성,중성,종성 으로 분리된다
    '          2. 'ㄱ' 같은 한글 자모라면 분리하지 않고 그대로 리턴한다.
    ' 예시 : MsgBox(Join(HangulSeparateArray("참"),"@")) ===> "ㅊ@ㅏ@ㅁ"
    ' 예시2 : Dim sArr()=HangulSeparateArray("한") ===> sArr(0)=ㅎ , sArr(1)=ㅏ , sArr(2)=ㄴ
    '
    ' 참고 : 초성, 중성, 종성의 문자열을 배열에서 찾아와서 합치면 됩니다.
    '==============================================================
    Public Function HangulSeparateArray(ByVal strSyllable As String) As Array
        Dim str_Syllable As String()
        ' The three lookup arrays are in Unicode composition order, so the quotients computed
        ' below index them directly.
        Dim str_FirstArray As String() = {"ㄱ", "ㄲ", "ㄴ", "ㄷ", "ㄸ", "ㄹ", _
                                    "ㅁ", "ㅂ", "ㅃ", "ㅅ", "ㅆ", "ㅇ", _
                                    "ㅈ", "ㅉ", "ㅊ", "ㅋ", "ㅌ", "ㅍ", "ㅎ"}
        Dim str_MidArray As String() = {"ㅏ", "ㅐ", "ㅑ", "ㅒ", "ㅓ", "ㅔ", _
                                   "ㅕ", "ㅖ", "ㅗ", "ㅘ", "ㅙ", "ㅚ", _
                                   "ㅛ", "ㅜ", "ㅝ", "ㅞ", "ㅟ", "ㅠ", _
                                   "ㅡ", "ㅢ", "ㅣ"}
        ' Index 0 is "" because a remainder of 0 means the syllable has no final consonant.
        Dim str_LastArray As String() = {"", "ㄱ", "ㄲ", "ㄳ", "ㄴ", "ㄵ", _
                                    "ㄶ", "ㄷ", "ㄹ", "ㄺ", "ㄻ", "ㄼ", _
                                    "ㄽ", "ㄾ", "ㄿ", "ㅀ", "ㅁ", "ㅂ", _
                                    "ㅄ", "ㅅ", "ㅆ", "ㅇ", "ㅈ", "ㅊ", _
                                    "ㅋ", "ㅌ", "ㅍ", "ㅎ"}


        Dim inx As Integer, UniVal As Integer, Init As Integer
        Dim Midd As Integer, Final As Integer
        Dim nRemain As Integer
        Dim nLen As Integer

        Dim arrResult As ArrayList

        arrResult = New ArrayList

        UniVal = 0
        Init = 0
        nRemain = 0
        Midd = 0
        Final = 0
        nLen = strSyllable.Length
        ' Every complete syllable adds three entries, so a multi-character input returns one flat
        ' array with three entries per syllable, in order.
        For inx = 0 To nLen - 1
            UniVal = AscW(strSyllable.Substring(inx, 1))

            ' 44032 to 55203 is U+AC00 to U+D7A3, the 11172 precomposed syllables (19 × 21 × 28).
            If (UniVal >= 44032 And UniVal <= 55203) Then  '완성형 한글이면..

                ' Example "한" (54620): 54620 - 44032 = 10588. 10588 \ 588 = 18 (ㅎ), remainder 4. 4
                ' \ 28 = 0 (ㅏ), and 4 Mod 28 = 4 (ㄴ).
                UniVal = UniVal - 44032
                Init = UniVal \ 588
                nRemain = UniVal Mod 588
                Midd = nRemain \ 28
                Final = nRemain Mod 28

                arrResult.Add(str_FirstArray(Init))
                arrResult.Add(str_MidArray(Midd))
                arrResult.Add(str_LastArray(Final))

            End If
            ' 12593 to 12622 is U+3131 to U+314E, the compatibility consonants ㄱ to ㅎ. A lone
            ' consonant adds one entry. Vowel jamo start at 12623 and are handled by the fallback
            ' below.
            If (UniVal >= 12593 And UniVal <= 12622) Then
                '한글 자모이면... 
                arrResult.Add(ChrW(UniVal))
            End If
        Next

        ' Runs only when nothing matched. A lone vowel jamo such as "ㅏ" is found in the medial
        ' list and becomes ("", "ㅏ", ""). Any other unmatched input stays empty.
        If (arrResult.Count = 0) Then
            If (_sHangulInitialIdx.IndexOf(strSyllable) <> -1) Then
                arrResult.Add(strSyllable)
                arrResult.Add("")
                arrResult.Add("")
            Else
                If (_sHangulMedialIdx.IndexOf(strSyllable) <> -1) Then
                    arrResult.Add("")
                    arrResult.Add(strSyllable)
                    arrResult.Add("")
                End If
            End If
        End If


        str_Syllable = Nothing

        ' A single entry is copied into a one-element String array. Otherwise ToArray builds a
        ' typed String array, which is empty when no entry was added.
        If arrResult.Count = 1 Then
            str_Syllable = New String(0) {}
            str_Syllable(0) = arrResult(0).ToString
        Else
            str_Syllable = DirectCast(arrResult.ToArray(GetType(String)), String())
        End If

        Return str_Syllable

    End Function


    '=======<표준 예제 스타일>======================================================
    ' 기능 : 초성,중성,종성를 합쳐서 한 문자를 만든다
    ' 입력 : Hangul Character (Initial,Medial,Final) ex) "ㄱ","ㅏ","ㄴ"
    ' 예시 : MsgBox(HangulCombine("ㄱ","ㅏ",""))
    ' 참고 : 초성들의 순서를 알고 있어야 함.
    '==============================================================
    Public Function HangulCombine(ByVal initialChar As String, ByVal medialChar As String, ByVal finalChar As String) As String


        '초성,중성,종성, 값당 계산된 인덱스값을 더해준다
        Dim nInit As Integer
        Dim nMedi As Integer
        Dim nFina As Integer

        ' Each initial step moves 588 code points (21 × 28) and each medial step moves 28. Example
        ' ㄱ,ㅏ,ㄴ: 0 + 0 + 4 over "가" gives "간". ㅎ,ㅏ,ㄴ: 10584 + 0 + 4 gives "한".
        nInit = _sHangulInitialIdx.IndexOf(initialChar) * 588
        nMedi = _sHangulMedialIdx.IndexOf(medialChar) * 28
        ' An empty final makes IndexOf return 0, the slot of the leading space, so no final is
        ' added.
        nFina = _sHangulFinalIdx.IndexOf(finalChar)

        '한글자모가 순서대로 되어있으므로, 인덱스값이 유니코드값의 순서와 같다
        '즉, 자동으로 가장 마지막에 있는 "ㅎ" 이 한글 중 가장 큰 값을 가짐.
        '
        Dim ret As String = ChrW(AscW("가") + nInit + nMedi + nFina).ToString

        Return ret
    End Function


    ' 입력된 스트링이 모음으로 시작하느냐 자음으로 시작하느냐를 리턴한다
    Public Function HangulIsVowel(ByVal syllable As String) As Boolean
        Dim bRet As Boolean
        Dim sVowelKeys As String = "ㅏ ㅐ ㅑ ㅒ ㅓ ㅔ ㅕ ㅖ ㅗ ㅘ ㅙ ㅚ ㅛ ㅜ ㅝ ㅞ ㅟ ㅠ ㅡ ㅢ ㅣ"

        ' The code checks whether a single character's split has a vowel in its medial slot. It
        ' returns True for any complete syllable, such as "가", and for a lone vowel jamo. It
        ' returns False for a lone consonant, for non-Hangul characters and for any string longer
        ' than one character.
        If (syllable.Length = 1) Then
            Dim sA() As String = HangulSeparateArray(syllable)
            If sA.Length > 1 Then
                syllable = sA(1)

                If sVowelKeys.IndexOf(syllable) <> -1 Then
                    bRet = True
                End If
            End If
        End If

        Return bRet

    End Function

#End Region


#Region "MAP"

#Region "GOOGLE MAP"

    'http://www.daniweb.com/forums/thread7299.html
    'GOOGLE MAP v2 제거됨		http://maps.google.com/maps/api/js 
    Private Function MapD2R(ByVal degree As Double) As Double
        ' Degrees to radians: 180 gives π.
        Return degree * PI / 180
    End Function

    ''' <summary>
    ''' Reverses MapCoordinate520. Example: "0003756650000000000000000" splits into "00037" and
    ''' "56650000000000000000" and comes back as "37.5665". The argument is untyped; concatenating
    ''' it with "" turns any value into text.
    ''' </summary>
    Public Function MAPNormalizeCoordinates(ByVal sCoordinate520) As Object
        '우선 sCoordinate520의 길이를 구해서 25가 안 되면 그대로 리턴시킬것.
        If Len("" & sCoordinate520) <> 25 Then
            ' Text of any other length, including plain decimal text, is returned unchanged.
            Return "" & sCoordinate520
        End If


        '0번째 판단
        Dim sFirstPart As Object
        Dim sSecondPart As Object
        sFirstPart = Mid(sCoordinate520, 1, 5)
        sSecondPart = Mid(sCoordinate520, 6, 20)

        ' Leading zeros are stripped one at a time, and an all-zero integer part is restored to
        ' "0".
        Do While Mid(sFirstPart, 1, 1) = "0"
            sFirstPart = Mid(sFirstPart, 2)
        Loop
        If sFirstPart = "" Then
            sFirstPart = "0"
        End If


        '필요없는것 제거
        Do While Len(sSecondPart) > 1 And Mid(sSecondPart, Len(sSecondPart), 1) = "0"
            ' One trailing zero is dropped per pass. The loop keeps at least one character, so an
            ' all-zero fraction gives a result such as "37.0".
            sSecondPart = Mid(sSecondPart, 1, Len(sSecondPart) - 1)
        Loop

        '리턴
        Return sFirstPart & "." & sSecondPart
    End Function

    Public Function MapGetDistance520(ByVal sLat1Arg As String, ByVal sLng1Arg As String, ByVal sLat2Arg As String, ByVal sLng2Arg As String) As String
        ' Each 25-character input becomes decimal text, which VB converts to Double for
        ' MapGetDistance. Fix truncates the metres toward zero, and the whole number is returned
        ' as text.
        Return "" & Fix(MapGetDistance(MAPNormalizeCoordinates(sLat1Arg), MAPNormalizeCoordinates(sLng1Arg), MAPNormalizeCoordinates(sLat2Arg), MAPNormalizeCoordinates(sLng2Arg)))
    End Function

    'Get Distance m
    Public Function MapGetDistance(ByVal dLat1Arg As Double, ByVal dLng1Arg As Double, ByVal dLat2Arg As Double, ByVal dLng2Arg As Double) As Double


        ' Uses the haversine formula on a sphere, with all angles converted to radians first.
        Dim lat1 As Double = MapD2R(dLat1Arg)  ' 좌표1위도
        Dim lon1 As Double = MapD2R(dLng1Arg)  ' 좌표1경도
        Dim lat2 As Double = MapD2R(dLat2Arg)  ' 좌표2위도
        Dim lon2 As Double = MapD2R(dLng2Arg)  ' 좌표2경도

        Dim a As Double
        Dim dlon As Double = lon2 - lon1
        Dim dlat As Double = lat2 - lat1

        ' a is the haversine of the central angle. It lies between 0 and 1, so both square roots
        ' below are real.
        a = Math.Sin(dlat / 2) ^ 2 + Math.Cos(lat1) * Math.Cos(lat2) * Math.Pow(Math.Sin(dlon / 2), 2)
        ' 6376.5 is the radius in kilometres, and × 1000 gives metres. Points one degree of
        ' latitude apart on the same meridian come to about 111,291 m.
        Return 2 * 6376.5 * Math.Atan2(Math.Sqrt(a), Sqrt(1 - a)) * 1000
    End Function

    ''' <summary>
    ''' Returns the Sunday that starts the week of the given date, or "" when the text cannot be
    ''' parsed as a date.
    ''' </summary>
    Public Function GetSundayDate(ByVal sDate As String) As String
        Dim dateCur As Date
        Dim nDayOfWeek As Integer

        Try
            dateCur = CDate(sDate)
        Catch ex As Exception
            Return ""
        End Try

        ' With Sunday as the first day, Weekday returns 1 for Sunday through 7 for Saturday.
        nDayOfWeek = Weekday(dateCur, FirstDayOfWeek.Sunday)

        ' Steps back (weekday - 1) days. A Wednesday (4) moves back 3 days, and a Sunday stays
        ' put. The result is the first ten characters of the current culture's default date-time
        ' text.
        Return dateCur.AddDays(-1 * nDayOfWeek + 1).ToString.Substring(0, 10)

    End Function

    ''' <summary>
    ''' Builds the fixed 25-character form: a five-character integer part padded with zeros on the
    ''' left, followed by a 20-digit fraction padded on the right. For example, "37.5665" becomes
    ''' "00037" &amp; "56650000000000000000". Empty input gives "", and input without a decimal
    ''' point comes back unchanged.
    ''' </summary>
    Public Function MapCoordinate520(ByVal sCoordinate) As Object

        If "" & sCoordinate = "" Then
            Return ""
        End If

        '소수점이 없으면 그대로 리턴
        Dim n As Integer = InStr(sCoordinate, ".")
        If n < 1 Then
            Return sCoordinate
        End If

        Dim sFirstPart As String
        Dim sSecondPart As String
        sFirstPart = Mid(sCoordinate, 1, n - 1)
        sSecondPart = Mid(sCoordinate, n + 1)

        ' Parts longer than their slots are cut to their first 5 or 20 characters, so an integer
        ' part of more than five digits loses its last digits.
        If Len(sFirstPart) > 5 Then
            sFirstPart = Mid(sFirstPart, 1, 5)
        End If
        If Len(sSecondPart) > 20 Then
            sSecondPart = Mid(sSecondPart, 1, 20)
        End If


        '문자열 0으로 패딩 후 리턴
        Dim sTmp As String
        sTmp = "00000" & sFirstPart
        ' Mid starting at Length - 4 keeps the last five characters: "0000037" (length 7) starts
        ' at 3 and gives "00037".
        sFirstPart = Mid(sTmp, sTmp.Length - 4)

        sTmp = sSecondPart & "00000000000000000000"
        sSecondPart = Mid(sTmp, 1, 20)

        Return sFirstPart & sSecondPart

    End Function


    Public Function HttpGetResultWithEncoding(ByVal URL As String, ByVal encodingArg As Text.Encoding) As String
        Dim sRet As String
        Dim sWebUrl As String = URL
        Dim HttpRequest As Net.WebRequest
        Dim HttpResponse As Net.WebResponse
        Dim rd As IO.StreamReader

        '주소 앞에 http:// 나 https:// 가 없으면 http:// 를 붙여준다
        If sWebUrl.IndexOf("http://", StringComparison.InvariantCultureIgnoreCase) < 0 And sWebUrl.IndexOf("https://", StringComparison.InvariantCultureIgnoreCase) < 0 Then
            sWebUrl = "http://" & sWebUrl
        End If

        'URL 에 원하는 사이트 입력
        HttpRequest = Net.WebRequest.Create(sWebUrl)

        ' For example, to get the body content of the file at URL :
        Try
            ' GetResponse throws WebException both when the connection fails and when the server
            ' answers with an error status. Both cases return "" below; other exceptions propagate
            ' to the caller.
            HttpResponse = HttpRequest.GetResponse
            rd = New IO.StreamReader(HttpResponse.GetResponseStream, encodingArg)
            sRet = rd.ReadToEnd
            rd.Close()

        Catch ex As Net.WebException
            Return ""
        End Try

        Return sRet

    End Function


    ''' <summary>
    ''' Scrapes the map service's mobile place-search page and returns the text between the first
    ''' "para_address" marker and the next "&lt;/span&gt;", trimmed. It returns "" when either
    ''' marker is missing or the request failed, because a failed fetch gives "" and the IndexOf
    ''' below is then -1.
    ''' </summary>
    Public Function MapPlace2Addr(ByVal sPlace As String) As String
        Dim sBuf As String
        Dim n As Integer
        Dim sUrl As String
        Dim sData As String

        'PLACE를 주소로 변환
        sUrl = "http://m.map.daum.net/actions/searchPlace?query=" & HttpUtility.UrlEncode(sPlace.Trim)
        sData = HttpGetResultWithEncoding(sUrl, Text.Encoding.UTF8)

        n = sData.IndexOf("para_address")
        If n < 0 Then
            Return ""
        End If

        ' Removing the `para_address">` text makes the remainder start at the address when the
        ' marker ends its attribute right there.
        sBuf = sData.Substring(n).Replace("para_address"">", "")
        n = sBuf.IndexOf("</span>")

        If n < 0 Then
            Return ""
        End If

        sBuf = sBuf.Substring(0, n)
        Return sBuf.Trim

    End Function


    '주소를 좌표로 바꾸주는 함수
    'mdlTool.MapAddr2Coord520("경기도 성남시 분당구 정자동", "", "")
    Public Function MapAddr2Coord520(ByVal sAddr As String, ByRef sLat520ret As String, ByRef sLng520ret As String, Optional ByVal bPlaceSearchFlag As Boolean = True) As Object
        Dim sLat As String
        Dim sLng As String
        Dim sTmpAddr As String
        Dim sData As String = ""

        Dim nTry As Integer = 0
        ' Makes up to three attempts. An exception or an empty body moves on to the next try.
        ' After three failures sData stays empty and both tag lookups below return "".
        For nTry = 0 To 2
            Try
                sData = HttpGetResult("http://apis.daum.net/local/geo/addr2coord?apikey=YOUR_DAUM_API_KEY&q=" & HttpUtility.UrlEncode(sAddr.Trim) & "&output=xml")
            Catch ex As Exception
                Continue For
            End Try
            ' HttpGetResult answers a failed request with an empty string.
            If sData = "" Then Continue For
            Exit For
        Next

        ' SimpleXmlGet takes the text of the first <lat> and <lng> elements. A failed request or a
        ' missing element gives "".
        sLat = SimpleXmlGet(sData, "lat")
        sLng = SimpleXmlGet(sData, "lng")

        If sLat = "" Or sLng = "" Then
            ' The place search turns a name into an address. The recursive call passes False, so
            ' the fallback happens at most once.
            If bPlaceSearchFlag Then
                'PLACE를 주소로 다시 변환
                sTmpAddr = MapPlace2Addr(sAddr)
                If sTmpAddr = "" Then
                    Return False
                Else
                    Return MapAddr2Coord520(sTmpAddr, sLat520ret, sLng520ret, False)
                End If
            Else
                Return False
            End If
        End If

        sLat520ret = MapCoordinate520(sLat)
        sLng520ret = MapCoordinate520(sLng)

        Return True

    End Function

    ''' <summary>
    ''' Downloads the body as UTF-8 text. Any exception gives "".
    ''' </summary>
    Public Function HttpGetResult(ByVal sUrl As String) As Object
        Dim sBuf As String
        Dim sCl As New Net.WebClient

        sCl.Encoding = Text.Encoding.UTF8
        Try
            sBuf = sCl.DownloadString(sUrl)
            Return sBuf
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the text between the first plain opening tag and the first closing tag. A tag
    ''' written with attributes is not matched, and "" is returned when either tag is missing or the
    ''' closing tag comes first.
    ''' </summary>
    Public Function SimpleXmlGet(ByVal sData As String, ByVal sTag As String) As Object
        Dim nTagStartPos As Integer
        Dim nTagEndPos As Integer

        nTagStartPos = sData.IndexOf("<" & sTag & ">")
        If nTagStartPos < 0 Then
            Return ""
        End If

        nTagEndPos = sData.IndexOf("</" & sTag & ">")
        If nTagEndPos < 0 Then
            Return ""
        End If

        If nTagEndPos <= nTagStartPos Then
            Return ""
        End If

        ' The value starts after the opening tag, which is sTag.Length + 2 characters long. For
        ' "<lat>37.5</lat>": start 0, end 9, substring (5, 4) = "37.5".
        Return sData.Substring(nTagStartPos + sTag.Length + 2, nTagEndPos - (nTagStartPos + sTag.Length + 2))

    End Function

#End Region

#End Region


#Region "EXCEL CONTROL"

    ''' <summary>
    ''' Alerts are turned off around Workbooks.Close so it does not prompt; edits not written by
    ''' ExcelSave are not kept.
    ''' </summary>
    Public Sub ExcelClose()
        If pbExcelOpened = False Then
            Exit Sub
        End If

        ' SAVE 기능은 밖에서 필요할시에만!

        psExcelApp.Application.DisplayAlerts = False
        psExcelApp.Workbooks.Close()
        psExcelApp.Application.DisplayAlerts = True
        psExcelApp.Quit()
        ' Clearing the flag makes every later Excel call show the not-opened message until
        ' ExcelOpen succeeds again.
        pbExcelOpened = False
    End Sub

    ''' <summary>
    ''' Returns True once the file is open on its first sheet. Any failure shows the error text and
    ''' returns False, leaving pbExcelOpened False.
    ''' </summary>
    Public Function ExcelOpen(ByVal sExcelFilePath As String) As Boolean

        If pbExcelOpened Then
            ExcelClose()
        End If

        psExcelApp = Nothing
        Try
            psExcelApp = New Excel.ApplicationClass
            psExcelWorkbook = psExcelApp.Workbooks.Open(sExcelFilePath)
            ' Sheets are indexed from 1, so this is the first worksheet.
            psExcelWorksheet = psExcelWorkbook.Sheets.Item(1)

        Catch ex As Exception
            ' An Excel that started is quit, so no instance is left running.
            If psExcelApp IsNot Nothing Then psExcelApp.Quit()
            MessageBox.Show(ex.Message)
            Return False
        End Try

        pbExcelOpened = True
        Return True
    End Function

    ''' <summary>
    ''' The counts are the size of the worksheet's UsedRange. If the used block does not start at
    ''' A1, they are the block's size, not the last row or column number.
    ''' </summary>
    Public Sub ExcelGetSize(ByRef iRowCountRet As Integer, ByRef iColCountRet As Integer)
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            iRowCountRet = 0
            iColCountRet = 0
            Exit Sub
        End If

        Dim oRng As Excel.Range
        oRng = psExcelWorksheet.UsedRange
        iRowCountRet = oRng.Rows.Count
        iColCountRet = oRng.Columns.Count
    End Sub

    ''' <summary>
    ''' Rows and columns start at 1. The cell's value comes back as its .NET ToString text.
    ''' </summary>
    Public Function ExcelGet(ByVal iRow As Integer, ByVal iCol As Integer) As String
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            Return ""
        End If
        Try
            ' An empty cell's Value is Nothing, which reads as an empty string.
            Return If(psExcelWorksheet.Cells(iRow, iCol).Value, "").ToString()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Changes only the workbook held by Excel. ExcelSave writes it to disk.
    ''' </summary>
    Public Function ExcelSet(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sValue As String) As Boolean
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            Return False
        End If

        Try
            psExcelWorksheet.Cells(iRow, iCol).Value = sValue
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Return True
    End Function

    Public Sub ExcelPrintPreview()
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            Exit Sub
        End If

        ' Excel is shown for the preview and hidden again once the call returns.
        psExcelApp.Visible = True
        psExcelWorkbook.PrintPreview()
        psExcelApp.Visible = False

    End Sub

    Public Sub ExcelPrint()
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            Exit Sub
        End If

        psExcelApp.Visible = True
        psExcelWorkbook.PrintOutEx()
        psExcelApp.Visible = False

    End Sub

    ''' <summary>
    ''' An empty path tells the other overload to save in place.
    ''' </summary>
    Public Sub ExcelSave()

        Call ExcelSave("")

    End Sub

    Public Sub ExcelSave(ByVal sNewExcelPath As String)
        If pbExcelOpened = False Then
            MessageBox.Show("엑셀 파일이 정상적으로 열리지 않았습니다")
            Exit Sub
        End If
        ' Alerts are off so that prompts, such as overwriting an existing file on SaveAs, do not
        ' block. They are turned back on afterwards.
        psExcelApp.Application.DisplayAlerts = False

        If sNewExcelPath = "" Then
            psExcelWorkbook.Save()
        Else
            psExcelWorkbook.SaveAs(sNewExcelPath)
        End If
        psExcelApp.Application.DisplayAlerts = True

    End Sub


    ''' <summary>
    ''' Default overload: black, thin (2), and all six borders drawn.
    ''' </summary>
    Public Function ExcelLineDraw(ByVal iRow1 As Integer, ByVal iCol1 As Integer, ByVal iRow2 As Integer, ByVal iCol2 As Integer) As Object

        '--------------------------------------------------------------------------
        ' Excel 표 안의 선 을 그어주는 함수
        ' Excel.Range값의 경계선만 색변환 해 주는 함수 입니다
        '--------------------------------------------------------------------------
        'Range.Borders
        'iUp = > Range.Borders(xlEdgeTop)
        'iRight = > Range.Borders(xlEdgeRight)
        'iLeft = > Range.Borders(xlEdgeLeft)
        'iDown = > Range.Borders(xlEdgeBottom)
        'iVertical = > Range.Borders(xlInsideVertical)
        'iHorizontal = > Range.Borders(xlInsideHorizontal)
        'oColor = 칼라값
        'iThick = 두께값 ( 1.아주 가는선 2.가는선  3.적당 4.굵은선 )


        Return ExcelLineDraw(iRow1, iCol1, iRow2, iCol2, Color.Black, 2, 1, 1, 1, 1, 1, 1)

    End Function

    ''' <summary>
    ''' The six Integer flags are tested as Booleans. Any nonzero value draws that border and 0
    ''' leaves it untouched.
    ''' </summary>
    Public Function ExcelLineDraw(ByVal iRow1 As Integer, ByVal iCol1 As Integer, ByVal iRow2 As Integer, ByVal iCol2 As Integer, ByVal oColor As Color, ByVal iThick As Integer, ByVal iUp As Integer, ByVal iDown As Integer, ByVal iLeft As Integer, ByVal iRight As Integer, ByVal iVertical As Integer, ByVal iHorizontal As Integer) As Object
        Dim oRng As Excel.Range
        Dim oBorder As Excel.Border
        Dim xBorderWidth As Excel.XlBorderWeight

        ' Maps the 1 to 4 scale onto Excel weights; any other value gets medium.
        Select Case iThick
            Case 1 : xBorderWidth = Excel.XlBorderWeight.xlHairline
            Case 2 : xBorderWidth = Excel.XlBorderWeight.xlThin
            Case 3 : xBorderWidth = Excel.XlBorderWeight.xlMedium
            Case 4 : xBorderWidth = Excel.XlBorderWeight.xlThick
            Case Else : xBorderWidth = Excel.XlBorderWeight.xlMedium
        End Select

        ' The range spans the two corner cells inclusively, in either corner order. Requires an
        ' open worksheet from ExcelOpen.
        oRng = psExcelWorksheet.Range(psExcelWorksheet.Cells(iRow1, iCol1), psExcelWorksheet.Cells(iRow2, iCol2))

        With oRng
            'https://support.microsoft.com/ko-kr/kb/306022
            If iUp Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlEdgeTop)
                ' ColorTranslator.ToOle gives the OLE colour value that Excel's Color properties
                ' take.
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If

            If iRight Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlEdgeRight)
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If

            If iLeft Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlEdgeLeft)
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If

            If iDown Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlEdgeBottom)
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If

            If iVertical Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlInsideVertical)
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If

            If iHorizontal Then
                oBorder = .Borders.Item(Excel.XlBordersIndex.xlInsideHorizontal)
                oBorder.Color = ColorTranslator.ToOle(oColor)
                oBorder.Weight = xBorderWidth
                oBorder.LineStyle = Excel.XlLineStyle.xlContinuous
                oBorder.TintAndShade = 0
                oBorder = Nothing
            End If
        End With

        oRng = Nothing
        Return True

    End Function

    Public Sub ExcelInsertPicture(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sPicPath As String)

    End Sub

    ''' <summary>
    ''' Sets the font colour of every cell in the rectangle between the two corner cells. It needs
    ''' psExcelWorksheet set by ExcelOpen and always returns a boxed True.
    ''' </summary>
    Public Function ExcelSetColor(ByVal iRow1 As Integer, ByVal iCol1 As Integer, ByVal iRow2 As Integer, ByVal iCol2 As Integer, ByVal oColor As Color) As Object
        'Range.Font.color
        Dim oRng As Excel.Range
        oRng = psExcelWorksheet.Range(psExcelWorksheet.Cells(iRow1, iCol1), psExcelWorksheet.Cells(iRow2, iCol2))

        With oRng
            .Font.Color = ColorTranslator.ToOle(oColor)
        End With

        oRng = Nothing
        Return True

    End Function


    ''' <summary>
    ''' Same as ExcelSetColor, but fills the cell background through Interior instead of the font.
    ''' </summary>
    Public Function ExcelSetBackcolor(ByVal iRow1 As Integer, ByVal iCol1 As Integer, ByVal iRow2 As Integer, ByVal iCol2 As Integer, ByVal oColor As Color) As Object
        'Range.Interior.color
        Dim oRng As Excel.Range
        oRng = psExcelWorksheet.Range(psExcelWorksheet.Cells(iRow1, iCol1), psExcelWorksheet.Cells(iRow2, iCol2))

        With oRng
            .Interior.Color = ColorTranslator.ToOle(oColor)
        End With

        oRng = Nothing
        Return True
    End Function


    ''' <summary>
    ''' Writes the grid as tab-separated text in the system ANSI encoding. The header row uses each
    ''' column's DataPropertyName, not its header text. Tabs inside values become spaces so columns
    ''' stay aligned, and every line ends with a trailing tab.
    ''' </summary>
    Public Sub GridToExcelFile(ByVal dgv As DataGridView, ByVal sTargetExcelPath As String, ByVal bOpenExcel As Boolean)
        '-----------------------------------------------------------------
        'Grid를 Excel로 저장하는 함수(탭문자 저장 문제 해결)
        '-----------------------------------------------------------------

        Dim iRow As Integer, iCol As Integer
        Dim sData As String

        Dim sw As IO.StreamWriter
        Try
            ' False overwrites any existing file. If another program holds the file open, the
            ' constructor throws, both messages are shown and nothing is written.
            sw = New IO.StreamWriter(sTargetExcelPath, False, System.Text.Encoding.Default)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            MessageBox.Show("다른 곳에서 파일이 열려 있어 저장하지 못했습니다." & vbCrLf & "다른 이름으로 저장 후 다시 해 주세요")
            Exit Sub
        End Try

        Dim iColCount As Integer
        iColCount = dgv.Columns.Count

        'Head Write
        For iCol = 0 To iColCount - 1
            sw.Write("" & dgv.Columns(iCol).DataPropertyName.ToString.Replace("" & vbTab, " ") & vbTab)
        Next
        sw.WriteLine()

        'Data Write
        For iRow = 0 To dgv.Rows.Count - 1
            For iCol = 0 To iColCount - 1

                ' Cells with no value are written as empty fields, including those of the grid's
                ' new-row placeholder row when the grid shows one.
                If dgv.Rows(iRow).Cells(iCol).Value Is Nothing Then
                    sData = ""
                Else
                    sData = dgv.Rows(iRow).Cells(iCol).Value.ToString.Replace("" & vbTab, " ").Trim
                End If

                If sData = "" Then
                    sw.Write("" & vbTab)
                Else
                    sw.Write(sData & vbTab)
                End If

            Next

            sw.WriteLine()
        Next

        sw.Close()

        '엑셀로 열기 결정인자
        If bOpenExcel Then
            ' Process.Start opens the file with whatever program the system associates with its
            ' extension.
            System.Diagnostics.Process.Start(sTargetExcelPath)
        End If

    End Sub

#End Region




    '-----------------------------------------------------------
    ' 11. FILE CONTROL
    '-----------------------------------------------------------

    ' 파일 READ
    Public Function FileRead(ByVal sFilePath As String, ByRef sContent As String, ByVal oEncoding As Text.Encoding) As Boolean
        ' The result is returned through the function name. It is set True before reading, and any
        ' exception, such as a missing file or denied access, resets it to False with sContent set
        ' to "".
        Dim oSR As IO.StreamReader
        sContent = ""

        Try
            oSR = New IO.StreamReader(sFilePath, oEncoding)
            FileRead = True
            sContent = oSR.ReadToEnd
            oSR.Close()
        Catch
            sContent = ""
            FileRead = False
        End Try
    End Function

    Public Function FileRead(ByVal sFilePath As String, ByRef sContent As String) As Boolean
        ' Encoding.Default is the system ANSI code page.
        Return FileRead(sFilePath, sContent, System.Text.Encoding.Default)
    End Function


    'Http Download
    Public Function HttpDownloadFileOld(ByVal sURL As String, ByVal sFileName As String) As Boolean
        ' Same streaming copy as HttpDownloadFile, but without the fallback: any exception returns
        ' False.
        Try
            Dim req As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(sURL)
            req.UserAgent = ".NET Framework Client"
            req.Proxy = Nothing
            Dim res As System.Net.HttpWebResponse = req.GetResponse()
            Dim respStream As System.IO.Stream = res.GetResponseStream()

            ' data(100000) holds 100001 bytes. Each Read fills it from offset 0, and the chunk is
            ' written at once.
            Dim data(100000) As Byte
            Dim nTotalSize As Integer
            Dim nReadLen As Integer
            Dim file As System.IO.FileStream

            Dim len As Integer
            len = data.Length
            nTotalSize = 0

            '파일 실어내기
            file = New System.IO.FileStream(sFileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)

            ' len never changes, so the loop ends only when Read returns 0 at the end of the
            ' stream.
            Do While len > 0
                nReadLen = respStream.Read(data, nTotalSize, len)
                If nReadLen = 0 Then
                    Exit Do
                End If
                nTotalSize += nReadLen

                file.Write(data, 0, nTotalSize)
                nTotalSize = 0
            Loop

            respStream.Close()
            file.Close()
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    Private Function _HttpDownloadFile(ByVal sURL As String, ByVal sFileName As String) As Boolean
        ' URLDownloadToFileA downloads straight to the file. A zero result means success.
        Dim n As UInteger = URLDownloadToFileA(Nothing, sURL, sFileName, 1, 0)
        If n = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Copies the response body into sFileName, creating or overwriting it. A failure that does not
    ''' mention a remote server is retried through urlmon.
    ''' </summary>
    Public Function HttpDownloadFile(ByVal sURL As String, ByVal sFileName As String) As Boolean
        Dim respStream As System.IO.Stream = Nothing
        Dim file As System.IO.FileStream = Nothing
        Try
            Dim req As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(sURL)
            req.UserAgent = ".NET Framework Client"
            ' A Nothing proxy makes the request connect directly, without any system proxy.
            req.Proxy = Nothing
            Dim res As System.Net.HttpWebResponse = req.GetResponse()
            respStream = res.GetResponseStream()


            ' data(100000) holds 100001 bytes. nTotalSize is reset to 0 after each write, so every
            ' Read starts at offset 0 and a chunk is never written twice.
            Dim data(100000) As Byte
            Dim nTotalSize As Integer
            Dim nReadLen As Integer

            Dim len As Integer
            len = data.Length
            nTotalSize = 0

            '파일 실어내기
            file = New System.IO.FileStream(sFileName, IO.FileMode.Create, IO.FileAccess.Write)

            ' len stays at the buffer length, so the loop ends only when Read returns 0 at the end
            ' of the stream.
            Do While len > 0
                nReadLen = respStream.Read(data, nTotalSize, len)
                If nReadLen = 0 Then
                    Exit Do
                End If
                nTotalSize += nReadLen
                file.Write(data, 0, nTotalSize)
                nTotalSize = 0
            Loop

            respStream.Close()
            file.Close()

        Catch ex As Exception
            ' The half-written file is let go, so the second try below can write it.
            If file IsNot Nothing Then file.Close()
            If respStream IsNot Nothing Then respStream.Close()
            Dim sError As String = ex.Message
            ' An error message containing the Korean or English word for "remote" is taken to mean
            ' no connection, so no second try is made.
            If sError.IndexOf("원격") >= 0 Or sError.ToLower.IndexOf("remote") >= 0 Then
                MessageBox.Show("인터넷 연결이 되지 않아 서버를 찾을 수 없습니다")
                Return False
            End If

            ' Any other failure is retried through urlmon, and its result becomes this function's
            ' result.
            Return _HttpDownloadFile(sURL, sFileName)
        End Try

        Return True

    End Function


    ''' <summary>
    ''' Any difference after trimming counts as an update, including an older version on the server;
    ''' there is no ordering. " 1.2\r\n" and "1.2" are equal.
    ''' </summary>
    Private Function _CheckUpdateNeeded(ByVal sCurVersion As String, ByVal sContent As String) As Boolean
        Dim sCurVer As String
        Dim sUpgradeVer As String

        sCurVer = sCurVersion.Trim
        sUpgradeVer = sContent.Trim
        If sCurVer <> sUpgradeVer Then
            Return True
        End If

        Return False
    End Function

    ' 현재 버전 확인을 위해 사용할 파일 다운로드
    ' 만일 옛날 파일과 새로 다운로드한 파일이 다르면 새 파일 다운로드
    ' 단, 업그레이드 파일은 재시작 시 업데이트함.
    Public Sub EndProgram()
        ' Application.Exit closes the forms, DoEvents lets pending messages run, and Kill then
        ' ends the process even if other threads would keep it alive.
        Application.Exit()
        Application.DoEvents()
        Process.GetCurrentProcess.Kill()
    End Sub

    ''' <summary>
    ''' Order of work: download the version file, read it, compare it with sCurVersion, rename the
    ''' running EXE to .bak, download the new EXE to the original path, start it, and end this
    ''' process. Returns False when no update is needed or any step fails.
    ''' </summary>
    Public Function HttpAutoUpgrade(ByVal sUpgradeVersionFileHttpPath As String, ByVal sLocalVersionFilePath As String, ByVal sUpgradeExeFileHttpPath As String, ByVal sLocalExeFilePath As String, ByVal sCurVersion As String) As Boolean
        Dim sContent As String
        Dim sVersion As String = ""
        Dim sExeMe As String
        Dim sExeMeBak As String

        Try
            ' 기존 배포용 현재 EXE 파일 주소 확보
            sExeMe = sLocalExeFilePath
            ' The backup sits next to the EXE under the same name plus ".bak".
            sExeMeBak = sLocalExeFilePath & ".bak"

            ' 새로운 버전 정보를 다운로드함.
            If HttpDownloadFile(sUpgradeVersionFileHttpPath, sLocalVersionFilePath) = False Then
                Return False
            End If

            ' 다운로드된 정보를 읽어 내어오고
            sContent = ""
            If FileRead(sLocalVersionFilePath, sContent) = False Then
                Return False
            End If

            ' 변경할 필요가 있으면 나아가고 아니면 퇴짜.
            If _CheckUpdateNeeded(sCurVersion, sContent) = False Then
                Return False
            End If

            ' After update, Rename EXE to EXE.BAK, and download EXE and execute
            ' 주어진 로직에서 현재 EXE를 BAK로 변경 후 새로운 EXE 다운로드

            System.IO.File.Delete(sExeMeBak)
            ' File.Move throws if the target exists, which is why any earlier backup is deleted
            ' first. The rename frees the original path for the download.
            System.IO.File.Move(sExeMe, sExeMeBak)

            ' 그다음, 새로 다운로드
            Dim sFileName As String = sLocalExeFilePath
            If HttpDownloadFile(sUpgradeExeFileHttpPath, sFileName) = False Then
                ' A download that broke off leaves part of a file where the old EXE goes back.
                System.IO.File.Delete(sExeMe)
                ' Restores the backup to its original name, so the program can still start.
                System.IO.File.Move(sExeMeBak, sExeMe)
                MessageBox.Show("업그레이드 파일을 다운 받을 수 없습니다.")
                Return False
            End If

            ' The new EXE is started before this process ends, because EndProgram kills the
            ' process.
            Process.Start(sFileName, "")

            ' 여기서 종료 후 리턴
            EndProgram()
        Catch
            ' Any exception, such as a failed rename, returns False.
            Return False
        End Try

        Return True
    End Function

    '-----------------------------------------------------------
    ' 12. HTML & CSS Control
    '-----------------------------------------------------------

    Public Function GetTagItem(ByVal sTag As String, ByVal sItemName As String) As String
        ' Returns the text between "name(" and the next ")". In "width(100) height(20)", the item
        ' "height" starts at 11, its value at 18, and ")" is at 20, giving "20". The first match
        ' wins, even inside a longer name.
        Dim nPosStart As Integer
        Dim nPosEnd As Integer
        Dim nPosValueStart As Integer

        nPosStart = sTag.IndexOf(sItemName & "(")
        If nPosStart < 0 Then Return ""

        nPosEnd = sTag.IndexOf(")", nPosStart)
        If nPosEnd < 0 Then Return ""

        nPosValueStart = nPosStart + sItemName.Length + 1
        Return sTag.Substring(nPosValueStart, nPosEnd - nPosValueStart)

    End Function


    '-----------------------------------------------------------
    '13. 2진수, 16진수, 10진수 변환 Control
    '-----------------------------------------------------------

    Public Function Binary2Decimal(ByVal sBinary As String) As Long
        ' Reads the string from left to right, doubling the sum and adding 1 for each "1". Any
        ' other character counts as 0, so "1011" gives 1, 2, 5, 11. More than 63 significant
        ' digits overflow Long.
        Dim nIdx As Integer
        Dim nLenMax As Integer
        Dim nSum As Long = 0

        nLenMax = sBinary.Length
        For nIdx = 1 To nLenMax
            If sBinary.Substring(nIdx - 1, 1) = "1" Then
                nSum = nSum * 2 + 1
            Else
                nSum = nSum * 2
            End If
        Next
        Return nSum
    End Function


    ''' <summary>
    ''' Each hex digit becomes four bits, upper or lower case. Characters that are not hex digits
    ''' add nothing, and "2F" gives "00101111".
    ''' </summary>
    Public Function Hex2Binary(ByVal sHex As String) As String
        Dim nIdx As Integer
        Dim sData As String = ""
        Dim sBinary As String = ""
        Dim sRtn As String = ""

        For nIdx = 1 To sHex.Length
            sData = sHex.Substring(nIdx - 1, 1)
            sBinary = ""
            Select Case UCase(sData)
                Case "0"
                    sBinary &= "0000"
                Case "1"
                    sBinary &= "0001"
                Case "2"
                    sBinary &= "0010"
                Case "3"
                    sBinary &= "0011"
                Case "4"
                    sBinary &= "0100"
                Case "5"
                    sBinary &= "0101"
                Case "6"
                    sBinary &= "0110"
                Case "7"
                    sBinary &= "0111"
                Case "8"
                    sBinary &= "1000"
                Case "9"
                    sBinary &= "1001"
                Case "A"
                    sBinary &= "1010"
                Case "B"
                    sBinary &= "1011"
                Case "C"
                    sBinary &= "1100"
                Case "D"
                    sBinary &= "1101"
                Case "E"
                    sBinary &= "1110"
                Case "F"
                    sBinary &= "1111"
            End Select
            sRtn &= sBinary
        Next
        Return sRtn
    End Function


    '-----------------------------------------------------------
    '14. DATE & Time
    '-----------------------------------------------------------

    'mdlTool.GetDateTimeString()
    Public Function GetDateTimeString() As String
        ' Zero-padded "yyyy-MM-dd HH:mm:ss" text with a 24-hour clock.
        Return String.Format("{0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", _
        Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
    End Function

    'mdlTool.Str8ToDate("20081009")
    Public Function Str8ToDate(ByVal sDate As String) As Date
        Dim sReal As String
        Try
            ' Cuts the yyyyMMdd text into yyyy-MM-dd before parsing. Input that is too short, or a
            ' date that does not exist, makes this function return the current time instead.
            sReal = sDate.Substring(0, 4) & "-" & sDate.Substring(4, 2) & "-" & sDate.Substring(6, 2)
            Return Date.Parse(sReal)
        Catch ex As Exception
            Return Now
        End Try
    End Function

    'mdlTool.DateToStr8(Now)
    Public Function DateToStr8(ByVal dateArg As DateTime) As String
        ' The inverse of Str8ToDate: an eight-digit yyyyMMdd text.
        Return String.Format("{0:0000}{1:00}{2:00}", dateArg.Year, dateArg.Month, dateArg.Day)
    End Function

    'mdlTool.GetWeekDayHangul(Now)
    Public Function GetWeekDayHangul(ByVal dateArg As DateTime) As String
        Dim sWeekNames() As Object = {"일", "월", "화", "수", "목", "금", "토"}
        ' Weekday with Sunday first returns 1 to 7, and subtracting 1 indexes the Korean day names
        ' that start with Sunday.
        Return sWeekNames(Weekday(dateArg, FirstDayOfWeek.Sunday) - 1)
    End Function


    '-----------------------------------------------------------
    '15. String Handling
    '-----------------------------------------------------------

    'mdlTool.StrReverse
    Public Function StrReverse(ByVal sMsg As String) As String
        ' Reverses the UTF-16 characters in place and builds a new string from them.
        Dim sTmp() As Char = sMsg.ToCharArray
        Array.Reverse(sTmp)
        Return New String(sTmp)
    End Function

    ''' <summary>
    ''' Returns the iWhich-th field, counted from 1, each trimmed. For ("a, b, c", ",", 2), the
    ''' first pass takes "a" and leaves "b, c", and the second returns "b".
    ''' </summary>
    Public Function GetItemFromSplitCode(ByVal sData As String, ByVal sSplitChar As String, ByVal iWhich As Integer) As String
        Dim n As Integer
        Dim i As Integer
        Dim sBuf As String
        Dim sRetBuf As String

        sBuf = sData.Trim

        For i = 1 To iWhich
            n = sBuf.IndexOf(sSplitChar)
            ' A separator at position 0 counts as no separator, so the rest of the buffer becomes
            ' the field.
            If 1 <= n Then
                sRetBuf = sBuf.Substring(0, n).Trim
                sBuf = sBuf.Substring(n + 1).Trim
            Else
                ' With no separator left, what remains is the last field.
                sRetBuf = sBuf.Trim
                sBuf = ""
            End If

            If i = iWhich Then
                Return sRetBuf
            End If

        Next

        ' Reached only when iWhich is 0 or less. Asking past the last field returns "" from inside
        ' the loop, because the buffer is empty by then.
        Return ""

    End Function

    'Image <=> BinaryData  Conversion Functions
    '----------------------------------------------------------------------------------------
    ' Converts image to byte array (JPEG)
    '----------------------------------------------------------------------------------------    

    Public Function Image2ByteA(ByRef imageToConvert As Image) As Byte()
        ' Encodes the image as JPEG. On failure the error text is shown and an empty array is
        ' returned.
        Dim bResult As Byte() = New Byte() {}
        Dim oMemStream As IO.MemoryStream = New IO.MemoryStream


        Try
            imageToConvert.Save(oMemStream, System.Drawing.Imaging.ImageFormat.Jpeg)
            bResult = oMemStream.ToArray()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bResult
    End Function


    '----------------------------------------------------------------------------------------
    ' Converts byte array to image
    '----------------------------------------------------------------------------------------
    Public Function ByteA2Image(ByRef myByteArray As Byte(), ByRef newImage As Image) As Image
        ' An empty array gives a 1x1 24-bit bitmap instead of a decoded image. The result is both
        ' stored in newImage and returned.
        Dim memstream As New IO.MemoryStream(myByteArray, 0, myByteArray.Length)

        If myByteArray.Length < 1 Then
            newImage = New System.Drawing.Bitmap(1, 1, Imaging.PixelFormat.Format24bppRgb)
            Return newImage
        End If

        memstream.Write(myByteArray, 0, myByteArray.Length)
        newImage = Image.FromStream(memstream, True)

        Return newImage
    End Function


    '-----------------------------------------------------------
    ' 20. DataGridView Control
    '-----------------------------------------------------------

    'mdlTool.ImageProportionCalc(Picturebox1, 154, 114, False)

    Public Sub ImageProportionCalc(ByRef picDevice As PictureBox, ByVal iMaxX As Integer, ByVal iMaxY As Integer, Optional ByVal bSwapImageXY As Boolean = False)
        'Picturebox의 SIZE와 TOP 매개변수를 설정해 주면 가로세로비율을 계산해 준다.
        '----------------------------------------------------------------------------
        Dim nImgX As Long
        Dim nImgY As Long

        ' Resizes the box to fit within iMaxX by iMaxY while keeping the image's aspect ratio. A
        ' box with no image is left alone.
        If picDevice.Image Is Nothing Then
            Exit Sub
        End If


        'LongOverflow 제거용 꼼수
        If (1L * iMaxY * iMaxY * picDevice.Image.Width * picDevice.Image.Height) = 0 Then
            MessageBox.Show("길이가 0일 수는 없습니다")
            Exit Sub
        End If


        Dim sngDevice As Single
        Dim sngImage As Single

        ' The swap lets a rotated image be fitted by exchanging its width and height.
        If bSwapImageXY Then
            nImgX = picDevice.Image.Height
            nImgY = picDevice.Image.Width
        Else
            nImgX = picDevice.Image.Width
            nImgY = picDevice.Image.Height
        End If

        sngDevice = iMaxX / iMaxY
        sngImage = nImgX / nImgY

        ' Image wider than the box: width = iMaxX. Otherwise: height = iMaxY. Example: a 300x100
        ' image in 154x114 has ratio 3 > 1.35, so the box becomes width 154, height 51. A 100x300
        ' image becomes height 114, width 38.
        If sngImage < sngDevice Then
            picDevice.Height = iMaxY
            picDevice.Width = (iMaxY * sngImage)
        Else
            picDevice.Width = iMaxX
            picDevice.Height = (iMaxX / sngImage)
        End If

    End Sub


    '-----------------------------------------------------------
    '19. CONTROL LAYOUT & POSITION & CONTAIN SIZE
    '-----------------------------------------------------------

    'mdlTool.CalcPointDistance(1, 2, 3, 4)
    Public Function CalcPointDistance(ByVal gX1 As Single, ByVal gY1 As Single, ByVal gX2 As Single, ByVal gY2 As Single) As Single
        ' Euclidean distance, computed in Double and narrowed to Single.
        Return Math.Sqrt((gX2 - gX1) * (gX2 - gX1) + (gY2 - gY1) * (gY2 - gY1))
    End Function

    'mdlTool.GetNearestPointWIthLinePoint
    Public Sub GetNearestPointWIthLinePoint(ByVal gLineX1 As Single, ByVal gLineY1 As Single, ByVal gLineX2 As Single, ByVal gLineY2 As Single, ByVal gPointX As Single, ByVal gPointY As Single, ByRef gNearestXRet As Single, ByRef gNearestYRet As Single)
        '--------------------------------------------------------------------------------------
        '선분에 점을 강제로 붙여주는 함수(길이측정시 사용)  
        '--------------------------------------------------------------------------------------

        Dim bCalcReq As Boolean = False

        ' Finds the foot of the perpendicular on the infinite line, then checks whether it lies
        ' inside the segment's x and y ranges.
        GetPerpendicularPoint(gPointX, gPointY, gLineX1, gLineY1, gLineX2, gLineY2, gNearestXRet, gNearestYRet)
        If gLineX1 < gLineX2 Then
            If gNearestXRet < gLineX1 Or gLineX2 < gNearestXRet Then
                bCalcReq = True
            End If
        Else
            If gNearestXRet < gLineX2 Or gLineX1 < gNearestXRet Then
                bCalcReq = True
            End If
        End If
        If gLineY1 < gLineY2 Then
            If gNearestYRet < gLineY1 Or gLineY2 < gNearestYRet Then
                bCalcReq = True
            End If
        Else
            If gNearestYRet < gLineY2 Or gLineY1 < gNearestYRet Then
                bCalcReq = True
            End If
        End If

        If bCalcReq = False Then
            Exit Sub
        End If

        ' If the foot falls outside the segment, the nearer endpoint is used. Segment (0,0)-(10,0)
        ' with point (15,3) has its foot at (15,0), which is outside. The distances are 15.3 and
        ' 5.83, so the result is (10,0).
        Dim nDist1 As Single = CalcPointDistance(gPointX, gPointY, gLineX1, gLineY1)
        Dim nDist2 As Single = CalcPointDistance(gPointX, gPointY, gLineX2, gLineY2)

        If nDist1 < nDist2 Then
            gNearestXRet = gLineX1
            gNearestYRet = gLineY1
        Else
            gNearestXRet = gLineX2
            gNearestYRet = gLineY2
        End If
    End Sub

    'mdlTool.GetPerpendicularPoint
    Public Sub GetPerpendicularPoint(ByVal gCx As Single, ByVal gCy As Single, ByVal gAx As Single, ByVal gAy As Single, ByVal gBx As Single, ByVal gBy As Single, ByRef gPxRet As Single, ByRef gPyRet As Single)

        ' Computed in Double, and the results are narrowed back to Single.
        Dim Ax As Double = gAx
        Dim Ay As Double = gAy
        Dim Bx As Double = gBx
        Dim By As Double = gBy
        Dim Cx As Double = gCx
        Dim Cy As Double = gCy

        '선분의 길이를 구한후
        Dim Line As Double = Math.Sqrt((Bx - Ax) ^ 2 + (By - Ay) ^ 2)

        '선분의 길이가 0인 경우 점 자신을 리턴 
        If Line = 0 Then
            gPxRet = gCx
            gPyRet = gCy
        Else
            '다음 수직으로 내린 좌표 구하기 
            Dim d As Double = (((Cx - Ax) * (Bx - Ax)) + ((Cy - Ay) * (By - Ay))) / Line ^ 2

            '수직좌표
            gPxRet = (Ax + (d * (Bx - Ax)))
            ' d is the projection parameter: 0 at A, 1 at B, and outside that range beyond the
            ' segment. A(0,0), B(10,0) and C(4,3) give d = 40 / 100 = 0.4, so the foot is (4,0).
            gPyRet = (Ay + (d * (By - Ay)))

        End If

    End Sub


    '-----------------------------------------------------------
    '16. Color & Line Styling & 도형연산
    'Ext. Lib.: System.Drawing.Drawing2D
    '-----------------------------------------------------------

    'http://msdn.microsoft.com/en-us/library/system.drawing.drawing2d.dashstyle%C2%A0%28v=vs.80%29.aspx
    Public Function Pen_DashStyle2Long(ByVal tDashStyle As Drawing2D.DashStyle) As Long
        ' Solid, Custom and any other style become 0.
        Select Case tDashStyle
            Case Drawing2D.DashStyle.Dash
                Return 1
            Case Drawing2D.DashStyle.DashDot
                Return 2
            Case Drawing2D.DashStyle.DashDotDot
                Return 3
            Case Drawing2D.DashStyle.Dot
                Return 4
            Case Else
                Return 0
        End Select
    End Function

    'mdlTool.Pen_Long2DashStyle()
    Public Function Pen_Long2DashStyle(ByVal lDashStyle As Long) As Drawing2D.DashStyle
        ' 0 and any unknown code become Solid, so a Custom style does not survive a round trip
        ' through Pen_DashStyle2Long.
        Select Case lDashStyle
            Case 1
                Return Drawing2D.DashStyle.Dash
            Case 2
                Return Drawing2D.DashStyle.DashDot
            Case 3
                Return Drawing2D.DashStyle.DashDotDot
            Case 4
                Return Drawing2D.DashStyle.Dot
            Case Else
                Return Drawing2D.DashStyle.Solid
        End Select
    End Function


End Module
