''' <summary>
''' Draws an event as a bar of three panels (start, music, end) whose widths and visibility follow
''' the durations and enable flags set through the properties. Each setter stores its value and
''' re-lays the panels. Only the enable setter also repaints their colors.
''' </summary>
Public Class ucEventDisplay
    Dim myEventLength As Integer = 100 'length of the event (start to stop)
    Dim mySubEventsLength() As Integer = {10, 80, 10}
    Dim mySubEventsEnable() As Boolean = {True, True, True}

    Public WriteOnly Property prSubEventsDuration() As Integer()
        Set(ByVal value() As Integer)
            mySubEventsLength = value
            setLengths()
        End Set
    End Property

    Public WriteOnly Property prSubEventsEnable() As Boolean()
        Set(ByVal value() As Boolean)
            mySubEventsEnable = value
            setLengths()
            setColors()
        End Set
    End Property

    Public Property prEventLength As Integer
        Get
            Return myEventLength
        End Get
        Set(value As Integer)
            myEventLength = value
            setLengths()
        End Set
    End Property

    Private Sub setLengths()
        ' A length of zero or less skips the whole layout, so visibility stays as it was and no
        ' division by zero occurs.
        If myEventLength > 0 Then
            pnlStart.Visible = mySubEventsEnable(0)
            pnlMusic.Visible = mySubEventsEnable(1)
            pnlEnd.Visible = mySubEventsEnable(2)

            ' Widths scale to the control: with Width 200, start duration 10 and event length 100,
            ' the start panel is 20 pixels wide.
            pnlStart.Width = CInt(Me.Width * mySubEventsLength(0) / myEventLength)
            pnlEnd.Width = CInt(Me.Width * mySubEventsLength(2) / myEventLength)
        End If
    End Sub

    Private Sub setColors()
        If mySubEventsEnable(0) Then
            pnlStart.BackColor = Color.Black
        Else
            pnlStart.BackColor = Color.White
        End If

        If mySubEventsEnable(1) Then
            pnlMusic.BackColor = Color.LightGray
        Else
            pnlMusic.BackColor = Color.White
        End If

        If mySubEventsEnable(2) Then
            pnlEnd.BackColor = Color.Black
        Else
            pnlEnd.BackColor = Color.White
        End If
    End Sub
End Class
