''' <summary>
''' Angle and time helpers that work in degrees. The trigonometric functions normalise the angle
''' into 0–360 with Fnw360 and convert it to radians before calling Math. The inverse functions
''' convert back to degrees. Yinterpolation does three-point interpolation on values that may wrap
''' around 360.
''' </summary>
Module modMathematics
    Const YDAYS = 365.2468222059779#       ' NUMBER OF DAY PER YEAR
    Const PI = 3.14159265358979#
    Const PI2 = 6.28318530717958#
    Const rad = 57.29577951308238#        ' NUMBER OF DEGREES PER RADIAN (360/2PI)

    Dim P As String = "٠١٢٣٤٥٦٧٨٩"

    Function FnRad(ByVal W As Double) As Double

        Return (0.017453292519943278# * W)
    End Function
    ' RETURNS W BETWEEN 0 AND 24
    Function FNW24(ByVal W As Double) As Double

        ' Int rounds down, so negative input also wraps into range: -1 gives 23, and 25 gives 1.
        Return (W - Int(W / 24) * 24)
    End Function
    ' RETURNS W BETWEEN 0 AND 1
    Function Fnw1(ByVal W As Double) As Double

        Return (W - Int(W))
    End Function
    ' GEURGE SINE
    Function Sine(ByVal W As Double) As Double

        Return (Math.Sin(DegToRad(Fnw360(W))))
    End Function
    ' GEURGE COSINE
    Function Cosine(ByVal W As Double) As Double

        Return (Math.Cos(DegToRad(Fnw360(W))))
    End Function
    ' GEURGE TANGENT
    Function Tangent(ByVal W As Double) As Double

        Return (Math.Tan(DegToRad(Fnw360(W))))
    End Function
    ' GEURGE ARC TANGENT
    Function ArcTangent(ByVal W As Double) As Double

        Return (RadToDeg(Math.Atan(W)))
    End Function
    ' GEURGE ARC SINE
    Function ArcSine(ByVal W As Double) As Double

        ' Uses the identity asin(w) = 2·atan(w / (1 + √(1 − w²))), so the whole computation goes
        ' through ArcTangent; W = 1 gives 2·atan(1) = 90.
        Return (2 * ArcTangent(W / (Math.Sqrt(1 - W * W) + 1 - 0.0000000000000000000001)))
    End Function
    ' GEURGE ARC COSINE
    Function ArcCosine(ByVal W As Double) As Double

        Return (90 - ArcSine(W))
    End Function

    ' RETURNS W BETWEEN 0 AND 360
    Function Fnw360(ByVal W As Double) As Double
        ' Like FNW24 with a period of 360: -30 gives 330 and 370 gives 10.
        Return (W - Int(W / 360) * 360)
    End Function
    Function DegToRad(ByVal W As Double) As Double
        Return (0.017453292519943278# * W)
    End Function
    Function RadToDeg(ByVal W As Double) As Double
        Return (rad * W)
    End Function
    Sub Swap(ByRef a As Object, ByRef b As Object)
        Dim t As Object
        t = a : a = b : b = t
    End Sub


    Function X0to1(ByVal X As Double) As Double
        Dim tmp As Double

        tmp = X
        X0to1 = tmp
    End Function

    ''' <summary>
    ''' Interpolates from three equally spaced samples using the first and second differences, with
    ''' N = 0 returning y2. A difference that jumps by more than 300 is wrapped by 360 so angles
    ''' crossing 0 stay continuous. For example, y1=350, y2=0, y3=10 gives a=10, b=10, c=0, and
    ''' N=0.5 then gives 5.
    ''' </summary>
    Function Yinterpolation(ByVal N As Double, ByVal y1 As Double, ByVal y2 As Double, ByVal y3 As Double) As Double

        Dim a As Double
        Dim b As Double
        Dim c As Double

        a = y2 - y1
        If a < -300 Then a = a + 360
        If a > 300 Then a = a - 360
        b = y3 - y2
        If b < -300 Then b = b + 360
        If b > 300 Then b = b - 360
        c = b - a

        Return (y2 + (N * (a + b + N * c)) / 2)
    End Function


End Module
