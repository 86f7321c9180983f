''' <summary>
''' A user control that shows one scheduled event as a row with an icon, a time range and a name,
''' colored light gray when passed, blue when current and black otherwise. Setting prEventIndex
''' binds the row to an entry in DvEvents and clears that entry's "Cancel" flag. The start and end
''' times are formatted into cached strings, and the label only shows them once SetTimeString is
''' called after both are set. Resizing the control or its bottom panel rescales the icon, bar
''' pictures and fonts. Double-clicking the icon of the current event marks it cancelled and calls
''' bsp.CloseClip.
''' </summary>
Public Class ucOneRecord

    Private myIconFileName As String
    Private myEventName As String
    Dim myTimeStart As TimeSpan
    Dim myTimeEnd As TimeSpan
    Dim sStart As String
    Dim sEnd As String
    Private myFont As Drawing.Font
    Private myIsCurrent As Boolean
    Private my_On_Building As Boolean
    Private myEventIndex As Int16
    Private myIsPassed As Boolean
    Private myResizeFont As Drawing.Font

    Public Property prEventIndex() As Int16
        Get
            Return myEventIndex
        End Get
        Set(ByVal Value As Int16)

            ' The flag is reset only when the index actually changes, so assigning the same index
            ' again leaves an earlier cancellation in place.
            If myEventIndex <> Value Then
                myEventIndex = Value


                DvEvents(myEventIndex)("Cancel") = False
            End If
        End Set
    End Property

    Public Property prOn_Building() As Boolean
        Get
            Return my_On_Building
        End Get
        Set(ByVal Value As Boolean)
            my_On_Building = Value
        End Set
    End Property

    Public Property prFont() As Drawing.Font
        Get
            Return myFont
        End Get
        Set(ByVal Value As Drawing.Font)
            myFont = Value
            Me.lblTime.Font = myFont
            Me.lblText.Font = myFont
        End Set
    End Property

    Public Property prIsCurrent() As Boolean
        Get
            Return myIsCurrent
        End Get
        Set(ByVal Value As Boolean)
            myIsCurrent = Value
            ' Set_Fore_Colors gives the passed state priority, so a row that is both passed and
            ' current is drawn light gray.
            Set_Fore_Colors(myIsPassed, myIsCurrent)
        End Set
    End Property
    Public Property prIsPassed() As Boolean
        Get
            Return myIsPassed
        End Get
        Set(ByVal Value As Boolean)
            myIsPassed = Value
            Set_Fore_Colors(myIsPassed, myIsCurrent)

        End Set
    End Property

    Private Sub Set_Fore_Colors(IsPassed As Boolean, IsCurrent As Boolean)

        If IsPassed Then
            Me.lblText.ForeColor = System.Drawing.Color.LightGray
            Me.lblTime.ForeColor = Me.lblText.ForeColor

        ElseIf IsCurrent Then

            Me.lblText.ForeColor = System.Drawing.Color.Blue
            Me.lblTime.ForeColor = System.Drawing.Color.Blue

        Else
            Me.lblText.ForeColor = System.Drawing.Color.Black
            Me.lblTime.ForeColor = System.Drawing.Color.Black

        End If

    End Sub

    Public Property prTimeStart() As System.TimeSpan
        Get
            Return myTimeStart
        End Get
        Set(ByVal Value As System.TimeSpan)


            myTimeStart = Value
            ' Adding the span's hours to a fixed midnight lets "HH:mm" print the span's hours and
            ' minutes, for example 9.5 hours gives "09:30".
            Dim d As New Date(200, 1, 1)
            d = d.AddHours(myTimeStart.TotalHours())

            sStart = Format(d, "HH:mm")
        End Set
    End Property
    Public Property prTimeEnd() As System.TimeSpan
        Get
            Return myTimeEnd
        End Get
        Set(ByVal Value As System.TimeSpan)


            myTimeEnd = Value
            Dim d As New Date(200, 1, 1)
            d = d.AddHours(myTimeEnd.TotalHours())

            sEnd = Format(d, "HH:mm")
        End Set
    End Property

    ''' <summary>
    ''' The label is built only from the cached strings, so this must be called after prTimeStart
    ''' and prTimeEnd are set, or it shows stale or empty times.
    ''' </summary>
    Public Sub SetTimeString()

        lblTime.Text = sStart + " - " + sEnd

    End Sub

    ''' <summary>
    ''' Only the visible labels and icon are blanked; the stored name, times, index and state flags
    ''' keep their values.
    ''' </summary>
    Public Sub Clear()
        Me.lblText.Text = ""
        Me.lblTime.Text = ""
        Me.pctIcon.Image = Nothing
        Me.lblText.BackColor = System.Drawing.Color.White
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.pctIcon.BackColor = System.Drawing.Color.White
    End Sub


    Public Property prEventName() As String
        Get
            Return myEventName
        End Get
        Set(Value As String)

            myEventName = Value

            Try

                lblText.Text = myEventName

            Catch ex As Exception
                lblText.Text = ""
            End Try
        End Set
    End Property

    Public Property prIconFileName() As String
        Get
            Return myIconFileName
        End Get
        Set(ByVal Value As String)

            myIconFileName = Value
            ' The previous image is kept so it can be disposed once it has been replaced.
            Dim oldImage As Drawing.Image = pctIcon.Image

            Try

                If (New IO.FileInfo(myIconFileName)).Exists Then
                    ' Copying into a new Bitmap lets the Using block dispose the loaded image, so
                    ' the icon file does not stay locked.
                    Using img As Drawing.Image = Drawing.Image.FromFile(myIconFileName)
                        pctIcon.Image = New Drawing.Bitmap(img)
                    End Using

                Else
                    ' A missing file, or any load error below, falls back to the built-in icon.
                    pctIcon.Image = My.Resources.SA_ICON

                End If
            Catch ex As Exception
                pctIcon.Image = My.Resources.SA_ICON

            End Try
            ' The old image is disposed only when a different object replaced it, so the image now
            ' on display is never disposed.
            If oldImage IsNot Nothing AndAlso oldImage IsNot pctIcon.Image Then oldImage.Dispose()

        End Set
    End Property


    Private Sub ucOneRecord_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If Me.Height > 5 Then
            ' The bar panel takes 20% of the control height, and the two pictures are kept square
            ' with it; a height of 100 gives 20 by 20.
            pnlDown1.Height = Me.Height * 0.2

            PictureBox2.Width = pnlDown1.Height
            PictureBox3.Width = pnlDown1.Height

        End If
    End Sub

    Public Sub ucOneRecord_Resize_Sub()

        If pnlDown.Height > 10 Then
            pctIcon.Width = pnlDown.Height
        End If

        If pnlDown.Size.Width > 50 Then


            Dim oldResizeFont As Drawing.Font = myResizeFont
            ' The font size is 35% of the bottom panel height, so a 40 pixel panel gives a 14
            ' point bold font.
            myResizeFont = New Drawing.Font(lblTime.Font.FontFamily, CSng(35 * pnlDown.Height / 100), Drawing.FontStyle.Bold)
            lblTime.Font = myResizeFont
            Using g As Drawing.Graphics = Me.CreateGraphics
                ' A sample string wider than any real range is measured so the time label is wide
                ' enough for every value.
                Dim w As Int32 = (g.MeasureString("55:55 - 55:555 ", lblTime.Font).Width)
                lblTime.Width = w
            End Using

            lblText.Font = lblTime.Font
            ' The old font is disposed only after both labels have moved to the new one, so no
            ' label uses a disposed font.
            If oldResizeFont IsNot Nothing Then oldResizeFont.Dispose()

        End If
    End Sub


    Private Sub pnlDown_Resize(sender As Object, e As EventArgs) Handles pnlDown.Resize

        If pnlDown.Height > 10 Then ucOneRecord_Resize_Sub()

    End Sub

    Private Sub pctIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctIcon.Click


    End Sub

    Private Sub pctIcon_DoubleClick(sender As Object, e As EventArgs) Handles pctIcon.DoubleClick

        ' Only the current event can be cancelled; its "Cancel" flag is set, it stops being
        ' current and playback is closed, while any other row just beeps.
        If myIsCurrent Then

            DvEvents(myEventIndex)("Cancel") = True
            Me.prIsCurrent = False

            bsp.CloseClip()

        Else
            Beep()

        End If

    End Sub


End Class
