''' <summary>
''' Three two-digit boxes for hours, minutes and seconds. Plus and minus step whichever box last had
''' focus, and every accepted change raises TimeChanged.
''' </summary>
Public Class ucTimePicker
    Private myTime As TimeSpan ' TimeSpan
    ''' <summary>
    ''' Plus and minus step minutes until one of the boxes gets focus.
    ''' </summary>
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
                ' Only whole positive days are removed, so stepping 23:00:00 up one hour gives
                ' 1.00:00:00, stored as 00:00:00.
                Me.myTime = Me.myTime.Add(New TimeSpan(Me.myTime.Days * -1, 0, 0, 0))
            End If
            ' Stepping below 00:00:00 wraps to the previous day, e.g. -00:00:01 becomes 23:59:59.
            If Me.myTime < TimeSpan.Zero Then
                Me.myTime = Me.myTime.Add(New TimeSpan(1, 0, 0, 0))
            End If

            With Me.myTime
                ' Two-digit padding matches MaxLength 2 on each box, e.g. 7 shows as "07".
                txtHours.Text = Format(.Hours, "00")
                txtMinutes.Text = Format(.Minutes, "00")
                txtSeconds.Text = Format(.Seconds, "00")
            End With
        End Set
    End Property

    ''' <summary>
    ''' Store sender ctrl for GotFocus event
    ''' Change font style of textbox on gotfocus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHours.GotFocus, txtMinutes.GotFocus, txtSeconds.GotFocus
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
        Static objFontDayLight As New Font("Arial", 11, FontStyle.Regular)
        Static objFontFocused As New Font("Arial", 11, FontStyle.Bold)
        'Set days light font to normal
        txtHours.Font = objFontDayLight
        txtMinutes.Font = objFontDayLight
        txtSeconds.Font = objFontDayLight
        Label1.Font = objFontDayLight
        Label2.Font = objFontDayLight
        ' Set sender font to focus
        If sender IsNot Nothing Then sender.Font = objFontFocused
    End Sub
    ''' <summary>
    ''' Plus & Minus button click event
    ''' </summary>
    ''' <param name="btn"></param>
    ''' <param name="e"></param>
    Private Sub btn_Click(ByVal btn As Button, e As EventArgs) Handles btnPlus.Click, btnMinus.Click
        Dim ValueIncNo As Int16 = 1
        ' Get the value change on btn click
        Select Case btn.Name
            Case btnPlus.Name '+1
                ValueIncNo = 1
            Case btnMinus.Name '-1
                ValueIncNo = -1
        End Select
        'Increse or Deress by the focused textbox value
        Select Case objFoucedName
            ' The buttons take focus when clicked, but only the text boxes update this name, so
            ' the last focused box is still the one stepped.
            Case txtHours.Name
                ' Add the hours
                prTimeSpan = prTimeSpan.Add(New TimeSpan(ValueIncNo, 0, 0))
            Case txtMinutes.Name
                ' Add minutes
                prTimeSpan = prTimeSpan.Add(New TimeSpan(0, ValueIncNo, 0))
            Case txtSeconds.Name
                'Add seconds
                prTimeSpan = prTimeSpan.Add(New TimeSpan(0, 0, ValueIncNo))
        End Select
        'Raise Event of time changed
        RaiseEvent TimeChanged(Me.prTimeSpan)
    End Sub
    ''' <summary>
    ''' On Hours Change Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txtHours_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHours.KeyDown
        ' Any exception here, including one thrown by a TimeChanged handler, is discarded.
        Try
            ' on enter key, chage the time and Raise event
            If e.KeyCode = Keys.Enter Then
                ' Val gives 0 for non-numeric text. Minutes or seconds above 59 carry over, e.g.
                ' 10:75:00 becomes 11:15:00.
                prTimeSpan = New TimeSpan(CInt(Val(txtHours.Text)), CInt(Val(txtMinutes.Text)), CInt(Val(txtSeconds.Text)))
                RaiseEvent TimeChanged(Me.prTimeSpan)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ucTimePicker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Nothing means no box is shown bold at start.
        Me.setFonts(Nothing)
    End Sub
    ''' <summary>
    ''' Text limit in Text box
    ''' Set the time (Hh:mm:ss) and raise time changed event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt_KeyUp(sender As Object, e As KeyEventArgs) Handles txtHours.KeyUp, txtMinutes.KeyUp, txtSeconds.KeyUp
        ' The time is applied only once the box holds two characters. The setter then rewrites all
        ' three boxes, so typing 75 into minutes shows 15 and raises the hour.
        Try
            ' Insert limit

            If sender.Text.Length = 2 Then
                ' New TimeSpan
                prTimeSpan = New TimeSpan(CInt(Val(txtHours.Text)), CInt(Val(txtMinutes.Text)), CInt(Val(txtSeconds.Text)))
                'Raise Event of time changed
                RaiseEvent TimeChanged(Me.prTimeSpan)
            End If
            'Else ignore
        Catch ex As Exception

        End Try

    End Sub

End Class
