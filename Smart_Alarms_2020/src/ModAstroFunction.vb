' Computes Sun positions and the times of solar events for named places, working in Julian days
' and degrees throughout. Place records come either from the fixed table in PlaceDataByNumber or
' from a tab-separated line. Event finders such as Transit_JD, Set_Rise_JD and TkufaReal start
' from a rough guess and refine it with repeated calls to the position routines. Those routines
' add DeltaT to a UT Julian day to get the ET that the Sun formulas take. Sidereal, SunLong and
' DeltaT keep Static values between calls. NoSetting is the sentinel passed back when an event
' cannot happen.
Option Explicit On

Public Module ModAstroFunction

    Private Const PI As Double = 3.14159265358979
    Private Const PI2 As Double = 6.28318530717958
    Private Const rad As Double = 57.29577951308238 '180/PI

    Private Const MonthdaysNum As Double = 29.53059413580247
    ''' <summary>
    ''' One second expressed in days. Transit_JD uses it as its convergence limit, and Set_Rise_JD
    ''' uses it as the step for a numeric slope.
    ''' </summary>
    Private Const Const_Second_to_day As Double = 1 / 86400

    ''' <summary>
    ''' The Select Case blocks match these keys exactly. A name that matches neither key skips every
    ''' body-specific branch.
    ''' </summary>
    Public Const Star_Sun As String = "Sun"
    Public Const Star_Moon As String = "Moon"
    ''' <summary>
    ''' Sentinel that HoursAngle and Set_Rise_JD return when the body never reaches the requested
    ''' altitude. DeltaT and SunData treat any magnitude above 1E+20 as this sentinel and return
    ''' early.
    ''' </summary>
    Public Const NoSetting As Double = 1.0E+89
    Private P As String = "٠١٢٣٤٥٦٧٨٩"
    Public dtTemp As New System.Data.DataTable

    ''' <summary>
    ''' Parses one tab-separated place record with ten fields in the fixed order EngName, HebName,
    ''' candle time, height, latitude, longitude, time zone, two seconds offsets and region. A
    ''' record with fewer fields throws on the array index, and a non-numeric value throws in CInt
    ''' or CSng.
    ''' </summary>
    Public Function Str_To_PlaceData(ByVal str As String) As CSS.PlaceProperties

        ' An empty record falls back to table entry 0 rather than failing.
        If str = "" Then
            Str_To_PlaceData = PlaceDataByNumber(0)
        Else
            Dim Arr() As String
            Arr = Split(str, vbTab)
            With Str_To_PlaceData
                .EngName = Arr(0)
                .HebName = Arr(1)
                .Candle_Light_Time = CInt(Arr(2))
                .iHeight = CInt(Arr(3))
                .nLatitude = CSng(Arr(4))
                .nLongitude = CSng(Arr(5))
                .nTimeZone = CSng(Arr(6))
                .Seconds_addition_to_Sunrise = Arr(7)
                .Seconds_addition_to_Sunset = Arr(8)
                .sRegion = Arr(9)
            End With
        End If

    End Function

    ''' <summary>
    ''' Builds a place record from a fixed numbered table. Longitudes are stored with east negative
    ''' and west positive, so Jerusalem is -35.225 and New York is 73.949. nTimeZone is in hours
    ''' east of Greenwich. The record's nSummer field is not set here.
    ''' </summary>
    Public Function PlaceDataByNumber(ByVal N As Short) As CSS.PlaceProperties

        PlaceDataByNumber = New CSS.PlaceProperties
        ' These defaults apply to every case that does not override them. Only cases 0 and 4 turn
        ' on ConsiderHeightOnSunset.
        PlaceDataByNumber.ConsiderHeightOnSunset = False
        PlaceDataByNumber.Candle_Light_Time = 20
        With PlaceDataByNumber
            Select Case N
                Case 0
                    .HebName = "ירושלים"
                    .EngName = "Jerusalem"
                    .Candle_Light_Time = 40
                    .nLongitude = CSng(-35.225)
                    .nLatitude = CSng(31.785)
                    .nTimeZone = 2
                    .iHeight = 800
                    .sRegion = "Israel"
                    .ConsiderHeightOnSunset = True
                Case 1
                    .HebName = "פתח תקוה"
                    .EngName = "Petah Tiqwa"
                    .Candle_Light_Time = 40
                    .nLongitude = -34.888
                    .nLatitude = CSng(32.09)
                    .nTimeZone = 2
                    .sRegion = "Israel"
                    .iHeight = 0
                Case 2
                    .HebName = "אופקים"
                    .EngName = "Ofakim"
                    .Candle_Light_Time = 30
                    .nLongitude = CSng(-34.617)
                    .nLatitude = CSng(31.318)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 3
                    .HebName = "אשדוד"
                    .EngName = "Ashdod"
                    .Candle_Light_Time = 22
                    .nLongitude = CSng(-34.646)
                    .nLatitude = CSng(31.799)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"

                Case 4
                    .HebName = "ביתר עילית"
                    .EngName = "Beytar"
                    .Candle_Light_Time = 40
                    .nLongitude = -35.33
                    .nLatitude = CSng(31.64)
                    .nTimeZone = 2
                    .iHeight = 800
                    .sRegion = "Israel"
                    .ConsiderHeightOnSunset = True

                Case 5
                    .HebName = "בני ברק"
                    .EngName = "Bne Brak"
                    .Candle_Light_Time = 22
                    .nLongitude = CSng(-34.827)
                    .nLatitude = CSng(32.086)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 6
                    .HebName = "חיפה"
                    .EngName = "Haifa"
                    .Candle_Light_Time = 30
                    .nLongitude = CSng(-34.999)
                    .nLatitude = CSng(32.813)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 7
                    .HebName = "טבריה"
                    .EngName = "Tiberias"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-35.533)
                    .nLatitude = CSng(32.792)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 8
                    .HebName = "צפת"
                    .EngName = "Safed"
                    .Candle_Light_Time = 30
                    .nLongitude = CSng(-35.492)
                    .nLatitude = CSng(32.963)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 9
                    .HebName = "מודיעין עילית"
                    .EngName = "Modi'in"
                    .Candle_Light_Time = 30
                    .nLongitude = CSng(-35.047)
                    .nLatitude = CSng(31.93)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 10
                    .HebName = "אומן"
                    .EngName = "Uman'"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-30.234)
                    .nLatitude = CSng(48.747)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 11
                    .HebName = "אמסטרדם"
                    .EngName = "Amsterdam"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-4.893)
                    .nLatitude = CSng(52.472)
                    .nTimeZone = 1
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 12
                    .HebName = "אנטוורפן"
                    .EngName = "Antwerp"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-4.417)
                    .nLatitude = CSng(51.2)
                    .nTimeZone = 1
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 13
                    .HebName = "בואנוס איירס"
                    .EngName = "Buenos Aires"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(58.433)
                    .nLatitude = CSng(-34.583)
                    .nTimeZone = -3
                    .sRegion = ""
                    .iHeight = 0
                Case 14
                    .HebName = "הונג קונג"
                    .EngName = "Hong Kong"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-114.249)
                    .nLatitude = CSng(22.25)
                    .nTimeZone = 8
                    .iHeight = 0
                    .sRegion = ""
                Case 15
                    .HebName = "טורונטו"
                    .EngName = "Toronto"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(79.438)
                    .nLatitude = CSng(43.683)
                    .nTimeZone = -5
                    .iHeight = 0
                    .sRegion = "Canada"
                Case 16
                    .HebName = "יוהנסבורג"
                    .EngName = "Johannesburg"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-28.188)
                    .nLatitude = CSng(-26.3)
                    .nTimeZone = 2
                    .iHeight = 1655
                    .sRegion = ""
                Case 17
                    .HebName = "לונדון"
                    .EngName = "London"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(0.1)
                    .nLatitude = CSng(51.52)
                    .nTimeZone = 0
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 18
                    .HebName = "מונטריאול"
                    .EngName = "Montreal"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(73.623)
                    .nLatitude = CSng(45.467)
                    .nTimeZone = -5
                    .iHeight = 0
                    .sRegion = "US"
                Case 19
                    .HebName = "מקסיקו סיטי"
                    .EngName = "Mexico City"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(98.95)
                    .nLatitude = CSng(19.45)
                    .nTimeZone = -6
                    .iHeight = 0
                    .sRegion = ""
                Case 20
                    .HebName = "ניו יורק"
                    .EngName = "New York"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(73.949)
                    .nLatitude = CSng(40.833)
                    .nTimeZone = -5
                    .iHeight = 0
                    .sRegion = "US"
                Case 21
                    .HebName = "סאן פאולו"
                    .EngName = "San Paulo"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(46.667)
                    .nLatitude = CSng(-23.6)
                    .nTimeZone = -3
                    .iHeight = 790
                    .sRegion = ""
                Case 22
                    .HebName = "פריס"
                    .EngName = "Paris"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-2.333)
                    .nLatitude = CSng(48.833)
                    .nTimeZone = 1
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 23
                    .HebName = "ציריך"
                    .EngName = "Zurich"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-8.563)
                    .nLatitude = CSng(47.367)
                    .nTimeZone = 1
                    .iHeight = 0
                    .sRegion = "Europe"
                Case 24
                    .HebName = "שיקאגו"
                    .EngName = "Chicago"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(87.634)
                    .nLatitude = CSng(41.899)
                    .nTimeZone = -6
                    .iHeight = 0
                    .sRegion = "US"
                Case 25
                    .HebName = "באר שבע"
                    .EngName = "Beer Sheva"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-34.794)
                    .nLatitude = CSng(31.249)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 27
                    .HebName = "תל אביב"
                    .EngName = "Tel Aviv"
                    .Candle_Light_Time = 22
                    .nLongitude = CSng(-34.775)
                    .nLatitude = CSng(32.063)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"

                Case 28
                    .HebName = "אילת"
                    .EngName = "Eilat"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-34.96)
                    .nLatitude = CSng(29.55)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"

                Case 29
                    .HebName = "מירון"
                    .EngName = "Miron"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(-35.44)
                    .nLatitude = CSng(32.98)
                    .nTimeZone = 2
                    .iHeight = 0
                    .sRegion = "Israel"
                Case 30
                    .HebName = "פנמה"
                    .EngName = "Panama"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(79.93)
                    .nLatitude = CSng(9.91)
                    .nTimeZone = -5
                    .iHeight = 0
                    .sRegion = "Else"
                ' Any number without its own case lands here, including 26, any value above 30 and
                ' any negative value, and gets a zeroed "New Place" record.
                Case Else
                    .HebName = "מקום חדש"
                    .EngName = "New Place"
                    .Candle_Light_Time = 20
                    .nLongitude = CSng(0)
                    .nLatitude = CSng(0)
                    .nTimeZone = 0
                    .iHeight = 0
                    .sRegion = "Israel"
            End Select
        End With

    End Function

    ''' <summary>
    ''' Lowers the base horizon angle for an elevated observer by 0.0353 times the square root of
    ''' the height. Math.Abs makes a negative height lower the angle too. For example, iHeight 800
    ''' gives sqrt(800) = 28.28 and a drop of 0.998 degrees, so a BaseAngle of -0.833 becomes about
    ''' -1.832.
    ''' </summary>
    Public Function SunAngleOnSettingOrRising(ByVal TP As CSS.PlaceProperties, ByVal ConsiderHeight As Boolean, ByVal BaseAngle As Single) As Single

        If ConsiderHeight Then
            Dim df As Single
            df = CSng(0.0353 * Math.Sqrt(Math.Abs(TP.iHeight)))
            SunAngleOnSettingOrRising = BaseAngle - df
        Else
            SunAngleOnSettingOrRising = BaseAngle
        End If

    End Function

    ''' <summary>
    ''' Returns DeltaT in seconds for the calendar year of JD. Ancient and future years use
    ''' quadratic formulas, 2008 to 2017 use fixed values, and 1620 to 2007 use a table that holds
    ''' even years only.
    ''' </summary>
    Public Function DeltaT(ByVal JD As Double) As Single

        'Get the difference in seconds between Dynamic Time and Universal Time

        Static TAB(2010) As Single
        Static y As Single
        Static iYear As Short
        Static iMonth As Short
        Static iDay As Short
        Static iHour As Single

        ' The Static table is filled on the first call only, which is detected by the 1620 slot
        ' still being zero. Later calls reuse it.
        If TAB(1620) = 0 Then ' initialize DeltaT table
            TAB(1620) = 121
            TAB(1622) = 112
            TAB(1624) = 103
            TAB(1626) = 95
            TAB(1628) = 88
            TAB(1630) = 82
            TAB(1632) = 77
            TAB(1634) = 72
            TAB(1636) = 68
            TAB(1638) = 63
            TAB(1640) = 60
            TAB(1642) = 56
            TAB(1644) = 53
            TAB(1646) = 51
            TAB(1648) = 48
            TAB(1650) = 46
            TAB(1652) = 44
            TAB(1654) = 42
            TAB(1656) = 40
            TAB(1658) = 38
            TAB(1660) = 35
            TAB(1662) = 33
            TAB(1664) = 31
            TAB(1666) = 29
            TAB(1668) = 26
            TAB(1670) = 24
            TAB(1672) = 22
            TAB(1674) = 20
            TAB(1676) = 18
            TAB(1678) = 16
            TAB(1680) = 14
            TAB(1682) = 12
            TAB(1684) = 11
            TAB(1686) = 10
            TAB(1688) = 9
            TAB(1690) = 8
            TAB(1692) = 7
            TAB(1694) = 7
            TAB(1696) = 7
            TAB(1698) = 7
            TAB(1700) = 7
            TAB(1702) = 7
            TAB(1704) = 8
            TAB(1706) = 8
            TAB(1708) = 9
            TAB(1710) = 9
            TAB(1712) = 9
            TAB(1714) = 9
            TAB(1716) = 9
            TAB(1718) = 10
            TAB(1720) = 10
            TAB(1722) = 10
            TAB(1724) = 10
            TAB(1726) = 10
            TAB(1728) = 10
            TAB(1730) = 10
            TAB(1732) = 10
            TAB(1734) = 11
            TAB(1736) = 11
            TAB(1738) = 11
            TAB(1740) = 11
            TAB(1742) = 11
            TAB(1744) = 12
            TAB(1746) = 12
            TAB(1748) = 12
            TAB(1750) = 12
            TAB(1752) = 13
            TAB(1754) = 13
            TAB(1756) = 13
            TAB(1758) = 14
            TAB(1760) = 14
            TAB(1762) = 14
            TAB(1764) = 14
            TAB(1766) = 15
            TAB(1768) = 15
            TAB(1770) = 15
            TAB(1772) = 15
            TAB(1774) = 15
            TAB(1776) = 16
            TAB(1778) = 16
            TAB(1780) = 16
            TAB(1782) = 16
            TAB(1784) = 16
            TAB(1786) = 16
            TAB(1788) = 16
            TAB(1790) = 16
            TAB(1792) = 15
            TAB(1794) = 15
            TAB(1796) = 14
            TAB(1798) = 13
            TAB(1800) = 13.1
            TAB(1802) = 12.5
            TAB(1804) = 12.2
            TAB(1806) = 12
            TAB(1808) = 12
            TAB(1810) = 12
            TAB(1812) = 12
            TAB(1814) = 12
            TAB(1816) = 12
            TAB(1818) = 11.9
            TAB(1820) = 11.6
            TAB(1822) = 11
            TAB(1824) = 10.2
            TAB(1826) = 9.2
            TAB(1828) = 8.2
            TAB(1830) = 7.1
            TAB(1832) = 6.2
            TAB(1834) = 5.6
            TAB(1836) = 5.4
            TAB(1838) = 5.3
            TAB(1840) = 5.4
            TAB(1842) = 5.6
            TAB(1844) = 5.9
            TAB(1846) = 6.2
            TAB(1848) = 6.5
            TAB(1850) = 6.8
            TAB(1852) = 7.1
            TAB(1854) = 7.3
            TAB(1856) = 7.5
            TAB(1858) = 7.6
            TAB(1860) = 7.7
            TAB(1862) = 7.3
            TAB(1864) = 6.2
            TAB(1866) = 5.2
            TAB(1868) = 2.7
            TAB(1870) = 1.4
            TAB(1872) = -1.2
            TAB(1874) = -2.8
            TAB(1876) = -3.8
            TAB(1878) = -4.8
            TAB(1880) = -5.5
            TAB(1882) = -5.3
            TAB(1884) = -5.6
            TAB(1886) = -5.7
            TAB(1888) = -5.9
            TAB(1890) = -6.0
            TAB(1892) = -6.3
            TAB(1894) = -6.5
            TAB(1896) = -6.2
            TAB(1898) = -4.7
            TAB(1900) = -2.8
            TAB(1902) = -0.1
            TAB(1904) = 2.6
            TAB(1906) = 5.3
            TAB(1908) = 7.7
            TAB(1910) = 10.4
            TAB(1912) = 13.3
            TAB(1914) = 16.0
            TAB(1916) = 18.2
            TAB(1918) = 20.2
            TAB(1920) = 21.1
            TAB(1922) = 22.4
            TAB(1924) = 23.5
            TAB(1926) = 23.8
            TAB(1928) = 24.3
            TAB(1930) = 24.0
            TAB(1932) = 23.9
            TAB(1934) = 23.9
            TAB(1936) = 23.7
            TAB(1938) = 24.0
            TAB(1940) = 24.3
            TAB(1942) = 25.3
            TAB(1944) = 26.2
            TAB(1946) = 27.3
            TAB(1948) = 28.2
            TAB(1950) = 29.1
            TAB(1952) = 30.0
            TAB(1954) = 30.7
            TAB(1956) = 31.4
            TAB(1958) = 32.2
            TAB(1960) = 33.1
            TAB(1962) = 34.0
            TAB(1964) = 35.0
            TAB(1966) = 36.5
            TAB(1968) = 38.3
            TAB(1970) = 40.2
            TAB(1972) = 42.2
            TAB(1974) = 44.5
            TAB(1976) = 46.5
            TAB(1978) = 48.5
            TAB(1980) = 50.5
            TAB(1982) = 52.2
            TAB(1984) = 53.8
            TAB(1986) = 54.9
            TAB(1988) = 55.8
            TAB(1990) = 56.9
            TAB(1992) = 58.3
            TAB(1994) = 60.0
            TAB(1996) = 61.6
            TAB(1998) = 63.0
            TAB(2000) = 65.0
            TAB(2002) = 64.3
            TAB(2004) = 65.8
            TAB(2006) = 67.0
            TAB(2008) = 68.0
            TAB(2010) = 65.8

        End If

        ' A sentinel such as NoSetting gives 0 instead of being converted to a date.
        If Math.Abs(JD) > 1.0E+20 Then
            DeltaT = 0
            Exit Function
        End If

        NJDTLD(JD, 0, 0, iYear, iMonth, iDay, iHour)

        ' y is the number of centuries from 2000, so 2020 gives y = 0.2.
        y = (iYear - 2000) / 100
        Select Case iYear
            Case Is < 948
                DeltaT = CSng(2177 + 497 * y + 44.1 * y ^ 2)
                Exit Function
            ' For years above 2017 the extra linear term is always added. For 2020 this gives 102
            ' + 20.4 + 1.012 - 29.6 = 93.812 seconds.
            Case 948 To 1619, Is > 2017
                DeltaT = CSng(102 + 102 * y + 25.3 * y ^ 2)
                If iYear > 2010 Then
                    DeltaT += 0.37 * (iYear - 2100)
                End If
                Exit Function
            ' These fixed cases are checked before the table, so table slots 2008 and 2010 are
            ' read only when interpolating for an odd year such as 2007.
            Case 2008
                DeltaT = 65.62
                Exit Function
            Case 2009 To 2011
                DeltaT = 67
                Exit Function
            Case 2012 To 2013
                DeltaT = 68
                Exit Function
            Case 2014 To 2015
                DeltaT = 69
                Exit Function
            Case 2016 To 2017
                DeltaT = 70
                Exit Function
        End Select

        ' An odd year takes the average of its two even neighbours. For example, 1901 gives (-0.1
        ' + -2.8) / 2 = -1.45.
        If iYear Mod 2 = 0 Then
            DeltaT = TAB(iYear)
        Else
            DeltaT = (TAB(iYear + 1) + TAB(iYear - 1)) / 2.0!
        End If

    End Function

    ''' <summary>
    ''' Returns a value of 180 or less while the hour angle is negative (before transit) and 180 or
    ''' more after it. ArcTangent alone only spans half a circle, so the adjustments below pick the
    ''' half that matches the sign of the hour angle.
    ''' </summary>
    Public Function Azimuth(ByVal HourAngle As Double, ByVal Declination As Double, ByVal PlaceLatitude As Single) As Double
        'Computes the Azimuth of the Body from South in deg
        Dim Temp As Single

        HourAngle = Fnw360(HourAngle)
        ' Folds the hour angle into -180..180 so its sign tells which side of the meridian the
        ' body is on.
        If HourAngle > 180 Then HourAngle -= 360
        Temp = CSng(ArcTangent(Sine(HourAngle) /
                               (Cosine(HourAngle) * Sine(PlaceLatitude + 1.0E-50) -
                                Tangent(Declination) * Cosine(PlaceLatitude))))
        ' The +180 and the two corrections place the result on the east or west side according to
        ' the sign of HourAngle.
        Temp += 180
        If (HourAngle < 0) And (Temp > 180) Then Temp -= 180
        If (HourAngle > 0) And (Temp < 180) Then Temp += 180
        Azimuth = Temp

    End Function

    ''' <summary>
    ''' Uses the spherical formula for altitude from latitude, declination and hour angle, with all
    ''' angles in degrees.
    ''' </summary>
    Public Function Altitude(ByVal HourAngle As Double, ByVal Declination As Double, ByVal PlaceLatitude As Single) As Double
        ' Computes the Altitude of the Body above Horizon in deg

        Altitude = ArcSine(Sine(PlaceLatitude) * Sine(Declination) + Cosine(PlaceLatitude) * Cosine(Declination) * Cosine(HourAngle))

    End Function

    ''' <summary>
    ''' Treats SelJD as UT and returns the UT Julian day when the body crosses the local meridian.
    ''' It starts from local noon of the date that NJDTLD derives using the place's zone and summer
    ''' offset. Each pass then moves JD by the remaining hour angle divided by the sidereal rate of
    ''' 360.9856473 degrees per day. For example, an hour angle of 15 degrees moves JD back by
    ''' 0.04155 days, about 59.8 minutes.
    ''' </summary>
    Public Function Transit_JD(ByVal SelJD As Double, ByVal TP As CSS.PlaceProperties, ByVal StarName As String, Optional ByVal addRow As Boolean = False) As Double

        'Computes the Transit moment of the Body in JD

        Dim iYear As Short
        Dim iMonth As Short
        Dim iDay As Short
        Dim fHour As Single
        NJDTLD(SelJD, TP.nTimeZone, CShort(TP.nSummer), iYear, iMonth, iDay, fHour)
        Dim DeltaJD As Single
        Dim BodyRightAscension As Single
        Dim Times As Short = 2
        ' Moves the start to local noon. For example, if NJDTLD gives a local hour of 9.5, JD
        ' grows by 2.5/24 = 0.1042 days.
        Dim JD As Double = SelJD + (12 - fHour) / 24

        Select Case StarName
            Case Star_Sun
                JD = JD
        End Select

        ' The Sun and the Moon are allowed 8 refinement passes, and any other name is allowed 2.
        Select Case StarName
            Case Star_Sun
                Times = 8
            Case Star_Moon
                Times = 8
        End Select

        ' DeltaT is evaluated once at the starting guess and reused for every pass. Its change
        ' within a day is negligible.
        DeltaJD = DeltaT(JD) / 86400

        Dim ET As Double
        For iCount As Short = 1 To Times
            ET = JD + DeltaJD
            Select Case StarName
                Case Star_Sun
                    ' Subtracting the longitude, with east negative, turns Greenwich sidereal time
                    ' into the local hour angle of the Sun. The Sun's position is evaluated at ET
                    ' while sidereal time uses the UT JD.
                    BodyRightAscension = CSng(Fnw360(Sidereal(JD) - SunRightAscension(ET) - TP.nLongitude))
            End Select

            If BodyRightAscension > 180 Then BodyRightAscension -= 360

            ' Stops once the next correction would be under one second of time.
            If CSng(Math.Abs(BodyRightAscension / 360.9856473)) < Const_Second_to_day Then
                Exit For
            Else
                JD -= BodyRightAscension / 360.9856473
            End If
        Next iCount

        Return JD

    End Function

    ''' <summary>
    ''' Steps JD in 10-minute increments, as KaizoAdd/60/24 days, against the sign of Azimuth_Diff
    ''' until the Moon azimuth from StarAzimuth crosses 180. It then writes back the new offset from
    ''' 180. Both JD and Azimuth_Diff are ByRef, so the caller sees the moved time and the remaining
    ''' difference.
    ''' </summary>
    Private Sub ReduceDiff(ByRef JD As Double, ByRef Azimuth_Diff As Double, ByVal TP As CSS.PlaceProperties)

        Dim KaizoAdd As Short
        Dim NewCalc As Double
        Dim bOK As Boolean

        If Azimuth_Diff > 0 Then
            KaizoAdd = -10
        Else
            KaizoAdd = 10
        End If

        Do
            JD += KaizoAdd / 60 / 24
            NewCalc = StarAzimuth(JD, TP, Star_Moon)

            If KaizoAdd < 0 Then
                bOK = (NewCalc < 180)
            Else
                bOK = (NewCalc > 180)
            End If

        Loop While bOK = False

        ' The loop exits only after the crossing, so the returned difference has the opposite sign
        ' to the one passed in.
        Azimuth_Diff = NewCalc - 180
    End Sub

    ''' <summary>
    ''' Returns a linear count: a fixed epoch G, plus TKM for each year after year 1, plus a quarter
    ''' of TKM for each step of num. All values are in the same day unit as TKM. For Hy = 1 and num
    ''' = 0 the result is 348174.1667 - 182.6234 = 347991.5433.
    ''' </summary>
    Public Function TkufaRavAda(ByVal Hy As Integer, ByVal num As Integer)

        'input of half kveah 0-3  HY= jewish year  start of Tkufa Nisan 1 in GMT hours and minutes

        Dim TKM As Double = 365.2468222059779 'Tkufa of The Moon thayear According to Rav Ada bar Ahavah
        Dim TKS As Double = TKM / 4
        Dim G As Double = 348174.166666667 - TKS * 2
        Return G + (Hy - 1) * TKM + num * TKS

    End Function

    ''' <summary>
    ''' Uses the same linear scheme as TkufaRavAda, but with a year of exactly 365.25 days and a
    ''' different epoch. For example, Hy = 2 and Num = 1 gives 347984.5417 + 365.25 + 91.3125 =
    ''' 348441.1042.
    ''' </summary>
    Friend Function TkufatShemuel(ByVal Hy As Short, ByVal Num As Short) As Double

        'input of half kveah 0-3  HY= jewish year  start of Tkufa Nisan 1 in GMT hours and minutes

        Dim Tekufot(3) As Double

        Dim TKS As Double = 365.25 'orig tkufa Shemuel
        Dim TKY As Double = TKS / 4
        Dim G As Double = 348167.166666667 - TKY * 2

        TkufatShemuel = G + (Hy - 1) * TKS + Num * TKY

    End Function

    ''' <summary>
    ''' Finds the moment when the apparent solar longitude equals num*90 degrees in the given civil
    ''' year, and returns it as a Julian day with DeltaT removed again.
    ''' </summary>
    Public Function TkufaReal(ByVal Lyear As Short, ByVal num As Integer, ByVal TP As CSS.PlaceProperties) As Double

        'Number Meanning
        '    0   March equinox 
        '    1   June summer solotice 
        '    2   Sep equinox
        '    3   Dec winter solotice

        Dim num1 As Double 'sunlong of Tkufa
        Dim x As Double 'tmp
        Dim DT As Double 'DeltaT
        Dim dlt As Double

        Dim TkufaDate As CSS.Civil_Date

        ' Each seed date is the 20th at noon of March, June, September or December, close enough
        ' that the loop below converges in a few passes.
        Select Case num
            Case 0
                TkufaDate = CivilDate(Lyear, 3, 20, 12)
            Case 1
                TkufaDate = CivilDate(Lyear, 6, 20, 12)
            Case 2
                TkufaDate = CivilDate(Lyear, 9, 20, 12)
            Case 3
                TkufaDate = CivilDate(Lyear, 12, 20, 12)
        End Select

        ' The seed is converted using the place's summer and zone offsets, and DeltaT is added to
        ' get the ET that SunLong expects.
        dlt = CivilDateToJD(TkufaDate, TP.nSummer + TP.nTimeZone)
        DT = dlt + DeltaT(dlt) / 86400
        '
        Do
            x = SunLong(DT)
            ' Longitudes above 300 are shifted down by 360, so a March equinox approached from
            ' 359.9 gives a small negative error (-0.1) instead of 359.9.
            If x > 300 Then x -= 360
            num1 = x - Fnw360(num * 90)
            ' Divides the longitude error by the mean solar motion of 0.98564743 degrees per day.
            ' For example, an error of -0.1 moves DT forward by about 0.1015 days. The loop runs
            ' until the error is below 1/86400 of a degree.
            DT -= num1 / 0.98564743

        Loop While Math.Abs(num1) > 1.1574074074074074074074074074074E-05

        ' The same DeltaT that was added to the seed is subtracted, so the result is on the
        ' input's time scale.
        Return DT - DeltaT(dlt) / 86400

    End Function

    ''' <summary>
    ''' Returns the UT Julian day when the body's geometric altitude equals Set_Rise_Angle on the
    ''' setting or rising side of transit. It returns NoSetting if that altitude is never reached.
    ''' The first estimate is transit plus or minus the hour angle. Up to 5 Newton passes then
    ''' refine it using the altitude change over one second.
    ''' </summary>
    Public Function Set_Rise_JD(ByVal selJD As Double, ByVal TP As CSS.PlaceProperties, ByVal StarName As String, ByVal Set_Rise_Angle As Single, ByVal SettingOrRising As String) As Double
        'Computes the SettingOrRising moment of the Body for Mincha purpose in JD
        Dim Times As Short = 1

        ' Declination is taken once at transit and is assumed fixed for the first estimate. The
        ' Newton passes absorb the error that this leaves.
        Dim JD As Double = Transit_JD(selJD, TP, StarName)

        Dim ET As Double
        Dim BodyHourAngle As Double

        ET = JD + DeltaT(JD) / 86400

        Dim BodyDeclination As Double
        Select Case StarName
            Case Star_Sun
                BodyDeclination = SunDeclination(ET)
        End Select

        ' Height 0 is passed, so HoursAngle adds no horizon dip here. Any height correction must
        ' already be in Set_Rise_Angle, for example from SunAngleOnSettingOrRising.
        BodyHourAngle = HoursAngle(BodyDeclination, TP.nLatitude, Set_Rise_Angle, 0)
        If BodyHourAngle = NoSetting Then
            Return NoSetting
        End If
        '
        Select Case SettingOrRising
            Case "Setting"
                ' The hour angle in degrees divided by 360 gives days. For example, 90 degrees
                ' moves JD by 0.25 days, 6 hours after transit.
                JD += BodyHourAngle / 360
            Case "Rising"
                JD -= BodyHourAngle / 360
        End Select

        Select Case StarName
            Case Star_Sun
                Times = 5
            Case Star_Moon
                Times = 5
        End Select

        Dim Altitude2 As Double
        Dim AltiDif As Double
        Dim ShahaDif As Double

        For iCount As Short = 1 To Times
            ' The comparison is against geometric altitude without parallax or refraction. AltiDif
            ' is the altitude change per second, measured by a second evaluation one second later.
            Altitude2 = StarGeoAltitude(JD, TP, StarName)
            AltiDif = StarGeoAltitude(JD + Const_Second_to_day, TP, StarName) - Altitude2

            ' Gives the error in seconds of time. For example, a 0.01-degree shortfall with a
            ' slope of -0.0025 degrees per second is -4 s, and the update moves JD back by 4/86400
            ' days.
            ShahaDif = (Set_Rise_Angle - Altitude2) / AltiDif
            ' Stops once the remaining correction is under half a second.
            If Math.Abs(ShahaDif) < 0.5 Then
                Exit For
            End If

            Select Case SettingOrRising
                Case "Setting"
                    JD += ShahaDif / 3600 / 24
                Case "Rising"
                    JD += ShahaDif / 3600 / 24
            End Select
        Next iCount

        Return JD

    End Function

    ''' <summary>
    ''' Solves the altitude formula for the hour angle and returns it in degrees. NoSetting is
    ''' returned when the cosine falls outside -1..1, meaning the body stays entirely above or below
    ''' the requested altitude for the whole day.
    ''' </summary>
    Public Function HoursAngle(ByVal Declination As Double, ByVal PlaceLatitude As Object, ByVal HorizonDistance As Double, ByVal Height As Short) As Double
        'Computes the Hours Angle for the Sun's rising and setting times in radians for declination, latitude and horizon distance
        Dim ALTI As Single
        Dim TGH As Single
        ' A positive height raises the target altitude by 0.0353*sqrt(Height) and a negative one
        ' lowers it. This differs from SunAngleOnSettingOrRising, which always lowers the angle.
        If Height >= 0 Then
            ALTI = CSng(0.0353 * Math.Sqrt(Height))
        Else
            ALTI = CSng(-0.0353 * Math.Sqrt(-Height))
        End If
        ' Gives the cosine of the hour angle. For example, with declination 0 it reduces to
        ' sin(h)/cos(lat), and for h = 0 the result is exactly 90 degrees.
        TGH = CSng((Sine(HorizonDistance + ALTI) - Sine(PlaceLatitude) * Sine(Declination)) / (Cosine(Declination) * Cosine(PlaceLatitude)))
        If (TGH <= 1) And (TGH >= -1) Then
            Return ArcCosine(TGH)
        Else
            Return NoSetting
        End If
    End Function

    ''' <summary>
    ''' Turns a time offset in minutes into an altitude angle at 4 minutes per degree. It first
    ''' finds an auxiliary angle LH from d and the latitude, adds Min/4 to it, and projects the sum
    ''' back through the latitude. For example, d = 0 at latitude 0 with Min = 20 gives RL = 5 and a
    ''' result of -5 degrees.
    ''' </summary>
    Public Function MinuteToDeg(ByVal Min As Single, ByVal d As Single, ByVal Latitude As Single) As Single
        ' Converts time to degree
        Dim LH As Single
        Dim RL As Single

        LH = CSng(ArcSine(Sine(-d) / Sine(90 - Latitude)))
        RL = Min / 4 + LH
        Return CSng(-ArcSine(Sine(RL) * Sine(90 - Latitude)))
    End Function

    '_________________________________________________________________________________________________________________________
    '             Follows the Sun and Moon astronomic routines, translated from Jean Meeus' book
    '      "Astronomical Formulae for Calculators", Willmann-Bell, Inc., Fourth Edition, Richmond, 1988
    '_________________________________________________________________________________________________________________________

    Public Function Sidereal(ByVal UT As Double) As Double
        'Computes the Sidereal Time (Tsid) of the Epoch UT (Universal Time)

        Static lastUT As Double
        ' Static cache: a repeated call with the same UT returns the previous result without
        ' recomputing it. The many calls within one iteration often repeat the same JD.
        Static LastSiderealTime As Double
        Static T As Double

        If lastUT = UT Then
            Return LastSiderealTime
        End If

        Dim S As Double
        '
        T = (UT - 2451545.0) / 36525.0

        ' Evaluates a polynomial in days and centuries from J2000 and returns degrees. For
        ' example, UT = 2451545.0 gives T = 0 and S = 280.46061837 before Fnw360.
        S = 280.46061837 + 360.98564736629 * (UT - 2451545.0) + 0.000387933 * T ^ 2 - T ^ 3 / 38710000.0
        ' value of RS must range between 0 and 360 degrees
        S = Fnw360(S)
        lastUT = UT
        LastSiderealTime = S
        Return S

    End Function

    ''' <summary>
    ''' A cubic polynomial in centuries from J2000. For example, ET = 2451545.0 gives 23.4392911
    ''' degrees.
    ''' </summary>
    Public Function Obliquity(ByVal ET As Double) As Double
        'Computes the Obliquity of the Ecliptic in deg

        Dim M As Double
        '
        M = (ET - 2451545.0) / 36525.0

        Obliquity = 23.439291111111111 - 0.013004166666666666 * M -
                    0.0000001638888888888889 * M ^ 2 + 0.0000005036111111111111 * M ^ 3

    End Function

    Public Function SunLong(ByVal ET As Double) As Double
        'Computes the Longitude of the Sun in Degrees
        'Note: Meeus' SUNPOS function is based upon the JD; however, since the ET and UT are assumed
        'to be equivalent for purposes of these computations, I elected to use ET as the input
        'value in this function in support of the computational method.

        Static LastSunLong As Double
        Static LastSunDate As Double

        ' Here M holds the centuries from J2000 and T holds the mean anomaly, which is the reverse
        ' of the naming used in Sidereal and Kosover. Keep this in mind when editing the formulas.
        Dim M As Double
        Dim T As Double
        Dim C As Double
        Dim O As Double
        Dim L0 As Double
        Dim SunTrueLong As Double
        Dim Omega As Double
        '
        'check for repetitive operation and avoid calling entire function
        If LastSunDate = ET Then
            Return LastSunLong
        End If

        '2. Number of Juluan centuries since J2000.0 from the ET
        M = (ET - 2451545.0) / 36525.0
        '
        '3.  The geometric mean longitude of the sun in degrees
        L0 = 280.46646 + 36000.76983 * M + 0.0003032 * M * M
        '
        '4.  Mean Anomaly of the sun
        T = 357.52911 + 35999.05029 * M - 0.0001559 * M ^ 2 - 0.00000048 * M ^ 3
        ' value of T must be between 0 and 360 degrees
        T = Fnw360(T)
        '
        '5.  Sun's equation of the center
        C = (1.914602 - 0.004817 * M - 0.000014 * M ^ 2) * Sine(T) + (0.019993 - 0.000101 * M) * Sine(2 * T) + 0.000289 * Sine(3 * T)
        '
        '6.  Sun's true longitude
        SunTrueLong = L0 + C
        '
        '7.  Sun's apparent longitude
        Omega = 125.04 - 1934.136 * M
        '
        SunLong = Fnw360(SunTrueLong - 0.00569 - 0.00478 * Sine(Omega))
        ' Stores the result together with ET for the cache check at the top, which returns early
        ' on an identical ET.
        LastSunLong = SunLong
        LastSunDate = ET
    End Function

    ''' <summary>
    ''' A shorter solar longitude: mean longitude plus a two-term equation of the center, with no
    ''' higher-order terms, no apparent-position correction and no cache. At J2000 it gives about
    ''' 280.38, while SunLong gives about 280.37.
    ''' </summary>
    Public Function Kosover(ByVal ET As Double) As Double
        'Computes the Longitude of the Sun in Degrees
        'Note: Meeus' SUNPOS function is based upon the JD; however, since the ET and UT are assumed
        'to be equivalent for purposes of these computations, I elected to use ET as the input
        'value in this function in support of the computational method.

        Dim L0 As Double
        Dim M As Double

        '5.  Sun's equation of the center
        Dim C As Double

        '2. Number of Juluan centuries since J2000.0 from the ET
        Dim T As Double

        T = (ET - 2451545.0) / 36525.0

        '3.  The geometric mean longitude of the sun in degrees
        L0 = 280.46645 + 36000.76983 * T

        '4.  Mean Anomaly of the sun
        M = 357.5291 + 35999.0503 * T
        M = Fnw360(M)

        ' The equation of the center stays within about ±1.94 degrees.
        C = 1.915 * Sine(M) + 0.02 * Sine(2 * M)
        Return Fnw360(L0 + C)
    End Function

    ''' <summary>
    ''' Computes the Sun-Earth distance in kilometres from the orbital eccentricity and the true
    ''' anomaly.
    ''' </summary>
    Public Function SunEarthDistance(ByVal ET As Double) As Double

        Dim lastDate As Double
        Dim LastDistance As Double

        If lastDate = ET Then
            Return LastDistance
        End If
        '
        'Computes the distance between the Sun and the Earth in kilometers
        '
        Dim M As Double
        Dim T As Double
        'equation of the center
        Dim C As Double
        'ecliptic longitude
        Dim SunTrue As Double
        '
        '2. Number of Juluan centuries since J2000.0 from the ET
        '
        M = (ET - 2451545.0) / 36525.0
        '
        '4.  Mean Anomaly of the sun
        T = 357.5291 + 35999.0503 * M - 0.0001559 * M ^ 2 - 0.00000048 * M ^ 3
        ' value of T must be between 0 and 360 degrees
        T = Fnw360(T)
        '
        C = (1.9146 - 0.004817 * M - 0.000014 * M ^ 2) * Sine(T) + (0.019993 - 0.000101 * M) * Sine(2 * T) + 0.00029 * Sine(3 * T)
        ' Here T is the mean anomaly, so T + C is the true anomaly and not a longitude. The radius
        ' formula below needs the anomaly.
        SunTrue = T + C
        '
        Dim sunE As Double
        sunE = 0.016708617 - 0.000042037 * M - 0.0000001236 * M ^ 2
        '
        Dim SunR As Double
        ' Gives the radius vector in astronomical units, which the next line scales to kilometres.
        SunR = (1 + 0.000001018) * (1 - sunE ^ 2) / (1 + sunE * Cosine(SunTrue))
        SunEarthDistance = SunR * 149597870.66
        lastDate = ET
        LastDistance = SunEarthDistance
    End Function

    ''' <summary>
    ''' The Sun's ecliptic latitude is taken as 0, so the declination depends only on SunLong and
    ''' the obliquity at the same ET.
    ''' </summary>
    Public Function SunDeclination(ByVal ET As Double) As Double
        Dim Bs As Double
        'Computes the geocentric declination of the Sun
        Dim Obliquity As Double
        Dim SunLongitude As Double

        Obliquity = ModAstroFunction.Obliquity(ET)
        SunLongitude = SunLong(ET)
        Bs = 0

        SunDeclination = ModAstroFunction.Declination(SunLongitude, Bs, Obliquity)

    End Function

    ''' <summary>
    ''' Like SunDeclination, this passes zero ecliptic latitude, so the result comes from SunLong
    ''' and Obliquity alone.
    ''' </summary>
    Public Function SunRightAscension(ByVal ET As Double) As Double
        'Computes the right ascension of the Sun in degrees

        '1.  Input: Obliquity(ET), Sun True Geocentric Longitude(ET), Ecliptic Latitude(0)
        'Output: Right ascension in degrees
        Dim Bs As Double
        Dim Ob As Double
        Dim Ls As Double
        '
        Ob = Obliquity(ET)
        Ls = SunLong(ET)
        Bs = 0
        '
        SunRightAscension = RightAscension(Ls, Bs, Ob)
    End Function

    ''' <summary>
    ''' ArcTangent alone only gives -90..90, so the result is moved into the quadrant of Lm. For Lm
    ''' in 0..360 the output ends in 0..360. For example, Lm = 100 with Ob = 23.44 gives an
    ''' arctangent of -79.12, which becomes 100.88.
    ''' </summary>
    Public Function RightAscension(ByVal Lm As Double, ByVal Bm As Double, ByVal Ob As Double) As Double
        'Computes the Right Ascension (Alpha) of Sun or Moon if apparent ecliptic latitude = 0
        '
        'Input: Obliquity(ET), Sun True Geocentric Longitude (ET)
        'Output: Right ascension in degrees.
        '
        Dim A As Double
        '
        A = ArcTangent((Sine(Lm) * Cosine(Ob) - Tangent(Bm) * Sine(Ob)) / Cosine(Lm))
        '
        If (Lm > 90) And (Lm <= 270) Then
            A = A + 180
        End If
        '
        If (Lm > 270) And (Lm < 360) Then
            A = A + 360
        End If
        '
        Return A
    End Function

    ''' <summary>
    ''' For example, Lm = 90 and Bm = 0 make the result equal to the obliquity itself.
    ''' </summary>
    Public Function Declination(ByVal Lm As Double, ByVal Bm As Double, ByVal Ob As Double) As Double
        'Computes the Declination of the Sun or Moon if apparent ecliptic latitude = 0
        '
        'Input: Obliquity(ET), Sun True Geocentric Longitude (ET)
        'Output: Declination in degrees.
        '
        Return ArcSine(Sine(Bm) * Cosine(Ob) + Cosine(Bm) * Sine(Ob) * Sine(Lm))

    End Function

    ''' <summary>
    ''' The formula gives arcminutes, and the division by 60 converts to degrees. At altitude 0 it
    ''' yields 1.02/tan(2.0157) = 28.98 arcminutes, or 0.483 degrees. Callers discard the value
    ''' below -0.85 degrees, far from the pole at -5.11.
    ''' </summary>
    Public Function AtmosphericRefraction(ByVal StarAltitude As Double) As Single
        'Computes the atmospheric refraction at the geometric altitude of a star, in degrees
        Return CSng(1.02 / Tangent(StarAltitude + 10.3 / (StarAltitude + 5.11)) / 60)
    End Function

    ''' <summary>
    ''' For example, latitude 0 gives exactly 6378.14 km, because the three coefficients then sum to
    ''' 1.
    ''' </summary>
    Public Function EarthRadius(ByVal Latitude As Single) As Double
        'Computes the radius of the Earth, in kilometers
        Return CDbl(6378.14 * (0.9983271 + 0.0016764 * Cosine(2 * Latitude) - 0.0000035 * Cosine(4 * Latitude)))
    End Function

    ''' <summary>
    ''' Fills every position field of Star for the Sun at ET: right ascension, declination, local
    ''' hour angle, geometric altitude, parallax, refraction, apparent altitude and azimuth. A
    ''' sentinel ET leaves Star unchanged.
    ''' </summary>
    Public Sub SunData(ByVal ET As Double, ByVal TP As CSS.PlaceProperties, ByRef Star As CSS.StarData)

        Dim SunDistance As Double
        Dim SunParallax As Double
        Dim iYear As Short
        Dim iMonth As Short
        Dim iDay As Short
        Dim fHour As Single

        If Math.Abs(ET) > 1.0E+20 Then
            Exit Sub
        End If

        NJDTLD(ET, TP.nTimeZone, CShort(TP.nSummer), iYear, iMonth, iDay, fHour)

        Dim UT As Double
        ' Sidereal time needs UT, so DeltaT is subtracted from ET. Position and distance stay on
        ' ET.
        UT = ET - DeltaT(ET) / 86400
        With Star
            .RightAscension = SunRightAscension(ET)
            .Declination = SunDeclination(ET)
            ' As in Transit_JD, subtracting the longitude, with east negative, turns Greenwich
            ' sidereal time into the local hour angle.
            .HourAngle = Fnw360(Sidereal(UT) - .RightAscension - TP.nLongitude)
            .GeoAltitude = Altitude(.HourAngle, .Declination, TP.nLatitude)
        End With
        SunDistance = SunEarthDistance(ET)
        ' The horizontal parallax is the angle that an equatorial Earth radius subtends at the
        ' Sun's distance.
        SunParallax = ArcSine(6378.14 / SunDistance)
        With Star
            ' The negative sign lowers the apparent altitude, and the cosine scales the effect
            ' down to zero at the zenith.
            .Parallax = -ArcSine(Sine(SunParallax) * Cosine(.GeoAltitude))
            .Refraction = AtmosphericRefraction(.GeoAltitude)
            ' Below -0.85 degrees the Sun is treated as fully down, and both corrections are
            ' dropped so that only the geometric value remains.
            If .GeoAltitude < -0.85 Then
                .Parallax = 0
                .Refraction = 0
            End If
            .Altitude = .GeoAltitude + .Parallax + .Refraction
            .Azimuth = Azimuth(.HourAngle, .Declination, TP.nLatitude)

        End With
    End Sub

    ''' <summary>
    ''' Treats JD as UT: the Sun's coordinates use ET = JD + DeltaT, and sidereal time uses JD
    ''' itself. Only Star_Sun fills the coordinates.
    ''' </summary>
    Public Function StarAzimuth(ByVal JD As Double, ByVal TP As CSS.PlaceProperties, ByVal StarName As String) As Double

        Dim ET As Double
        Dim Star As CSS.StarData

        ET = JD + DeltaT(JD) / 86400
        '
        Select Case StarName
            Case Star_Sun

                Star.RightAscension = SunRightAscension(ET)
                Star.Declination = SunDeclination(ET)

        End Select
        '
        Star.HourAngle = Fnw360(Sidereal(JD) - Star.RightAscension - TP.nLongitude)
        ' Folding to -180..180 here matches what Azimuth does internally, so the result is the
        ' same either way.
        If Star.HourAngle > 180 Then Star.HourAngle -= 360

        Star.Azimuth = Azimuth(Star.HourAngle, Star.Declination, TP.nLatitude)

        Return Star.Azimuth
        '
    End Function

    ''' <summary>
    ''' Computes the Sun's apparent altitude at UT JD, the same way SunData does. The
    ''' Allways_Consider_Parralax flag keeps the parallax and refraction terms even below -0.85
    ''' degrees.
    ''' </summary>
    Public Function StarAltitude(ByVal JD As Double, ByVal TP As CSS.PlaceProperties, ByVal StarName As String, Optional ByVal Allways_Consider_Parralax As Boolean = False) As Double

        Dim ET As Double
        Dim Star As CSS.StarData

        ET = JD + DeltaT(JD) / 86400

        Dim Parallax As Double

        Select Case StarName
            Case Star_Sun
                Star.RightAscension = SunRightAscension(ET)
                Star.Declination = SunDeclination(ET)
                Star.HourAngle = Fnw360(Sidereal(JD) - Star.RightAscension - TP.nLongitude)
                Star.GeoAltitude = Altitude(Star.HourAngle, Star.Declination, TP.nLatitude)

                ' Parallax is computed only for Star_Sun. For any other name it stays 0, and the
                ' parallax term below is then zero.
                Parallax = ArcSine(6378.14 / SunEarthDistance(ET))

        End Select

        Star.Parallax = -ArcSine(Sine(Parallax) * Cosine(Star.GeoAltitude))

        Star.Refraction = ModAstroFunction.AtmosphericRefraction(Star.GeoAltitude)
        ' Both corrections are zeroed only when the body is below -0.85 degrees and the caller has
        ' not asked to keep them.
        If (Star.GeoAltitude < -0.85) And (Allways_Consider_Parralax = False) Then
            Star.Parallax = 0
            Star.Refraction = 0
        End If

        StarAltitude = Star.GeoAltitude + Star.Parallax + Star.Refraction

    End Function

    ''' <summary>
    ''' Returns the geometric altitude only, with no parallax or refraction. Set_Rise_JD calls it
    ''' twice, one second apart, to estimate the rate of change in altitude.
    ''' </summary>
    Public Function StarGeoAltitude(ByVal JD As Double, ByVal TP As CSS.PlaceProperties, ByVal StarName As String) As Double

        Dim ET As Double
        Dim Star As CSS.StarData

        ET = JD + DeltaT(JD) / 86400

        Select Case StarName
            Case Star_Sun
                Star.RightAscension = SunRightAscension(ET)
                Star.Declination = SunDeclination(ET)
                Star.HourAngle = Fnw360(Sidereal(JD) - Star.RightAscension - TP.nLongitude)
                Star.GeoAltitude = Altitude(Star.HourAngle, Star.Declination, TP.nLatitude)

        End Select

        Return Star.GeoAltitude
        '
    End Function

End Module
