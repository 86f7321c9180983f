''' <summary>
''' Wraps a DateTimePicker in time-only spin format and reports the time of day as a TimeSpan.
''' </summary>
Public Class ucTimePickerNew
    Private myTime As TimeSpan ' TimeSpan
    Dim objFoucedName As String = "txtMinutes" 'Intial foucs textbox name
    Public Event TimeChanged(ByVal selTime As TimeSpan)    ' Event when time changed

    ''' <summary>
    ''' Get or set the value stored in this control (as a TimeSpan)
    ''' </summary>
    ''' <remarks>
    ''' The Value as hours:minutes:seconds
    ''' </remarks>
    Friend Property prTimeSpan() As TimeSpan
        Get
            Return Me.myTime
        End Get
        Set(ByVal value As TimeSpan)
            Me.myTime = value
            ' Drop whole days, keep the time of day
            If Me.myTime.Days > 0 Then
                Me.myTime = Me.myTime.Add(New TimeSpan(Me.myTime.Days * -1, 0, 0, 0))
            End If
            With Me.myTime
                ' The date part is fixed and only the time of day matters. TotalHours keeps
                ' fractions, e.g. 01:30:00 gives 1.5 hours.
                dtp1.Value = New DateTime(2000, 1, 1).AddHours(.TotalHours)

            End With
        End Set
    End Property

    ''' <summary>
    ''' Store sender ctrl for GotFocus event
    ''' Change font style of textbox on gotfocus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Store fouced textbox name
        objFoucedName = sender.name
        ' Change font style
        Me.setFonts(sender)
    End Sub

    ''' <summary>
    ''' Set day light font style
    ''' </summary>
    ''' <param name="sender">Font Selected</param>
    Sub setFonts(sender As Object)
        ' Font objects for day light and focus
        Dim objFontDayLight As New Font("Arial", 11, FontStyle.Regular)
        Dim objFontFocused As New Font("Arial", 11, FontStyle.Bold)

        ' Set sender font to focus
        If sender IsNot Nothing Then sender.Font = objFontFocused
    End Sub

    Private Sub ucTimePicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.setFonts(Nothing)
    End Sub


    Private Sub dtp1_ValueChanged(sender As Object, e As EventArgs) Handles dtp1.ValueChanged
        ' Assigning prTimeSpan from code sets dtp1.Value too. Without this check that would raise
        ' TimeChanged, so only user edits are reported.
        If dtp1.Focused Then
            With dtp1.Value
                ' The date part and milliseconds are dropped.
                prTimeSpan = New TimeSpan(.Hour, .Minute, .Second)
                'Raise Event of time changed
                RaiseEvent TimeChanged(Me.prTimeSpan)
            End With
        End If
    End Sub

End Class
