Option Explicit On

Imports Bass.Net

''' <summary>
''' Holds program-wide shared state: the selected program kind, one shared settings instance, the
''' separator for joined area names, and the colors used across forms.
''' </summary>
Public Module ModPro


    ''' <summary>
    ''' Starts as the Alarm_IL kind constant declared just below.
    ''' </summary>
    Public Prog_Kind As String = Prog_Kind_Alarm_IL
    Public Const Prog_Kind_Alarm_IL As String = "Alarm_IL"
    Public Const Prog_Kind_Alarm_Pub As String = "Alarm_Pub"
    ''' <summary>
    ''' GetlblInformationText reads HolidaysFilename from this one shared instance for the
    ''' information label.
    ''' </summary>
    Public pSettings As New cSettings
    Public MethodName As String

    ''' <summary>
    ''' Separator for joined area names, so no area name may contain it.
    ''' </summary>
    Friend Const SepStr = "!@!"

    Public Const Premium_User_Counter = -999

    Public All_BackColor As Color = Color.FromArgb(216, 231, 242)
    Public Sel_Back_Color As Color = Color.FromArgb(255, 255, 255)
    Public sel_Fore_Color As Color = Color.FromArgb(71, 89, 106)

    Public Shabat_Chag_BackColor As Color = Color.FromArgb(242, 183, 34)
    Public Shabat_Chag_ForeColor As Color = Color.FromArgb(35, 44, 55)


End Module
