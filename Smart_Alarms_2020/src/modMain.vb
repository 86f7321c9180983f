' Holds the program-wide constants, shared flags and small user-interface helpers used across the
' forms. Colour and font helpers restyle tool strips, forms and user controls in place. The
' message-box helpers fill the shared frmMsgBox with translated button text, set its reading
' direction from the language code and then show it either modally or modelessly. Area names are
' kept as one string joined by SepStr, and GetAllAreasNames and GetAreaName turn that string into
' an array and back.
Option Explicit On

Imports Bass.Net

Module modMain
    ''' <summary>  ***  מחלקת השמעת השירים ***    </summary>
    Public bsp As cBassPlayer
    Public Const FileNameLastRestart As String = "LastRestart.txt"
    Public Const DirNameGeneralData As String = "GeneralData/"
    Public Const DirNameMedia As String = "Media/"
    Public Const DirNameIcons As String = "Icons/"

    Public Const Type_Hebrew = "Hebrew"
    Public Const Type_Civil = "Civil"
    Public SelDllClock As Byte
    Public Const A_RightToLeft As String = "RightToLeft"
    Public Const A_LeftToRight As String = "LeftToRight"

    Public Const AudioState_Bell As Byte = 0
    Public Const AudioState_Microphone As Byte = 1
    Public Const AudioState_EmergencySound As Byte = 2
    Public Const AudioState_UserAlarm As Byte = 3
    Public Const AudioState_MusicDir As Byte = 4
    Public Const AudioState_Siren As Byte = 5
    Public Const AudioState_Editing As Byte = 6

    ''' <summary>The main state (frmMain.conState): edit, simulation, real time, emergency.</summary>
    Public Enum States As Byte
        Edit_State = 0
        Simulation_State = 1
        Real_Time_State = 2
        Case_Expired = 3
        ''' <summary>
        ''' The last four members are aliases that share the numeric values of the first four, so
        ''' comparing a States value cannot tell, for example, StopSpeakerCycle from Edit_State.
        ''' </summary>
        StopSpeakerCycle = Edit_State
        StartSpeakerCycle = Simulation_State
        ActiveSpeaker = Real_Time_State
        StartEmergencyCycle = Case_Expired
    End Enum

    Public Const Licence_Stage_Free As Byte = 0
    Public Const Licence_Stage_Premium As Byte = 1
    Public Const Licence_Stage_Advance As Byte = 2

    Friend Const CheckWeb_Oref As String = "Oref"
    Friend Const CheckWeb_Test As String = "Test"
    Friend Const CheckWeb_None As String = "None"
    Public Function GetlblInformationText(ByVal InterfaceLanguage As Byte) As String

        ' Builds the label text from a translated prefix plus the holidays file name in quotes,
        ' with the extension removed by case-sensitive Replace calls.
        Return gTrans(Trans.החופשות_לפי_קובץ, InterfaceLanguage) & """" & ModPro.pSettings.HolidaysFilename.Replace(".hol", "").Replace(".hol", "").Replace(".Hol", "") & "״"
    End Function
    ''' <summary>
    ''' Blocks for roughly the given number of seconds but keeps the UI responsive by pumping
    ''' messages every 10 ms; for example, 2 seconds runs the loop 201 times.
    ''' </summary>
    Friend Sub Wait_Seconds(ByVal seconds As Integer)
        For i As Integer = 0 To seconds * 100
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub
    Public SirenData As String = ""
    Friend frm_Options_Visible As Boolean = False
    Public Period_Day As Byte = 0
    Public Period_Week As Byte = 1
    Public Period_Month As Byte = 2
    Friend SecondsForCheck As Integer = 1
    Friend Licence_Must_Check As Boolean = False
    Friend Device_Is_Enable_Show_Alarm As Boolean = True
    Friend Last_Selected_Device_Is_Enable As Boolean = False
    Friend Last_Audio_State As Byte = AudioState_Bell
    Public LocMsgBoxFrm As Point = New Point(200, 201)
    Public FreeAlarmsCount As Integer = 150
    Public frmDisplay_visible As Boolean = False

    ''' <summary>
    ''' Maps a tool-strip position to a fixed palette colour; index 9 and above all get the Case
    ''' Else colour, and Fixed=True ignores the index and returns the light grey also used for
    ''' disabled items.
    ''' </summary>
    Friend Function GetColor(ByVal index As Integer, ByVal Fixed As Boolean) As Color
        Dim clr As Color
        Select Case index
            Case 0
                clr = Color.FromArgb(120, 118, 121)
            Case 1
                clr = Color.FromArgb(227, 122, 162)
            Case 2
                clr = Color.FromArgb(222, 8, 8)
            Case 3
                clr = Color.FromArgb(189, 129, 203)
            Case 4
                clr = Color.FromArgb(61, 83, 182)
            Case 5
                clr = Color.FromArgb(0, 206, 227)
            Case 6
                clr = Color.FromArgb(9, 141, 42)
            Case 7
                clr = Color.FromArgb(105, 194, 110)
            Case 8
                clr = Color.FromArgb(248, 210, 15)
            Case Else
                clr = Color.FromArgb(248, 149, 3)
        End Select
        If Not Fixed Then
            Return clr
        Else
            Return Color.FromArgb(235, 236, 240)
        End If
    End Function

    ''' <summary>
    ''' Colours each item by its position through GetColor, greys out disabled items, and forces
    ''' black bold 9-point text and a 65-pixel width while keeping each item's height.
    ''' </summary>
    Friend Sub Set_Colors(ByVal Ts As ToolStrip)
        For i As Integer = 0 To Ts.Items.Count - 1
            If Ts.Items(i).Enabled = True Then
                Ts.Items(i).BackColor = GetColor(i, False)
            Else
                Ts.Items(i).BackColor = Color.FromArgb(235, 236, 240)
            End If
            Ts.Items(i).ForeColor = Color.Black
            Ts.Items(i).Font = New Font(Ts.Items(i).Font.Name, 9, FontStyle.Bold)
            Ts.Items(i).Size = New Size(65, Ts.Items(i).Height)
        Next
    End Sub

    ''' <summary>
    ''' Turns each pair of single quotes into the single character ״, then drops a dash or comma
    ''' together with its spacing when a space touches it; "a - b" and "a, b" both become "a b",
    ''' while "a,b" is left as it is.
    ''' </summary>
    Friend Function ReplaceTavim(ByVal tmp As String) As String
        Dim Tavim() As String = {"-", ","}
        tmp = tmp.Replace("''", "״")
        For Each t As String In Tavim
            tmp = tmp.Replace(" " & t & " ", " ")
            tmp = tmp.Replace(t & " ", " ")
            tmp = tmp.Replace(" " & t, " ")
        Next
        Return tmp
    End Function

    ''' <summary>
    ''' Changes the font family and scales the size on controls down to three nesting levels. Size
    ''' 10 with Enlarge 1.2 gives 12. The two-argument Font constructor leaves out the old style, so
    ''' bold or italic is lost. Errors are ignored at the inner levels, but an error on a top-level
    ''' control still reaches the caller.
    ''' </summary>
    Friend Sub changeFontName(ByVal selFontName As String, ByVal Enlarge As Single, ByVal frm As Form)
        For Each ctl As Control In frm.Controls
            ctl.Font = New Font(selFontName, ctl.Font.Size * Enlarge)
            Try
                For Each ctl2 As Control In ctl.Controls
                    ctl2.Font = New Font(selFontName, ctl2.Font.Size * Enlarge)
                    Try
                        For Each ctl3 As Control In ctl2.Controls
                            ctl3.Font = New Font(selFontName, ctl3.Font.Size * Enlarge)
                        Next
                    Catch ex2 As Exception
                    End Try
                Next
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Items are handled as Object through late binding, so any item without a usable Font is
    ''' skipped by the empty Catch.
    ''' </summary>
    Friend Sub changeFontName(ByVal selFontName As String, ByVal Enlarge As Single, ByVal ts As ToolStrip)
        For Each itm As Object In ts.Items
            Try
                itm.Font = New Font(selFontName, CSng(itm.Font.Size * Enlarge))
            Catch ex As Exception
            End Try
        Next
    End Sub

    Friend Sub changeFontName(ByVal selFontName As String, ByVal Enlarge As Single, ByVal UC As UserControl)
        For Each ctl As Control In UC.Controls
            ctl.Font = New Font(selFontName, ctl.Font.Size * Enlarge)
            Try
                For Each ctl2 As Control In ctl.Controls
                    ctl2.Font = New Font(selFontName, ctl2.Font.Size * Enlarge)
                    Try
                        For Each ctl3 As Control In ctl2.Controls
                            ctl3.Font = New Font(selFontName, ctl3.Font.Size * Enlarge)
                        Next
                    Catch ex2 As Exception
                    End Try
                Next
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Puts the two buttons as a centred pair with a 30-pixel gap and then shows the box modally.
    ''' With a form width of 400 and two buttons of 80, OK goes to 105 and Cancel to 215. Returns
    ''' the form's prExitOK after the dialog closes. Language code 1 switches the box to
    ''' right-to-left layout.
    ''' </summary>
    Function showMsgOkCancel(ByVal Str As String, ByVal Lang As Byte, ByVal Title As String) As Boolean
        With frmMsgBox
            .btnCancel.Visible = True
            .btnOK.Left = (.Width - .btnOK.Width - 30 - .btnCancel.Width) / 2
            .btnCancel.Left = .btnOK.Left + .btnOK.Width + 30
            .btnOK.Text = gTrans(Trans.אשר, Lang)
            .btnCancel.Text = gTrans(Trans.בטל, Lang)
            Select Case Lang
                Case 1
                    .RightToLeftLayout = True
                    .Label1.RightToLeft = RightToLeft.Yes
                Case Else
                    .RightToLeftLayout = False
                    .Label1.RightToLeft = RightToLeft.No
            End Select

            .Label1.Text = Str
            .Text = Title
            .Visible = False
            .ShowDialog()
            Return .prExitOK
        End With

    End Function

    ''' <summary>
    ''' Shows the shared box modelessly and on top with only OK centred. It commits pending dtEvents
    ''' changes first, and it calls DoEvents so the box paints before control returns.
    ''' </summary>
    Public Sub showMsg(ByVal Str As String, ByVal Lang As Byte, ByVal Title As String)
        If dtEvents IsNot Nothing Then
            dtEvents.AcceptChanges()
        End If
        With frmMsgBox
            .btnCancel.Visible = False
            .btnOK.Left = (.Width - .btnOK.Width) / 2
            .btnOK.Text = gTrans(Trans.אשר, Lang)
            Select Case Lang
                Case 1
                    .RightToLeftLayout = True
                    .Label1.RightToLeft = RightToLeft.Yes
                Case Else
                    .RightToLeftLayout = False
                    .Label1.RightToLeft = RightToLeft.No
            End Select

            .Label1.Text = Str
            .Text = Title
            .TopMost = True
            .Show()
            Application.DoEvents()
        End With

    End Sub
    ''' <summary>
    ''' Joins the names with SepStr placed only between items, so one name gives no separator and an
    ''' empty array gives "".
    ''' </summary>
    Public Function GetAllAreasNames(ByVal Str() As String) As String
        Dim tmp As String = ""
        For i As Int16 = 0 To Str.Length - 1
            tmp &= Str(i)
            If i < Str.Length - 1 Then tmp &= SepStr
        Next
        Return tmp
    End Function
    ''' <summary>
    ''' Splits the joined string on SepStr and returns the requested entry, or "NNN" when the index
    ''' is out of range.
    ''' </summary>
    Public Function GetAreaName(ByVal Index As Int16, ByVal Str As String) As String
        Dim x() As String
        x = Split(Str, SepStr)
        Try
            Return x(Index)
        Catch ex As Exception
            Return "NNN"
        End Try
    End Function
    Public MainPath As String = ""
    Public MainMediaPath As String = ""
End Module
