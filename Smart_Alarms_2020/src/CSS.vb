Namespace CSS

    ''' <summary>A date of the civil (Gregorian) calendar and the hour of its day.</summary>
    Public Structure Civil_Date
        Public Year As Short
        Public Month As Short
        Public Day As Short
        Public Hours As Double
    End Structure

    ''' <summary>A date of the Hebrew calendar and the hour of its day.</summary>
    Public Structure Hebrew_Date
        Public Year As Short
        Public Month As Short
        Public Day As Short
        Public Hours As Double
    End Structure

    ''' <summary>A place: names, region, height, position (longitude positive west), time zone and summer time.</summary>
    Public Structure PlaceProperties
        Public EngName As String
        Public HebName As String
        Public sRegion As String
        Public Candle_Light_Time As Integer
        Public iHeight As Integer
        Public nLatitude As Single
        Public nLongitude As Single
        Public nTimeZone As Single
        Public nSummer As Single
        Public Seconds_addition_to_Sunrise As Integer
        Public Seconds_addition_to_Sunset As Integer
        Public ConsiderHeightOnSunset As Boolean
    End Structure

    ''' <summary>The position of a star (the sun) seen from a place, in degrees.</summary>
    Public Structure StarData
        Public RightAscension As Double
        Public Declination As Double
        Public HourAngle As Double
        Public GeoAltitude As Double
        Public Altitude As Double
        Public Azimuth As Double
        Public Parallax As Double
        Public Refraction As Double
    End Structure

    ''' <summary>The special days a day's name tells of.</summary>
    Public Structure DayNamePro
        Public EruvTavshilin As Boolean
        Public Hilulot As Boolean
        Public Nesieem As Boolean
        Public ShabatMevarchin As Boolean
        Public YmeRoshChodesh As Boolean
        Public Zioni As Boolean
        Public Shovavim As Boolean
    End Structure

End Namespace
