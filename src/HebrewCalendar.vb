Module HebrewCalendar
    ''' <summary>
    ''' Returns the months that passed before year nYearH begins: 235 per completed 19-year cycle,
    ''' 12 per year since, plus one for each leap year already passed. Example: year 20 gives 19
    ''' years, so one full cycle and 235 months.
    ''' </summary>
    Function MonSinceFirstMolad(ByVal nYearH As Integer) As Integer
        Dim nSum As Integer
        nYearH -= 1 ' We start from year 0
        nSum = Int(nYearH / 19) * 235 ' 19 years cycle
        nYearH = nYearH Mod 19
        nSum += 12 * nYearH
        ' The remainder counts whole years passed in the current cycle (0 to 18). Leap years 3, 6,
        ' 8, 11, 14 and 17 are passed once it reaches them. Year 19 is never counted here because
        ' the remainder stops at 18. These limits must match IsLeapYear.
        If nYearH < 17 Then
            If nYearH < 14 Then
                If nYearH < 11 Then
                    If nYearH < 8 Then
                        If nYearH < 6 Then
                            If nYearH < 3 Then
                                ' No more years left
                            Else
                                ' leap year
                                nSum += 1
                            End If
                        Else
                            ' Leap year
                            nSum += 2
                        End If
                    Else
                        ' leap year
                        nSum += 3
                    End If
                Else
                    ' Leap year
                    nSum += 4
                End If
            Else
                ' Leap year
                nSum += 5
            End If
        Else
            ' Leap year
            nSum += 6
        End If
        Return nSum
    End Function

    ''' <summary>
    ''' Leap years are years 3, 6, 8, 11, 14, 17 and 19 of the cycle. Year 19 shows as remainder 0.
    ''' </summary>
    Function IsLeapYear(ByVal nYearH As Integer) As Boolean
        nYearH = nYearH Mod 19
        Return (nYearH = 3 Or nYearH = 6 Or nYearH = 8 Or nYearH = 11 Or nYearH = 14 Or nYearH = 17 Or nYearH = 0)
    End Function

    Function Tishrei1(ByVal nYearH As Integer) As Date

        Dim nMoladDays, nMoladHoursHalokim, nMoladHalokim, nMoladMonths, nMoladHours, nMoladDate As Integer
        Dim dTishrei1 As Date
        Dim dtDay As Integer

        nMoladMonths = MonSinceFirstMolad(nYearH) ' The months since the first molad 

        ' A month is 29 days, 12 hours and 793 halokim, with 1080 halokim to the hour. Each part
        ' is added in its own unit and carried upward so the values stay small integers.
        nMoladHalokim = nMoladMonths * 793      ' Added 793 halokim for each month
        nMoladHalokim += 204 ' Halokim of the first molad
        nMoladHoursHalokim = Int(nMoladHalokim / 1080) ' Number of hours that passed since first molad 
        nMoladHalokim = nMoladHalokim Mod 1080 ' Left measured in halokim

        ' Hours carried from the halokim, plus 12 hours per month.
        nMoladHours = nMoladHoursHalokim + nMoladMonths * 12  ' Added 12 hours for each month
        nMoladHours += 5 ' Hours of the first molad
        nMoladDays = Int(nMoladHours / 24) ' Measuring days since first molad 
        nMoladHoursHalokim = nMoladHours Mod 24 ' Actual hours since first molad 

        nMoladDate = nMoladMonths * 29 ' Added 29 days for each month
        nMoladDate += nMoladDays  ' Added days since first molad 
        nMoladDate += 2  ' Day of the first molad

        ' -------------------------------------------------------------

        ' After calculating the molad of the year we apply the "Dechiot":
        ' In a common year, a molad on Tuesday at 9 hours and 204 Halokim or later
        ' After a leap year, a molad on Monday at 15 hours and 589 Halokim or later
        ' Otherwise, a molad at 18 hours or later, and Rosh Hashana on Sunday, Wednesday or Friday

        dtDay = nMoladDate Mod 7  ' According to the day of the week

        ' Dcha 1
        If (Not IsLeapYear(nYearH)) And (dtDay = 3) And (((nMoladHoursHalokim * 1080) + nMoladHalokim) >= 9924) Then
            ' Goes straight to Thursday because Wednesday is not allowed. The other rules are not
            ' checked again on this branch.
            dtDay = 5
            nMoladDate += 2
            ' Dcha 2
        ElseIf (IsLeapYear(nYearH - 1)) And (dtDay = 2) And (((nMoladHoursHalokim * 1080) + nMoladHalokim) >= 16789) Then
            dtDay = 3
            nMoladDate += 1
        Else
            ' Dcha 3

            ' A molad at 18 hours or later postpones to the next day
            If nMoladHoursHalokim >= 18 Then
                ' Wraps Saturday (6 + 1) to 0 so the weekday test below still works.
                dtDay += 1
                dtDay = dtDay Mod 7
                nMoladDate += 1
            End If

            ' Rosh Hashana may not fall on Sunday, Wednesday or Friday
            ' If the year begins on any one of them we need to postpone to the next day
            If dtDay = 1 Or dtDay = 4 Or dtDay = 6 Then
                dtDay += 1
                dtDay = dtDay Mod 7
                nMoladDate += 1
            End If

        End If

        ' Shifts the day count from the first-molad count to the DateTime base below. GregToHeb
        ' adds the same constant back, so both must change together.
        nMoladDate -= 2067025
        ' The same tick value is the base in GregToHeb. The two must stay equal.
        dTishrei1 = New DateTime(599266080000000000)
        dTishrei1 = dTishrei1.AddDays(nMoladDate)

        Return dTishrei1
    End Function

    ''' <summary>
    ''' Days from this Tishrei 1 to the next one: 353 to 355 in a common year, 383 to 385 in a leap
    ''' year. Each call works out two molads.
    ''' </summary>
    Function LengthOfYear(ByVal nYearH As Integer) As Integer
        Dim dTmp As Date
        Dim nDays As Integer

        dTmp = Tishrei1(nYearH)
        nDays = Tishrei1(nYearH + 1).Subtract(dTmp).Days
        Return nDays
    End Function

    ''' <summary>
    ''' Months are numbered 1 (Tishrei) to 13 (Elul). 6 is Adar Alef and 7 is Adar or Adar Bet. In a
    ''' common year month 6 adds no days, so Adar there must be passed as 7.
    ''' </summary>
    Function HebToGreg(ByVal nYearH As Integer, ByVal nMonthH As Integer, ByVal nDateH As Integer) As Date
        Dim dt As Date
        Dim nDaysOfMonth As Integer
        Dim nMonth As Integer
        Dim nLengthOfYear As Integer
        Dim bIsLeapYear As Boolean
        Dim bKsidra As Boolean ' Means deficient year (353 or 383 days)
        Dim bShlemah As Boolean ' Means full year

        ' If it is a leap year then the month "Adar Alef" will have 30 days
        bIsLeapYear = HebrewCalendar.IsLeapYear(nYearH)
        ' According to the length of the year:
        ' 353, 383 -> Deficient year
        ' 354, 384 -> Regular year
        ' 355, 385 -> Full year
        nLengthOfYear = LengthOfYear(nYearH)

        bKsidra = (nLengthOfYear = 353 Or nLengthOfYear = 383)
        bShlemah = (nLengthOfYear = 355 Or nLengthOfYear = 385)
        dt = Tishrei1(nYearH)
        For nMonth = 1 To nMonthH - 1
            Select Case nMonth
                Case 1, 5, 8, 10, 12
                    nDaysOfMonth = 30
                Case 4, 7, 9, 11, 13
                    nDaysOfMonth = 29
                Case 6
                    nDaysOfMonth = IIf(bIsLeapYear, 30, 0)
                Case 2
                    nDaysOfMonth = IIf(bShlemah, 30, 29)
                Case 3
                    nDaysOfMonth = IIf(bKsidra, 29, 30)
            End Select
            dt = dt.AddDays(nDaysOfMonth)
        Next

        ' The day is not checked. A value past the month's length runs on into the next month.
        dt = dt.AddDays(nDateH - 1)

        Return dt
    End Function

    Function GregToHeb(ByVal dGreg As Date, ByRef nYearH As Integer, ByRef nMonthH As Integer, ByRef nDateH As Integer) As String
        Dim dCycle As Double ' Measures the length of the Jewish Year according to molad
        Dim nDays As Integer
        Dim nDaysOfMonth As Integer
        Dim dt As Date
        Dim bKsidra, bShlemah, bIsLeapYear As Boolean
        Dim nLength As Integer
        Dim bMoreMonths As Boolean

        ' The mean year in days is the mean month times 235/19 months.
        dCycle = 29.53059413580247 ' According to molad 
        dCycle *= 12.368421052631579 ' Jewish cycle of 19 years
        nDays = dGreg.Subtract(New DateTime(599266080000000000)).Days ' The difference in days from 1 January 1900
        nDays += 2067025 ' Days since the first molad

        ' Now we can calculate the year 
        nYearH = Int(nDays / dCycle) + 1

        ' Calculate tishrei 1 that matches "nYear"
        dt = HebrewCalendar.Tishrei1(nYearH)

        ' An exact hit on Tishrei 1 skips the month walk.
        If dt = dGreg Then
            nMonthH = 1
            nDateH = 1
            GoTo DoneLooking
        End If

        ' Moves forward while the next year has already begun by dGreg.
        If dt < dGreg Then
            Do While HebrewCalendar.Tishrei1(nYearH + 1) <= dGreg
                nYearH = nYearH + 1
            Loop
        Else
            ' In case the passed date wasn't in the Gregorian_HebrewYear we need to go back one year and then "pass forward"
            nYearH = nYearH - 1
            Do While HebrewCalendar.Tishrei1(nYearH) > dGreg
                nYearH = nYearH - 1
            Loop
        End If
        ' A 0-based day offset inside the found year.
        nDays = dGreg.Subtract(HebrewCalendar.Tishrei1(nYearH)).Days
        nLength = LengthOfYear(nYearH)

        bKsidra = nLength = 353 Or nLength = 383
        bShlemah = nLength = 355 Or nLength = 385
        bIsLeapYear = HebrewCalendar.IsLeapYear(nYearH)

        nMonthH = 1 ' Tishrei
        Do
            Select Case nMonthH
                Case 1, 5, 8, 10, 12
                    nDaysOfMonth = 30
                Case 4, 7, 9, 11, 13
                    nDaysOfMonth = 29
                ' The 30 here applies only in a leap year. In a common year the step below jumps
                ' from 5 to 7, so month 6 is never reached.
                Case 6
                    nDaysOfMonth = 30
                Case 2
                    nDaysOfMonth = IIf(bShlemah, 30, 29)
                Case 3
                    nDaysOfMonth = IIf(bKsidra, 29, 30)
            End Select

            ' Whole months are taken off until the offset falls inside the current month.
            If nDays >= nDaysOfMonth Then
                bMoreMonths = True

                If bIsLeapYear Or nMonthH <> 5 Then
                    nMonthH = nMonthH + 1
                Else
                    nMonthH = nMonthH + 2
                End If

                nDays -= nDaysOfMonth
            Else
                bMoreMonths = False
            End If
        Loop While bMoreMonths

        ' Offset 0 is the first day of the month.
        nDateH = nDays + 1
DoneLooking:
        Dim strDay As String = ""
        Select Case nDateH
            Case 1
                strDay = "א"
            Case 2
                strDay = "ב"
            Case 3
                strDay = "ג"
            Case 4
                strDay = "ד"
            Case 5
                strDay = "ה"
            Case 6
                strDay = "ו"
            Case 7
                strDay = "ז"
            Case 8
                strDay = "ח"
            Case 9
                strDay = "ט"
            Case 10
                strDay = "י"
            Case 11
                strDay = "יא"
            Case 12
                strDay = "יב"
            Case 13
                strDay = "יג"
            Case 14
                strDay = "יד"
            Case 15
                strDay = "טו"
            Case 16
                strDay = "טז"
            Case 17
                strDay = "יז"
            Case 18
                strDay = "יח"
            Case 19
                strDay = "יט"
            Case 20
                strDay = "כ"
            Case 21
                strDay = "כא"
            Case 22
                strDay = "כב"
            Case 23
                strDay = "כג"
            Case 24
                strDay = "כד"
            Case 25
                strDay = "כה"
            Case 26
                strDay = "כו"
            Case 27
                strDay = "כז"
            Case 28
                strDay = "כח"
            Case 29
                strDay = "כט"
            Case 30
                strDay = "ל"
            Case 31
                strDay = "לא"
        End Select
        Dim strMonth As String = ""
        Select Case nMonthH
            Case 1
                strMonth = "תשרי"
            Case 2
                strMonth = "חשון"
            Case 3
                strMonth = "כסליו"
            Case 4
                strMonth = "טבת"
            Case 5
                strMonth = "שבט"
            Case 6
                strMonth = "אדר א"
            Case 7
                ' Month 7 is called Adar Bet only when the year also has Adar Alef.
                strMonth = IIf(HebrewCalendar.IsLeapYear(nYearH), "אדר ב", "אדר")
            Case 8
                strMonth = "ניסן"
            Case 9
                strMonth = "אייר"
            Case 10
                strMonth = "סיון"
            Case 11
                strMonth = "תמוז"
            Case 12
                strMonth = "אב"
            Case 13
                strMonth = "אלול"
        End Select

        Return strDay & " " & strMonth & " " & ShanaIvrit(nYearH)
    End Function

    ''' <summary>
    ''' Writes a number in Hebrew letters. Thousands are written by a recursive call and followed by
    ''' an apostrophe.
    ''' </summary>
    Function fGimatria(ByVal intNum As Integer, _
            Optional blnIncludeThousands As Boolean = False, _
            Optional blnIncludeQuotes As Boolean = True, _
            Optional blnGoodNumbers As Boolean = True) As String
        Dim sLetters As String
        Dim nDigit As Integer

        sLetters = ""

        If intNum >= 1000 Then
            sLetters = fGimatria(intNum \ 1000, False, True, True)
            intNum = intNum Mod 1000
            ' Handle the number of thousands -
            ' Return the number of thousands "'".
            sLetters = sLetters & "'"
        End If

        ' Handle the hundreds -
        If intNum >= 900 Then
            ' For numbers > 900 return "תתק.".
            sLetters = sLetters & "תתק"
        End If

        ' 500 to 899 is ת (400) plus the letter for the rest: ק, ר, ש, ת are in Unicode order, so
        ' 500 gives תק and 800 gives תת.
        If intNum >= 500 And intNum < 900 Then
            ' For 500 - 900 return "ת".
            sLetters = sLetters & "ת"
            ' For numbers >= 500 return corresponding letter and
            ' subtract the appropriate value for the hundreds digit.
            sLetters = sLetters & ChrW(AscW("ק") + (intNum \ 100 - 5))
        End If

        If intNum >= 100 And intNum < 500 Then
            ' For 100 - 400 return corresponding letter and
            ' subtract the appropriate value for the hundreds digit.
            sLetters = sLetters & ChrW(AscW("ק") + (intNum \ 100 - 1))
        End If

        ' Handle the tens place.
        nDigit = (intNum Mod 100) \ 10     ' return 1 digit for decades place

        ' 10 to 40 and 80 to 90 are listed one by one because final-form letters sit between them
        ' in Unicode. Only נ, ס, ע (50 to 70) are in direct order.
        If nDigit <> 0 Then
            Select Case nDigit
                Case 1
                    sLetters = sLetters & "י"
                Case 2
                    sLetters = sLetters & "כ"
                Case 3
                    sLetters = sLetters & "ל"
                Case 4
                    sLetters = sLetters & "מ"
                Case 5 To 7
                    sLetters = sLetters & ChrW(AscW("נ") + nDigit - 5)
                Case 8
                    sLetters = sLetters & "פ"
                Case 9
                    sLetters = sLetters & "צ"
            End Select
        End If

        ' Handle the ones digit -
        nDigit = intNum Mod 10
        If nDigit <> 0 Then
            ' Return corresponding letter to the ones digit.
            sLetters = sLetters & ChrW(AscW("א") + nDigit - 1)
        End If

        ' This applies anywhere in the string, including after hundreds: 115 becomes קטו.
        If InStr(sLetters, "יה") <> 0 Then
            '15  is written 9+6 and not 10+5
            sLetters = Replace(sLetters, "יה", "טו")
        End If
        If InStr(sLetters, "יו") <> 0 Then
            '16  is written 9+7 and not 10+6
            sLetters = Replace(sLetters, "יו", "טז")
        End If

        If blnGoodNumbers = True Then
            ' Replace combinations that spell unpleasant words.
            sLetters = Replace(sLetters, "רצח", "רחצ")
            sLetters = Replace(sLetters, "רע", "ער")
            sLetters = Replace(sLetters, "רעה", "ערה")
            sLetters = Replace(sLetters, "שד", "דש")
            sLetters = Replace(sLetters, "שמד", "דשמ")
        End If

        ' Format output by adding double quotes.
        If blnIncludeQuotes = True Then
            ' The double quote goes before the last letter, so 15 becomes ט"ו. A single letter
            ' gets no mark.
            If Len(sLetters) >= 2 Then
                sLetters = Mid(sLetters, 1, (Len(sLetters) - 1)) _
                    & """" & Mid(sLetters, Len(sLetters), 1)
            End If
        End If

        ' Remove the thousands marker if requested by the user.
        If blnIncludeThousands = False Then
            ' Removes exactly the first two characters. Example: ה'תשפ"ה becomes תשפ"ה.
            If InStr(sLetters, "'") <> 0 Then
                If Len(sLetters) > 2 Then
                    sLetters = Right(sLetters, Len(sLetters) - 2)
                End If
            End If
        End If

        fGimatria = sLetters
    End Function

    ''' <summary>
    ''' Uses the 2nd, 3rd and 4th digits of the year and ignores the thousands digit. Only hundreds
    ''' digits 7 and 8 get letters. Example: 5785 gives תשפ"ה.
    ''' </summary>
    Function ShanaIvrit(ByVal intNum As Integer)
        Dim strNum As String, strIvrit As String
        Dim strMeot As String, strAssarot As String, strAhadot As String
        strNum = intNum.ToString
        strIvrit = ""
        strMeot = ""
        strAssarot = ""
        strAhadot = ""

        strMeot = Mid(strNum, 2, 1)
        Select Case strMeot
            Case 7
                strMeot = "תש"
            Case 8
                strMeot = "תת"
        End Select


        strAssarot = Mid(strNum, 3, 1)
        Select Case strAssarot
            Case 0
                strAssarot = ""
            Case 1
                strAssarot = "י"
            Case 2
                strAssarot = "כ"
            Case 3
                strAssarot = "ל"
            Case 4
                strAssarot = "מ"
            Case 5
                strAssarot = "נ"
            Case 6
                strAssarot = "ס"
            Case 7
                strAssarot = "ע"
            Case 8
                strAssarot = "פ"
            Case 9
                strAssarot = "צ"
        End Select


        strAhadot = Mid(strNum, 4, 1)
        Select Case strAhadot
            Case 0
                strAhadot = ""
            Case 1
                strAhadot = "א"
            Case 2
                strAhadot = "ב"
            Case 3
                strAhadot = "ג"
            Case 4
                strAhadot = "ד"
            Case 5
                strAhadot = "ה"
            Case 6
                strAhadot = "ו"
            Case 7
                strAhadot = "ז"
            Case 8
                strAhadot = "ח"
            Case 9
                strAhadot = "ט"
        End Select
        strIvrit = strMeot & strAssarot & strAhadot
        ' 15 and 16 are written 9+6 and 9+7, as in fGimatria.
        strIvrit = Replace(Replace(strIvrit, "יה", "טו"), "יו", "טז")
        If Len(strIvrit) >= 2 Then
            strIvrit = Mid(strIvrit, 1, Len(strIvrit) - 1) & """" & Mid(strIvrit, Len(strIvrit), 1)
        End If
        Return strIvrit
    End Function
End Module
