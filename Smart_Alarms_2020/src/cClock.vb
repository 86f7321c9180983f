''' <summary>
''' Byte codes selecting winter time, summer time or automatic clock mode.
''' </summary>
Class cClock
    Public Const Winter As Byte = 0
    Public Const Summer As Byte = 1
    Public Const Auto As Byte = 2
End Class
