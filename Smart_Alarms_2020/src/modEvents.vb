''' <summary>
''' Keeps the shared alarm events table, its two views, and the helpers that create, load, migrate
''' and query the events. Each row stores Start and End as time strings, one Boolean per weekday in
''' columns w1 to w7, and three sub-event records that subEventStr writes as '|'-separated text and
''' GetsubEventProperty reads back by position. Open_Events_Table or CreateNewEventsFile fill
''' dtEvents; GetFileOrFolderName and IsAlarmTime2 then index straight into DvEvents, so DvEvents
''' must be set before they run. GetFirstEnableEvent_By_Start_a_End finds the row that covers the
''' current time, and GetFileOrFolderName splits that row's Start–End window into a leading file
''' part, a middle folder part and a trailing file part. The import region runs file and folder
''' dialogs and can copy the chosen items into the media folder.
''' </summary>
Module modEvents

	Public Structure Two_Booleans
		Public Enable As Boolean
		Public Alarm_Enable As Boolean
	End Structure

	Public Declare Function SendMessageW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
	''' <summary>
	''' Sending WM_APPCOMMAND through SendMessageW with lParam set to APPCOMMAND_VOLUME_MUTE asks
	''' Windows to toggle mute. The command number 8 sits in the high word of lParam, which is why
	''' the value is &amp;H80000.
	''' </summary>
	Public Const WM_APPCOMMAND As Integer = &H319
	Public APPCOMMAND_VOLUME_MUTE As IntPtr = &H80000

	''' <summary>
	''' Open_Events_Table sets myFileChanged back to False, so loading a table does not count as an
	''' edit.
	''' </summary>
	Friend myFilename As String = ""
	Friend myFileChanged As Boolean
	''' <summary>
	''' GetFileOrFolderName returns this marker when the index is negative or when no enabled part
	''' covers the time.
	''' </summary>
	Public Const NoAudio As String = "NoAudio"

	Public Const Music_Sign As String = ChrW(9835)
	''' <summary>
	''' Get_Filenames_String_A_Durations_Sum puts this separator between the file names it joins.
	''' </summary>
	Public Const Sep_String As String = ChrW(176)

	Public Const BrStr As String = "<br/>"

	''' <summary>
	''' Seven-character day masks: '*' marks a selected day and '0' marks one that is not.
	''' </summary>
	Public Const Day_Of_Week_All_Days As String = "*******"
	Public Const Day_Of_Week_Chol_Days_No_6 As String = "*****00"
	Public Const Day_Of_Week_Fridays As String = "00000*0"
	Public Const Day_Of_Week_Sundays As String = "*000000"
	Public Const Day_Of_Week_Not_Shabat As String = "******0"
	Public Const Day_Of_Week_Shabat As String = "000000*"
	Public Const Day_Of_Week_None As String = "0000000"

	Public Const CalendarType_Hebrew As Byte = 0
	Public Const CalendarType_Civil As Byte = 1

	Public Const Time_Kind_AllDay As Byte = 0
	Public Const Time_Kind_FixedHour As Byte = 1
	Public Const Time_Kind_Before_Sunrise As Byte = 2
	Public Const Time_Kind_After_Sunrise As Byte = 3
	Public Const Time_Kind_Before_Midday As Byte = 4
	Public Const Time_Kind_After_Midday As Byte = 5
	Public Const Time_Kind_Before_Sunset As Byte = 6
	Public Const Time_Kind_After_Sunset As Byte = 7

	Public Const Duration_Kind_Start_on_Start As Byte = 0
	Public Const Duration_Kind_End_on_End As Byte = 1
	Public Const Duration_Kind_AllTime As Byte = 2

	Public Const FileKind_NoFile As String = "NoFile"
	Public Const FileKind_Picture As String = "Picture"
	Public Const FileKind_Audio As String = "Audio"
	Public Const FileKind_Txt As String = "Txt"

	Public Const State_Edit As Byte = 0
	Public Const State_Simulation As Byte = 1
	Public Const State_RealTime As Byte = 2
	Public Const State_Emergency As Byte = 3

	''' <summary>
	''' GetFileOrFolderName reports Event_Type_File for parts 0 and 2 and Event_Type_Folder for the
	''' middle part 1.
	''' </summary>
	Public Const Event_Type_File As Byte = 0
	Public Const Event_Type_Folder As Byte = 1
	Public Const Event_Type_All As Byte = 2
	Public Const Event_Type_None As Byte = 3
	Public Const Event_Type_Emergency As Byte = 4

	Public Const Music_Order_Random As Byte = 0
	Public Const Music_Order_AB As Byte = 1
	Public Const Music_Order_Date As Byte = 2

	''' <summary>
	''' These are the column names of the events table. Names ending in _Old are read only when
	''' Open_Events_Table migrates rows. CreateNewTable has none of them, so Open_Events_Table drops
	''' those columns after the migration.
	''' </summary>
	Public Const Ev_EventText As String = "EventText"
	Public Const Ev_ID As String = "ID"
	Public Const Ev_ToDuplicate As String = "ToDuplicate"
	''' <summary>
	''' Other code builds these names as "w" &amp; day number, so each must keep that exact pattern.
	''' </summary>
	Public Const Ev_Day_of_Week_1 As String = "w1"
	Public Const Ev_Day_of_Week_2 As String = "w2"
	Public Const Ev_Day_of_Week_3 As String = "w3"
	Public Const Ev_Day_of_Week_4 As String = "w4"
	Public Const Ev_Day_of_Week_5 As String = "w5"
	Public Const Ev_Day_of_Week_6 As String = "w6"
	Public Const Ev_Day_of_Week_7 As String = "w7"
	Public Const Ev_Start As String = "Start"
	Public Const Ev_End As String = "End"
	Public Const Ev_StartView As String = "StartView"
	Public Const Ev_EndView As String = "EndView"
	Public Const Ev_Advance As String = "Advance"
	Public Const Ev_Duration_Time_Old As String = "Duration_Time"
	Public Const Ev_AlarmFileName_Old As String = "AudioFileName"
	Public Const Ev_AudioInfo0 As String = "AudioInfo0"
	Public Const Ev_AudioInfo1 As String = "AudioInfo1"
	Public Const Ev_AudioInfo2 As String = "AudioInfo2"
	Public Const Ev_File_Duration_Old As String = "File_Duration"
	Public Const Ev_MusicDirName_Old As String = "MusicDirName"
	Public Const Ev_Alarm_Volume_Old As String = "Alarm_Volume"
	Public Const Ev_IsLoop_Old As String = "IsLoop"
	Public Const Ev_Event_Type_Old As String = "Event_Type"
	Public Const Ev_IsMusicType_Old As String = "IsMusicType"
	Public Const Ev_Music_Order As String = "Music_Order"
	Public Const Ev_AudioFilesIndex As String = "AudioFilesIndex"
	Public Const Ev_SubEvevtPro0 As String = "SubEvevtPro0"
	Public Const Ev_SubEvevtPro1 As String = "SubEvevtPro1"
	Public Const Ev_SubEvevtPro2 As String = "SubEvevtPro2"
	Public Const Ev_URL As String = "URL"
	Public Const Ev_Status As String = "Status"
	Public Const Ev_Cancel As String = "Cancel"

	Public Const Ev_Icon_FN As String = "Icon_FN"

	''' <summary>
	''' Builds a sub-event record as "nnn|AutoDuration|Duration|Volume|Enable|FileName". The leading
	''' "nnn" fills index 0, so GetsubEventProperty reads the real fields at indices 1 to 5. For
	''' example, (True, 30, 80, True, "a.mp3") gives "nnn|True|30|80|True|a.mp3".
	''' </summary>
	Friend Function subEventStr(ByVal AutoDuration As Boolean, ByVal Duration As Int16,
								ByVal Volume As Int16, ByVal bEnable As Boolean, ByVal FileName As String) As String
		Dim retStr As String = ""
		Try
			' "nnn|True|10|12|True|File_Name
			retStr += "nnn|"
			retStr += AutoDuration.ToString & "|"
			retStr += Duration.ToString & "|"
			retStr += Volume.ToString & "|"
			retStr += bEnable.ToString & "|"
			retStr += FileName
		Catch ex As Exception
		End Try
		Return retStr
	End Function

	Public Const EP_AutoDuration As String = "AutoDuration"
	Public Const EP_Duration As String = "Duration"
	Public Const EP_Enable As String = "Enable"
	Public Const EP_FileOrFolderName As String = "FileName"
	Public Const EP_Volume As String = "Volume"

	''' <summary>
	''' Splits the record on '|' and returns the text at the property's fixed index. The result is a
	''' string typed as Object, so callers convert it implicitly to Boolean or Integer. An unknown
	''' property name returns "XXXX". The input must hold the six fields that subEventStr writes.
	''' </summary>
	Friend Function GetsubEventProperty(ByVal SelSubEventStr As String, ByVal ProStr As String) As Object
		Dim Prop() As String = Split(SelSubEventStr, "|")
		Select Case ProStr
			Case EP_AutoDuration
				Return Prop(1)
			Case EP_Duration
				Return Prop(2)
			Case EP_Volume
				Return Prop(3)
			Case EP_Enable
				Return Prop(4)
			Case EP_FileOrFolderName
				Return Prop(5)
			Case Else
				Return "XXXX"
		End Select
	End Function

	Public Sub ChangeTime(ByVal LastDate As Date, ByRef dtp1 As DateTimePicker)
	End Sub

	''' <summary>
	''' Sets Status to "True" or "False" on every row of DvEvents for the given date. A row is
	''' "True" when its weekday column is set and the date is not a holiday. IsHoliday is written
	''' only for rows whose weekday matches, so if no row matches it keeps the caller's value.
	''' </summary>
	Public Sub SetStatus_Old(ByVal selCivilDate As CSS.Civil_Date, ByVal TP As CSS.PlaceProperties, ByVal CheckTime As Boolean, ByVal CalendarTypeStr As String, ByRef IsHoliday As Boolean)
		'create JData for get Kind of Day , and Event Start time trigger
		If DvEvents Is Nothing Then
			Exit Sub
		End If

		Dim DoTriggerEvent As Boolean

		' Chag_Shabat
		ModHebDate.Chag_Shabat_By_CivilDate(ModCivilDate.CivilDateToJD(selCivilDate, TP.nTimeZone), TP)
		ModHebDate.CivilDateToHebrew_Date(selCivilDate, TP.nTimeZone)

		For n As Int16 = 0 To DvEvents.Count - 1
			With DvEvents.Item(n)
				DoTriggerEvent = True
				' This overwrites the True set on the line above. CivilDateToDay must return 1 to
				' 7, because it picks column w1 to w7.
				DoTriggerEvent = .Item("w" & ModCivilDate.CivilDateToDay(selCivilDate, TP.nTimeZone).ToString)

				If DoTriggerEvent Then
					IsHoliday = modHolidaysNew.Is_Holiday_New(selCivilDate)
					DoTriggerEvent = DoTriggerEvent And (Not IsHoliday)
				End If
				' prFileChanged is saved here and restored after the write, so storing the
				' computed Status does not mark the events file as edited.
				Dim resetChange As Boolean = frmMain.ucMain1.ucEvents1.prFileChanged
				.Item(Ev_Status) = DoTriggerEvent.ToString
				frmMain.ucMain1.ucEvents1.prFileChanged = resetChange
			End With
		Next
		' Commits the Status writes, so the rows are not left pending as modified.
		dtEvents.AcceptChanges()
	End Sub

#Region "Events Table"

	''' <summary>
	''' DvEvents is the default view of this table. Index arguments passed to the query methods are
	''' positions in that view, so its sort and filter decide which row an index means.
	''' </summary>
	Public dtEvents As DataTable

	Public DvEvents As DataView
	Public DvEventsDaily As DataView
	Public DtYearlyEvents As DataTable

	''' <param name="Volume">out</param>
	''' <param name="pb_value">out</param>
	''' <param name="pb_max">out</param>
	''' <param name="pb_AutoDuration">out</param>
	Public Function GetFileOrFolderName(ByVal TotalSeconds As Integer, ByVal Index As Int16,
										ByRef EventType As Byte, ByRef Volume As Integer, ByRef pb_value As Integer,
										ByRef pb_max As Integer, ByRef pb_AutoDuration As Boolean) As String
		' The three parts lie inside the row's window: part 0 runs from Start for dur(0) seconds,
		' part 2 ends at End and lasts dur(2) seconds, and part 1 fills the span between them.
		' Example: Start 08:00:00 (28800), End 08:10:00 (29400), dur0 60, dur2 120. That gives
		' part 0 as 28800–28860, part 1 as 28860–29280 and part 2 as 29280–29400. TotalSeconds
		' 29000 falls in part 1, with pb_value 140 and pb_max 420.
		Dim retStr As String
		Dim en(2) As Boolean
		Dim t1(2) As TimeSpan
		Dim t2(2) As TimeSpan
		Dim dur(2) As Integer
		Dim autodur(2) As Boolean

		If Index >= 0 Then
			With DvEvents.Item(Index)
				en(0) = GetsubEventProperty(.Item(Ev_SubEvevtPro0), EP_Enable)
				en(1) = GetsubEventProperty(.Item(Ev_SubEvevtPro1), EP_Enable)
				en(2) = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_Enable)
				autodur(0) = GetsubEventProperty(.Item(Ev_SubEvevtPro0), EP_AutoDuration)
				autodur(1) = GetsubEventProperty(.Item(Ev_SubEvevtPro1), EP_AutoDuration)
				autodur(2) = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_AutoDuration)
				' dur(1) is never read. The middle part's length comes only from what parts 0 and
				' 2 leave over.
				dur(0) = GetsubEventProperty(.Item(Ev_SubEvevtPro0), EP_Duration)
				dur(2) = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_Duration)
				' Step 2 visits only parts 0 and 2. Setting a disabled end part to zero length
				' lets the middle part reach that edge of the window.
				For n As Int16 = 0 To 2 Step 2
					If Not en(n) Then
						dur(n) = 0
					End If

				Next
				t1(0) = StringsFunctions.StringToTimeSpan(.Item(Ev_Start).ToString)
				t1(1) = t1(0).Add(New TimeSpan(0, 0, dur(0)))
				t2(0) = t1(1)

				t2(2) = StringsFunctions.StringToTimeSpan(.Item(Ev_End).ToString)
				t1(2) = t2(2).Add(New TimeSpan(0, 0, -dur(2)))
				t2(1) = t1(2)

				' Parts are tested in order 0, 1, 2 with inclusive bounds, so at a shared boundary
				' second the earlier enabled part wins.
				For x As Int16 = 0 To 2
					If en(x) Then
						If TotalSeconds >= t1(x).TotalSeconds And TotalSeconds <= t2(x).TotalSeconds Then
							pb_value = TotalSeconds - t1(x).TotalSeconds
							Select Case x
								Case 0
									EventType = Event_Type_File
									Volume = GetsubEventProperty(.Item(Ev_SubEvevtPro0), EP_Volume)
									pb_max = dur(0)
									pb_AutoDuration = autodur(0)
									retStr = GetsubEventProperty(.Item(Ev_SubEvevtPro0), EP_FileOrFolderName)
								Case 1
									EventType = Event_Type_Folder
									Volume = GetsubEventProperty(.Item(Ev_SubEvevtPro1), EP_Volume)
									' The middle part's progress maximum is its own span, and auto
									' duration is always False for it.
									pb_max = t2(1).TotalSeconds - t1(1).TotalSeconds
									pb_AutoDuration = False
									retStr = GetsubEventProperty(.Item(Ev_SubEvevtPro1), EP_FileOrFolderName)
								Case Else ' 2
									EventType = Event_Type_File
									Volume = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_Volume)
									pb_max = dur(2)
									pb_AutoDuration = autodur(2)
									retStr = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_FileOrFolderName)
							End Select
							Return retStr
						End If
					End If
				Next
			End With
			' When no part matches, the ByRef outputs keep whatever values the caller passed in.
			Return NoAudio
		End If
		Return NoAudio
	End Function

	''' <summary>
	''' Returns True when part 2 is enabled and fewer than its duration in seconds remain before
	''' End. Example: End 29400 and duration 120 give True at 29300 (100 left) and False at 29200
	''' (200 left). Because only the upper gap is tested, any time after End also gives True, since
	''' the difference is then negative.
	''' </summary>
	Public Function IsAlarmTime2(ByVal TotalSeconds As Integer, ByVal Index As Int16) As Boolean
		Dim StartTime As TimeSpan

		If Index >= 0 Then
			With DvEvents.Item(Index)
				If CBool(GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_Enable)) Then
					StartTime = StringsFunctions.StringToTimeSpan(.Item(Ev_End))
					Dim dur As Integer = GetsubEventProperty(.Item(Ev_SubEvevtPro2), EP_Duration)
					Return CInt(StartTime.TotalSeconds - TotalSeconds) < dur
				End If
			End With
			Return False
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Returns -1 when there is no view or the date is a holiday. Otherwise it scans DvEvents from
	''' the last row to the first and returns the first row found whose weekday flag is set and
	''' whose Start–End range contains the date's time. That means the highest matching index. On a
	''' match NextEvent equals that row. If nothing matches, NextEvent ends as the lowest-indexed
	''' row whose Start is still ahead of the time, whatever its weekday, or -1 if there is none.
	''' </summary>
	Public Function GetFirstEnableEvent_By_Start_a_End(selCivilDate As CSS.Civil_Date, TP As CSS.PlaceProperties, ByRef IsHoliday As Boolean, ByRef NextEvent As Integer) As Int32
		NextEvent = -1
		Dim firstEvenet As Int32 = -1
		If DvEvents Is Nothing Then
			Return -1
		End If

		' Chag_Shabat
		IsHoliday = modHolidaysNew.Is_Holiday_New(selCivilDate)
		If IsHoliday Then
			Return -1
		End If
		ModHebDate.CivilDateToHebrew_Date(selCivilDate, TP.nTimeZone)

		For n As Int16 = DvEvents.Count - 1 To 0 Step -1
			With DvEvents.Item(n)
				Dim temp(1) As Boolean
				' temp(0) holds the weekday test and temp(1) the time-range test. Both must be
				' True for a row to be chosen.
				temp(0) = .Item("w" & ModCivilDate.CivilDateToDay(selCivilDate, TP.nTimeZone).ToString)
				Dim duration As Integer
				Try
					Dim st As TimeSpan = StringsFunctions.StringToTimeSpan(.Item(Ev_Start).ToString)
					Dim ed As TimeSpan = StringsFunctions.StringToTimeSpan(.Item(Ev_End).ToString)
					temp(1) = CheckTimeMatchingByEndTime(st, ed, selCivilDate, duration)
					If duration > 0 Then
						NextEvent = n
					End If
				Catch ex As Exception
					' A Start or End value that cannot be parsed counts as no time match rather
					' than stopping the scan.
					temp(1) = False
				End Try

				If temp(0) And temp(1) Then
					NextEvent = n
					firstEvenet = n
					Exit For

				End If

			End With
		Next

		Return firstEvenet

	End Function

	''' <summary>
	''' True if check >= 0 And <= Duration_Time
	''' </summary>
	Private Function CheckTimeMatching(ByVal Duration_Time As Integer, ByVal StartTime As TimeSpan, ByVal selCivilDate As CSS.Civil_Date, ByRef DistanceFromStartTime As Integer) As Boolean
		Try
			Dim TotalSeconds As Integer = selCivilDate.Hours * 3600
			Dim EndTime As TimeSpan
			Dim ts As New TimeSpan(0, 0, Duration_Time)
			EndTime = StartTime.Add(ts)
			DistanceFromStartTime = StartTime.TotalSeconds - TotalSeconds

			Return TotalSeconds >= StartTime.TotalSeconds And TotalSeconds <= EndTime.TotalSeconds
		Catch ex As Exception
			Return False
		End Try

	End Function

	''' <summary>
	''' This is the same test with an explicit End. No range wraps past midnight, so an End earlier
	''' than Start never matches. For example, Start 22:00:00 with End 00:00:00 would need a time
	''' that is at least 79200 and at most 0.
	''' </summary>
	Private Function CheckTimeMatchingByEndTime(ByVal StartTime As TimeSpan, ByVal EndTime As TimeSpan, ByVal selCivilDate As CSS.Civil_Date, ByRef DistanceFromStartTime As Integer) As Boolean
		Try
			Dim TotalSeconds As Integer = selCivilDate.Hours * 3600
			DistanceFromStartTime = StartTime.TotalSeconds - TotalSeconds

			Return TotalSeconds >= StartTime.TotalSeconds And TotalSeconds <= EndTime.TotalSeconds
		Catch ex As Exception
			Return False
		End Try

	End Function


	''' <summary>
	''' Replaces dtEvents with a new table holding one default row. The row's text is "New_0"
	''' because Rows.Count is read before the Add. Both views are then rebuilt on the new table.
	''' </summary>
	Public Sub CreateNewEventsFile()
		dtEvents = CreateNewTable("NEW")

		Dim dr As DataRow = NewDataRowEvent(dtEvents, pSettings.Is_Jewish)

		dr.Item(Ev_EventText) = "New_" & dtEvents.Rows.Count.ToString
		dtEvents.Rows.Add(dr)
		dtEvents.AcceptChanges()
		DvEvents = dtEvents.DefaultView
		DvEventsDaily = New DataView(dtEvents)
	End Sub

	''' <summary>
	''' Loads a table and brings it to the current schema. First each expected column is ensured,
	''' with a default value. Then each row is migrated and its display fields are rebuilt, old
	''' columns "1" to "7" are copied into w1 to w7, and finally every column absent from
	''' CreateNewTable is removed. An error in the first block is reported and loading continues. An
	''' error in the second block skips whatever work remains in that block.
	''' </summary>
	Public Function Open_Events_Table(ByVal FileName As String) As DataTable
		Dim FI As New IO.FileInfo(FileName)
		Dim retDT As DataTable = ImportSimpleDataTable(FileName, True, True)

		Try
			AddColumnToTable(retDT, Ev_ID, GetType(String), "")
			AddColumnToTable(retDT, Ev_ToDuplicate, GetType(Boolean), "False")
			AddColumnToTable(retDT, Ev_Music_Order, GetType(Byte), Music_Order_AB)

			AddColumnToTable(retDT, Ev_AudioFilesIndex, GetType(Integer), 0)

			AddColumnToTable(retDT, Ev_Icon_FN, GetType(String), "")

			AddColumnToTable(retDT, Ev_SubEvevtPro0, GetType(String), "")
			AddColumnToTable(retDT, Ev_SubEvevtPro1, GetType(String), "")
			AddColumnToTable(retDT, Ev_SubEvevtPro2, GetType(String), "")
			AddColumnToTable(retDT, Ev_URL, GetType(String), "")

			AddColumnToTable(retDT, Ev_Cancel, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_EventText, GetType(String), "")
			AddColumnToTable(retDT, Ev_Status, GetType(String), False.ToString)

			AddColumnToTable(retDT, Ev_Start, GetType(String), "08:00:00")
			AddColumnToTable(retDT, Ev_StartView, GetType(String), "08:00:00")

			AddColumnToTable(retDT, Ev_End, GetType(String), "00:00:00")
			AddColumnToTable(retDT, Ev_EndView, GetType(String), "00:00:00")

			AddColumnToTable(retDT, Ev_Advance, GetType(Boolean), True)

			AddColumnToTable(retDT, Ev_AudioInfo0, GetType(String), "")
			AddColumnToTable(retDT, Ev_AudioInfo1, GetType(String), "")
			AddColumnToTable(retDT, Ev_AudioInfo2, GetType(String), "")
			' DayOf Week 
			AddColumnToTable(retDT, Ev_Day_of_Week_1, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_2, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_3, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_4, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_5, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_6, GetType(Boolean), False)
			AddColumnToTable(retDT, Ev_Day_of_Week_7, GetType(Boolean), False)
		Catch ex As Exception
			showMsg(ex.Message & vbCrLf & FI.Name, 1, "Open_Events_Table - 1")
		End Try

		Try
			For n As Int16 = 0 To retDT.Rows.Count - 1
				With retDT.Rows.Item(n)
					.Item(Ev_ToDuplicate) = False
					' TimeSpan.Parse needs a time text such as "08:00:00". One row that fails here
					' throws, and the rest of the second block is skipped.
					Dim e10 As TimeSpan = TimeSpan.Parse(.Item(Ev_End).ToString)
					Dim s10 As TimeSpan = TimeSpan.Parse(.Item(Ev_Start).ToString)
					Dim dur_time As Integer = 0
					If retDT.Columns.Contains(Ev_Duration_Time_Old) Then
						dur_time = Val(.Item(Ev_Duration_Time_Old).ToString)
					End If
					' Only rows whose three sub-event records are all blank are migrated. An old
					' music row puts its folder into the middle part; any other row puts its alarm
					' file into part 0. The old duration is used in both cases.
					If .Item(Ev_SubEvevtPro0).ToString.Trim = "" And .Item(Ev_SubEvevtPro1).ToString.Trim = "" And .Item(Ev_SubEvevtPro2).ToString.Trim = "" Then
						Select Case .Item(Ev_IsMusicType_Old).ToString.ToLower
							Case "true"
								.Item(Ev_SubEvevtPro0) = subEventStr(True, 0, 100, False, "")
								.Item(Ev_SubEvevtPro1) = subEventStr(True, dur_time, Val(.Item(Ev_Alarm_Volume_Old).ToString), True, .Item(Ev_MusicDirName_Old).ToString)
								.Item(Ev_SubEvevtPro2) = subEventStr(True, 0, 100, False, "")
							Case Else
								.Item(Ev_SubEvevtPro0) = subEventStr(True, dur_time, Val(.Item(Ev_Alarm_Volume_Old)), True, .Item(Ev_AlarmFileName_Old).ToString)
								.Item(Ev_SubEvevtPro1) = subEventStr(True, 0, 100, False, "")
								.Item(Ev_SubEvevtPro2) = subEventStr(True, 0, 100, False, "")
						End Select
						' A migrated row's end is recomputed from the old duration. Example: Start
						' 07:00:00 with Duration_Time 90 gives End 07:01:30.
						e10 = s10.Add(New TimeSpan(0, 0, dur_time))
					End If

					' Start and end are added as hours to a fixed date and formatted as long time
					' in the current culture. A span of 24 hours or more rolls into the next day,
					' and only the time part shows.
					Dim q As New DateTime(2000, 1, 1)
					Dim st10 As DateTime = q.AddHours(s10.TotalHours)

					q = New DateTime(2000, 1, 1)
					Dim et10 As DateTime = q.AddHours(e10.TotalHours)

					.Item(Ev_StartView) = FormatDateTime(st10, DateFormat.LongTime)
					.Item(Ev_EndView) = FormatDateTime(et10, DateFormat.LongTime)

					' Old DateSort codes set weekday flags: 2 sets w6 only, and 1 sets w1 to w5.
					' Any other value leaves the flags as they were.
					If retDT.Columns.Contains("DateSort") Then
						Select Case .Item("DateSort")
							Case 2
								.Item(Ev_Day_of_Week_6) = True
							Case 1
								.Item(Ev_Day_of_Week_1) = True
								.Item(Ev_Day_of_Week_2) = True
								.Item(Ev_Day_of_Week_3) = True
								.Item(Ev_Day_of_Week_4) = True
								.Item(Ev_Day_of_Week_5) = True

						End Select
					End If
					' The middle record is passed as a folder, so its display text leaves out the
					' duration.
					.Item(Ev_AudioInfo0) = GetSubAudioInfo(retDT.Rows.Item(n).Item(Ev_SubEvevtPro0), False)
					.Item(Ev_AudioInfo1) = GetSubAudioInfo(retDT.Rows.Item(n).Item(Ev_SubEvevtPro1), True)
					.Item(Ev_AudioInfo2) = GetSubAudioInfo(retDT.Rows.Item(n).Item(Ev_SubEvevtPro2), False)
				End With
			Next
			' This runs after the row loop, so a column named "1" to "7" overrides any flag that
			' DateSort set.
			For x As Int16 = 1 To 7
				If retDT.Columns.Contains(x.ToString) Then
					For n As Int16 = 0 To retDT.Rows.Count - 1
						retDT.Rows.Item(n).Item("w" & x.ToString) = retDT.Rows.Item(n).Item(x.ToString)
					Next
				End If
			Next

			' tempdt serves only as the reference schema. Column names are copied into an array
			' first because removing columns while walking retDT.Columns would change the
			' collection being walked.
			Dim tempdt As DataTable = CreateNewTable("tmp")
			Dim cns(retDT.Columns.Count - 1) As String
			For n As Int16 = 0 To retDT.Columns.Count - 1
				cns(n) = retDT.Columns.Item(n).ColumnName
			Next
			For n As Int16 = 0 To cns.Length - 1
				If Not tempdt.Columns.Contains(cns(n)) Then
					retDT.Columns.Remove(cns(n))
				End If
			Next
			tempdt.Dispose()
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & FI.Name, , "Open_Events_Table")
		End Try

		' Commits all migration writes, so the freshly loaded table has no pending changes.
		retDT.AcceptChanges()

		myFileChanged = False
		Return retDT
	End Function

	''' <summary>
	''' Returns "- - -" for a disabled record. Otherwise it builds a display line in the interface
	''' language: 1 is Hebrew, 2 is Arabic, and any other value is English. For example, "a.mp3
	''' During 30 Sec, in Volume 80". The folder form leaves out the duration. All fields are read
	''' before the Enable test, so even a disabled record must be well formed.
	''' </summary>
	Friend Function GetSubAudioInfo(ByVal SubProStr As String, ByVal IsFolder As Boolean) As String
		Dim FileName As String = GetsubEventProperty(SubProStr, EP_FileOrFolderName)
		Dim dur As String = GetsubEventProperty(SubProStr, EP_Duration)
		Dim vol As String = GetsubEventProperty(SubProStr, EP_Volume)

		If Not CBool(GetsubEventProperty(SubProStr, EP_Enable)) Then
			Return "- - -"
		End If

		Select Case pSettings.InterfaceLanguage
			Case 1 ' Hebrew
				If IsFolder = True Then
					Return FileName & " בעוצמה " & vol
				Else
					Return FileName & " במשך " & dur & " שניות, בעוצמה " & vol
				End If
			Case 2 ' Arabic
				If IsFolder = True Then
					Return FileName & " الحجم " & vol
				Else
					Return FileName & " أثناء " & dur & " ثواني, الحجم " & vol
				End If
			Case Else
				If IsFolder = True Then
					Return FileName & " in Volume " & vol
				Else
					Return FileName & " During " & dur & " Sec, in Volume " & vol
				End If
		End Select

	End Function


	''' <summary>
	''' Defines the current schema. Open_Events_Table removes any loaded column that is not listed
	''' here. Advance is typed String here, while Open_Events_Table adds it as Boolean when it is
	''' missing.
	''' </summary>
	Friend Function CreateNewTable(ByVal TableName As String) As DataTable
		Dim dt As New DataTable
		With dt.Columns
			.Add(Ev_ID, GetType(String))
			.Add(Ev_Start, GetType(String))
			.Add(Ev_End, GetType(String))
			.Add(Ev_StartView, GetType(String))
			.Add(Ev_EndView, GetType(String))
			.Add(Ev_Advance, GetType(String))
			.Add(Ev_Icon_FN, GetType(String))
			.Add(Ev_SubEvevtPro0, GetType(String))
			.Add(Ev_SubEvevtPro1, GetType(String))
			.Add(Ev_SubEvevtPro2, GetType(String))
			.Add(Ev_URL, GetType(String))
			.Add(Ev_Cancel, GetType(Boolean))
			.Add(Ev_AudioFilesIndex, GetType(Integer))
			.Add(Ev_AudioInfo0, GetType(String))
			.Add(Ev_AudioInfo1, GetType(String))
			.Add(Ev_AudioInfo2, GetType(String))
			.Add(Ev_ToDuplicate, GetType(Boolean))
			.Add(Ev_Music_Order, GetType(Byte))
			.Add(Ev_EventText, GetType(String))
			.Add(Ev_Status, GetType(String))
			.Add(Ev_Day_of_Week_1, GetType(Boolean))
			.Add(Ev_Day_of_Week_2, GetType(Boolean))
			.Add(Ev_Day_of_Week_3, GetType(Boolean))
			.Add(Ev_Day_of_Week_4, GetType(Boolean))
			.Add(Ev_Day_of_Week_5, GetType(Boolean))
			.Add(Ev_Day_of_Week_6, GetType(Boolean))
			.Add(Ev_Day_of_Week_7, GetType(Boolean))
		End With
		dt.TableName = TableName
		Return dt
	End Function

	''' <summary>
	''' Concatenates the numbers of the set weekday columns. For example, w1, w2 and w6 set gives
	''' "126", and no days set gives "".
	''' </summary>
	Friend Function GetDaysOfWeekString(ByVal drv As DataRowView) As String
		Dim retStr As String = ""
		For n As Int16 = 1 To 7
			If drv.Item("w" & n.ToString) = True Then
				retStr = retStr & n.ToString
			End If
		Next
		Return retStr
	End Function

	Friend Function GetDaysOfWeekString(ByVal dr As DataRow) As String
		Dim retStr As String = ""
		For n As Int16 = 1 To 7
			If dr.Item("w" & n.ToString) = True Then
				retStr = retStr & n.ToString
			End If
		Next
		Return retStr
	End Function

	''' <summary>
	''' Creates a row but does not add it to DT, so the caller adds it. A Jewish setting clears only
	''' w7. The sub-event records are left blank here, whereas SetDefaultEvent writes complete
	''' disabled records.
	''' </summary>
	Public Function NewDataRowEvent(ByVal DT As DataTable, ByVal IsJewish As Boolean) As DataRow
		Dim retDR As DataRow = DT.NewRow
		With retDR
			If IsJewish Then
				.Item(Ev_Day_of_Week_1) = True
				.Item(Ev_Day_of_Week_2) = True
				.Item(Ev_Day_of_Week_3) = True
				.Item(Ev_Day_of_Week_4) = True
				.Item(Ev_Day_of_Week_5) = True
				.Item(Ev_Day_of_Week_6) = True
				.Item(Ev_Day_of_Week_7) = False
			Else
				.Item(Ev_Day_of_Week_1) = True
				.Item(Ev_Day_of_Week_2) = True
				.Item(Ev_Day_of_Week_3) = True
				.Item(Ev_Day_of_Week_4) = True
				.Item(Ev_Day_of_Week_5) = True
				.Item(Ev_Day_of_Week_6) = True
				.Item(Ev_Day_of_Week_7) = True
			End If

			.Item(Ev_Icon_FN) = ""
			.Item(Ev_SubEvevtPro0) = ""
			.Item(Ev_SubEvevtPro1) = ""
			.Item(Ev_SubEvevtPro2) = ""
			.Item(Ev_URL) = ""

			.Item(Ev_Cancel) = False

			.Item(Ev_AudioFilesIndex) = 0

			.Item(Ev_ToDuplicate) = "False"
			.Item(Ev_Music_Order) = Music_Order_AB
			.Item(Ev_EventText) = ""
			.Item(Ev_ID) = "0000"

			.Item(Ev_AudioInfo0) = GetSubAudioInfo(retDR.Item(Ev_SubEvevtPro0), False)
			.Item(Ev_AudioInfo1) = GetSubAudioInfo(retDR.Item(Ev_SubEvevtPro1), True)
			.Item(Ev_AudioInfo2) = GetSubAudioInfo(retDR.Item(Ev_SubEvevtPro2), False)
		End With


		Return retDR

	End Function

	''' <summary>
	''' Resets an existing row in place. Each sub-event record becomes disabled, with auto duration,
	''' duration 0 and volume 100, and the audio info text is cleared. Start and End are not
	''' touched.
	''' </summary>
	Public Sub SetDefaultEvent(ByRef EventRowView As DataRowView, ByVal IsJewish As Boolean, ByVal Advance As Boolean)

		With EventRowView
			If IsJewish Then
				.Item(Ev_Day_of_Week_1) = True
				.Item(Ev_Day_of_Week_2) = True
				.Item(Ev_Day_of_Week_3) = True
				.Item(Ev_Day_of_Week_4) = True
				.Item(Ev_Day_of_Week_5) = True
				.Item(Ev_Day_of_Week_6) = True
				.Item(Ev_Day_of_Week_7) = False
			Else
				.Item(Ev_Day_of_Week_1) = True
				.Item(Ev_Day_of_Week_2) = True
				.Item(Ev_Day_of_Week_3) = True
				.Item(Ev_Day_of_Week_4) = True
				.Item(Ev_Day_of_Week_5) = True
				.Item(Ev_Day_of_Week_6) = True
				.Item(Ev_Day_of_Week_7) = True
			End If


			.Item(Ev_AudioFilesIndex) = 0

			.Item(Ev_ToDuplicate) = False
			.Item(Ev_Music_Order) = Music_Order_AB
			.Item(Ev_EventText) = ""
			.Item(Ev_Advance) = Advance
			.Item(Ev_Cancel) = False
			.Item(Ev_ID) = "0000"
			.Item(Ev_Icon_FN) = ""
			.Item(Ev_SubEvevtPro0) = subEventStr(True, 0, 100, False, "")
			.Item(Ev_SubEvevtPro1) = subEventStr(True, 0, 100, False, "")
			.Item(Ev_SubEvevtPro2) = subEventStr(True, 0, 100, False, "")
			.Item(Ev_URL) = ""

			.Item(Ev_AudioInfo0) = ""
			.Item(Ev_AudioInfo1) = ""
			.Item(Ev_AudioInfo2) = ""

		End With
	End Sub

	''' <summary>
	''' Returns Ok when nothing changed or the save succeeded. It returns No when the user declines
	''' or the save throws. No other value is returned. The prompt shows the file name with the
	''' MainPath &amp; "EventsTables/" prefix removed.
	''' </summary>
	Public Function EventTableAlramAboutChange(ByVal TableChanged As Boolean, ByVal FileName As String, ByVal Dt As DataTable) As MsgBoxResult
		EventTableAlramAboutChange = MsgBoxResult.Ok
		If TableChanged Then
			Dim ret = MsgBox(FileName.Replace(MainPath & "EventsTables/", "") & vbCrLf & cDictionary.SelectValue("האם ברצונך לשמור את קובץ האירועים?", pSettings.InterfaceLanguage),
				MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
			If ret = MsgBoxResult.Yes Then
				Try
					frmMain.ucMain1.ucEvents1.Save_Events_Table(FileName, Dt)
					EventTableAlramAboutChange = MsgBoxResult.Ok
				Catch ex As Exception
					MsgBox(ex.Message)
					EventTableAlramAboutChange = MsgBoxResult.No
				End Try
			Else
				EventTableAlramAboutChange = MsgBoxResult.No
			End If
		End If
	End Function

#End Region

#Region "Import Audio Files"

	''' <summary>
	''' Only the first selected file's path is tested against MainMediaPath. If it lies elsewhere,
	''' every selected file is copied into the media folder, and anything but Yes exits with both
	''' outputs unchanged. Example: "a.mp3" lasting 30 s and "b.wav" lasting 45 s give the two names
	''' joined by Sep_String, and 75.
	''' </summary>
	Public Sub Get_Filenames_String_A_Durations_Sum(ByRef FileNameString As String, ByRef FilesDuration As Integer)
		Dim ofdialog As New OpenFileDialog With {
			.InitialDirectory = MainMediaPath,
			.Multiselect = True,
			.Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"
		}
		If ofdialog.ShowDialog = DialogResult.OK And ofdialog.FileNames.Length > 0 Then
			Dim structFile As String = ofdialog.FileNames(0).ToLower
			Dim copyToCurrentPath As Boolean = False
			If Not structFile.Contains(MainMediaPath.ToLower) Then
				' MsgBoxStyle.OkCancel (1) plus AbortRetryIgnore (2) makes 3, which is
				' YesNoCancel. So the box offers Yes, and the Yes test below can succeed.
				Dim Temp = MsgBox(cDictionary.SelectValue("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", pSettings.InterfaceLanguage), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.MsgBoxRtlReading)
				If Not Temp = MsgBoxResult.Yes Then
					Exit Sub
				End If
				copyToCurrentPath = True
			End If

			If copyToCurrentPath Then
				For n As Int16 = 0 To ofdialog.FileNames.Length - 1
					CopyFileToSelectDir(ofdialog.FileNames(n), ofdialog.InitialDirectory)
				Next
			End If

			FileNameString = ""
			FilesDuration = 0
			For n As Int16 = 0 To ofdialog.FileNames.Length - 1
				Dim isf As New IO.FileInfo(ofdialog.FileNames(n))
				If n > 0 Then
					FileNameString = FileNameString & Sep_String
				End If
				' Only the bare file name is stored, without its directory.
				FileNameString = FileNameString & isf.Name
				Dim fd As Integer
				' A file that is missing is reported and adds 0 seconds, and the loop goes on with
				' the next file.
				If isf.Exists Then
					Dim t As Single = 0
					fd = bsp.GetAudioDuration(ofdialog.FileNames(n), t)
				Else
					showMsg("File not exist. " & isf.Name, 0, "Get_Filenames_String_A_Durations_Sum")
					fd = 0
				End If
				FilesDuration += fd
			Next

		End If
		ofdialog = Nothing
	End Sub

	''' <summary>
	''' A file is returned as is when its directory name plus "/" equals the dialog's initial
	''' directory string exactly. Any other location asks before copying. IsOK is False when the
	''' dialog or the prompt is declined.
	''' </summary>
	Public Function ImportFile(ByRef IsOK As Boolean) As String
		Dim ofdialog As New OpenFileDialog With {
			.InitialDirectory = MainPath & "Media/",
			.Multiselect = False,
			.Filter = "Audio Files(*.MP3;*.SND;*.WAV;*.WMA;*.WMV)|*.MP3;*.SND;*.WAV;*.WMA;*.WMV"
		}

		If ofdialog.ShowDialog = DialogResult.OK Then
			Dim fi As New IO.FileInfo(ofdialog.FileName)
			If Not fi.DirectoryName & "/" = ofdialog.InitialDirectory Then
				Dim Temp = MsgBox(cDictionary.SelectValue("הקובץ הנבחר הוא מספריה אחרת. העתק לספריית המדיה?", pSettings.InterfaceLanguage), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.MsgBoxRtlReading)
				If Not Temp = MsgBoxResult.Yes Then
					IsOK = False
					Return ""
				End If
				CopyFileToSelectDir(fi.FullName, ofdialog.InitialDirectory)
				IsOK = True
				Return fi.Name
			Else
				IsOK = True
				Return fi.Name
			End If

		Else
			IsOK = False
			Return ""
		End If

	End Function

	''' <summary>
	''' A folder whose path does not contain MainPath &amp; "Media/" is copied, after confirmation,
	''' to Media/&lt;folder name&gt;. The method returns only that name. CopyDirectory without
	''' overwrite throws when a file already exists at the target; the error is shown and "" is
	''' returned.
	''' </summary>
	Public Function ImportFolder(ByRef IsOK As Boolean) As String
		Dim ofdialog As New FolderBrowserDialog With {
			.ShowNewFolderButton = False
		}
		If ofdialog.ShowDialog = DialogResult.OK Then
			Dim di As New IO.DirectoryInfo(ofdialog.SelectedPath)
			If Not di.FullName.Contains(MainPath & "Media/") Then
				Dim Temp = MsgBox("Copy Folder?", MsgBoxStyle.YesNoCancel, di.Name)
				If Not Temp = MsgBoxResult.Yes Then
					IsOK = False
					Return ""
				End If
				Try
					' copy selected folder to Media folder and return folder name
					Dim selPath As String = di.FullName
					Dim MediaPath As String = MainPath & "Media/"
					Dim newdi As New IO.DirectoryInfo(MediaPath & di.Name)
					If Not newdi.Exists Then
						IO.Directory.CreateDirectory(newdi.FullName)
					End If
					FileIO.FileSystem.CopyDirectory(selPath, newdi.FullName)
					IsOK = True
					Return di.Name
				Catch ex As Exception
					MsgBox(ex.Message)
					IsOK = False
					Return ""
				End Try
			Else
				IsOK = True
				Return di.Name
			End If
		Else
			IsOK = False
			Return ""
		End If


	End Function

	''' <summary>
	''' Sums each file's duration as read by TagLib. Converting TotalSeconds to Integer rounds, so
	''' 30.6 seconds counts as 31. A missing file is reported and adds 0.
	''' </summary>
	Friend Function GetAudioDuration(ByVal FI() As IO.FileInfo) As Integer
		Dim retInt As Integer = 0
		For n As Int16 = 0 To FI.Length - 1
			Dim bf As Integer
			If FI(n).Exists Then
				Dim file As TagLib.File = TagLib.File.Create(FI(n).FullName)
				bf = file.Properties.Duration.TotalSeconds
			Else
				showMsg("File not exist. " & FI(n).FullName, 0, "GetAudioDuration(FI() As System.IO.FileInfo)")
				bf = 0
			End If
			retInt += bf
		Next
		Return retInt
	End Function

#End Region

End Module
