''' <summary>
''' Byte codes naming interface languages; dictionary lookups translate only English, Hebrew and
''' Arabic.
''' </summary>
Public Class cLanguage
    Public Const English As Byte = 0
    Public Const Hebrew As Byte = 1
    Public Const Arabic As Byte = 2
    Public Const French As Byte = 3
    Public Const Spanish As Byte = 4
    Public Const Yiddish As Byte = 5
    Public Const Persian As Byte = 6
End Class
